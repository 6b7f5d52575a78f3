<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class btnMosaicoReporte
    Inherits System.Windows.Forms.Button

    'Button reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FlatAppearance.BorderSize = 0
        Me.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Font = New System.Drawing.Font("Segoe WP Semibold", 14.0!)

    End Sub
End Class
