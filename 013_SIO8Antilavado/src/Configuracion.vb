''' <summary>
''' Configuration object whose nested Paths holds the single reports path.
''' </summary>
Public Class Configuracion
  Public Property Paths As clsPaths
End Class

Public Class clsPaths
  Public Property PathReportes As String
End Class
