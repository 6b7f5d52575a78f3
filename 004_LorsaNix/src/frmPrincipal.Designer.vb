<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrincipal
    Inherits SIO8Plantillas.frmPrincipal

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Fica llibre per a serveis del component dissenyador
    Private components As System.ComponentModel.IContainer

    'NOTA: el procediment següent és necessari pel Dissenyador de Components
    'es pot modificar mitjançant el Dissenyador de Components. 
    'No ho modifiqui amb l'editor de codi.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub
End Class
