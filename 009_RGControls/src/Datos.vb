''' <summary>
''' Header data of ctrMenuGral (from the service's Dato).
''' </summary>
Public Class Datos
    Public Property Dato1 As String
    Public Property Dato2 As String
    Public Property Dato3 As String
    Public Property Imagen As Image
    Public Property ImagenFondo As Image
    Public Property ColorFondo As Color = SystemColors.Control
    Public Property ColorFuente As Color = Color.Black
End Class
