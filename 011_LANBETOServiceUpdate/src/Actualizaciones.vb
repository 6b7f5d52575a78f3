''' <summary>
''' Holds a list of Archivo items as one container for an update set.
''' </summary>
Public Class Actualizaciones

    Public Property Archivos As List(Of Archivo)

End Class
