''' <summary>
''' Configuration object whose Paths group carries the folder path for reports.
''' </summary>
Public Class Configuracion
    Public Property Paths As clsPaths
End Class

Public Class clsPaths
    Public Property PathReportes As String
End Class
