''' <summary>
''' Database a module window works on (from the service's Conexiones).
''' </summary>
Public Class clsConexion
    Enum Tipos
        SQL
        Access2003
        Access2007
    End Enum
    Public Property Tipo As Tipos
    Public Property IdCnx As Integer
    Public Property Server As String
    Public Property BaseDatos As String
    Public Property User As String
    Public Property Password As String
End Class
