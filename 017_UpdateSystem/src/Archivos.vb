''' <summary>One download route of the updates: a folder path, or an http address when Internet.</summary>
Public Class Archivos

    Public Property Ruta As String
    Public Property Internet As Boolean

End Class
