<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrGroupPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpControls = New System.Windows.Forms.TableLayoutPanel()
        Me.SuspendLayout()
        '
        'tlpControls
        '
        Me.tlpControls.AutoSize = True
        Me.tlpControls.ColumnCount = 1
        Me.tlpControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpControls.Location = New System.Drawing.Point(0, 0)
        Me.tlpControls.Name = "tlpControls"
        Me.tlpControls.RowCount = 2
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.Size = New System.Drawing.Size(220, 179)
        Me.tlpControls.TabIndex = 0
        '
        'usrGroupPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.tlpControls)
        Me.Name = "usrGroupPanel"
        Me.Size = New System.Drawing.Size(220, 179)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpControls As System.Windows.Forms.TableLayoutPanel

End Class
