''' <summary>
''' The globals of the Polizas tab: ctrPoliza sets the station, day and origin before it opens
''' frmCapturaCombustible or frmCatalogo, and frmCatalogo leaves the chosen account type here.
''' </summary>
Public Module Variables
    Public wsCre As New wsCreditos.wsCreditos
    Public intEstacion As Integer
    Public fechaPoliza As Date
    Public formulario_origen As String = ""
    Public dtCuentas As New DataTable
    Public listacuentas As wsCreditos.clsTiposCuentas()
    Public CatalogoTipoCuenta As String = ""
    Public CatalogoNombre As String = ""
    Public CatalogoCuenta As String = ""
    Public strEditablepoliza As String = ""
End Module
