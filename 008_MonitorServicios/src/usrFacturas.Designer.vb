<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrFacturas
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
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.controles1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTipo = New Monitor_Servicios.VerticalLabel()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'controles1
        '
        Me.controles1.AutoSize = True
        Me.controles1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.controles1.ColumnCount = 1
        Me.controles1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.controles1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.controles1.Dock = System.Windows.Forms.DockStyle.Left
        Me.controles1.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.AddColumns
        Me.controles1.Location = New System.Drawing.Point(17, 0)
        Me.controles1.Margin = New System.Windows.Forms.Padding(0)
        Me.controles1.Name = "controles1"
        Me.controles1.RowCount = 2
        Me.controles1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.controles1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.controles1.Size = New System.Drawing.Size(0, 59)
        Me.controles1.TabIndex = 2
        '
        'lblTipo
        '
        Me.lblTipo.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTipo.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!)
        Me.lblTipo.Location = New System.Drawing.Point(0, 0)
        Me.lblTipo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblTipo.Name = "lblTipo"
        Me.lblTipo.Size = New System.Drawing.Size(17, 59)
        Me.lblTipo.TabIndex = 1
        Me.lblTipo.Text = "Efectivo"
        '
        'usrFacturas
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.controles1)
        Me.Controls.Add(Me.lblTipo)
        Me.Name = "usrFacturas"
        Me.Size = New System.Drawing.Size(317, 59)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTipo As Monitor_Servicios.VerticalLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents controles1 As System.Windows.Forms.TableLayoutPanel

End Class
