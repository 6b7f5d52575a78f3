<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            ' La consola solo se esconde al cerrarla, por eso se libera aquí.
            If disposing AndAlso Consola IsNot Nothing Then
                Consola.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.BarraMenus = New RG.Controls.ctrBarraMenusDinamico()
        Me.MenuOpciones = New RG.Controls.ctrBarraMenusDesplegable()
        Me.PanelOpciones = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'BarraMenus
        '
        Me.BarraMenus.CerrarVisible = False
        Me.BarraMenus.ColorFondo = RG.Controls.Fondo.Azul
        Me.BarraMenus.ColorLtras = RG.Controls.ColorLetras.Blanco
        Me.BarraMenus.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarraMenus.HomeVisible = False
        Me.BarraMenus.ImprimirVisible = False
        Me.BarraMenus.MinimizarVisible = False
        Me.BarraMenus.Name = "BarraMenus"
        Me.BarraMenus.OpcionesVisible = False
        Me.BarraMenus.Size = New System.Drawing.Size(950, 49)
        Me.BarraMenus.TabIndex = 0
        Me.BarraMenus.Titulo = ""
        '
        'MenuOpciones
        '
        Me.MenuOpciones.Dock = System.Windows.Forms.DockStyle.Left
        Me.MenuOpciones.Name = "MenuOpciones"
        Me.MenuOpciones.Size = New System.Drawing.Size(90, 457)
        Me.MenuOpciones.TabIndex = 1
        '
        'PanelOpciones
        '
        Me.PanelOpciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelOpciones.Name = "PanelOpciones"
        Me.PanelOpciones.TabIndex = 2
        '
        'frmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(950, 506)
        Me.Controls.Add(Me.PanelOpciones)
        Me.Controls.Add(Me.MenuOpciones)
        Me.Controls.Add(Me.BarraMenus)
        Me.Name = "frmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPrincipal"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarraMenus As RG.Controls.ctrBarraMenusDinamico
    Friend WithEvents MenuOpciones As RG.Controls.ctrBarraMenusDesplegable
    Friend WithEvents PanelOpciones As System.Windows.Forms.Panel
End Class
