''' <summary>
''' La ventana de ejemplo de la plantilla. frmPrincipal tiene una sola instancia y la abre con Nuevo
''' cada vez que se pulsa "Nuevo"; al cerrarla solo se esconde (ShowDialog), así sirve de nuevo.
''' </summary>
Public Class Form1

    Public Sub Nuevo()
        ShowDialog()
    End Sub

End Class
