''' <summary>
''' A module that ctrMenuGral lists in its side bar and opens (from the service's Modulos).
''' </summary>
Public Class Modulo
    Enum TipoAplicacion
        Interno
        Externo
    End Enum
    Public Property Nombre As String
    Public Property Imagen As Image
    Public Property Color As ModGeneral.Fondo
    Public Property ColorLetras As ModGeneral.ColorLetras
    Public Property Tipo As TipoAplicacion
    ''' <summary>Path of the exe (Externo) or of the DLL holding the form; empty to use Forma.</summary>
    Public Property NombreAplicacion As String = ""
    Public Property Forma As Form
    ''' <summary>Full type name of the form inside NombreAplicacion.</summary>
    Public Property DatoAplicacion As String
    Public Property HeredaColor As Boolean
    Public Property RequiereSeguridad As Boolean
    Public Property PermiteVer As Boolean
    Public Property PermiteConsultar As Boolean
    Public Property PermiteAgregar As Boolean
    Public Property PermiteEliminar As Boolean
    Public Property PermiteEditar As Boolean
    Public Property Usuario As String
    Public Property IdCnx As Integer
    Public Property User As String
    Public Property Server As String
    Public Property Password As String
    Public Property BaseDatos As String
    Public Property TipoBD As String = ""
    Public Property ImagenCarga As Image
    Public Property SegundosCarga As Integer
End Class
