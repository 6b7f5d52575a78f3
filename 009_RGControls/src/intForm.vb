''' <summary>
''' What a module window offers to the shell that opens it (ctrMenuGral sets these by late binding).
''' </summary>
Public Interface intForm
    Property ColorFondo As ModGeneral.Fondo
    Property ColorLetra As ModGeneral.ColorLetras
    WriteOnly Property Nombre As String
    Property PermisoAgregar As Boolean
    Property PermisoConsultar As Boolean
    Property PermisoEliminar As Boolean
    Property PermisoModificar As Boolean
    Property PermisoVer As Boolean
    Property Usuario As String
    Property Conexion As clsConexion
    Function RegresaDatable(ByVal Query As String, ByVal Tipo As frmPlantilla.TipoEjecucion, Optional Parametros As List(Of clsParametro) = Nothing) As DataTable
    Sub EjecutaSentencia(ByVal Query As String, ByVal Tipo As frmPlantilla.TipoEjecucion, Optional Parametros As List(Of clsParametro) = Nothing)
End Interface
