' Support routines for the invoicing form. They turn web-service catalogs into ID/NOMBRE tables,
' load the report and web-service paths from SIO8Config.xml beside the executable, and turn the
' user's special permissions into screen and action flags. The config file is generated from
' defaults when it is missing or its service path is empty. LeerConfig fills the shared
' PathReportes and Path_ws fields. Catalogos and ObtienePermisos both call the ws field, so it
' must be ready before they run.
Imports RG.Functions
Imports System.Xml.Serialization
Imports System.Xml
Imports System.Threading
Imports System.Security.Cryptography
Imports Validaciones
Imports RG.Controls
Imports System.Windows.Forms
Imports RG.Reports
Imports Tools

Partial Public Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

    ''' <summary>
    ''' Each CatalogoGenerico from ws.ObtenerCatalogo becomes one row, with Clave in ID and Valor in
    ''' NOMBRE. Both columns are added with no type, so they default to String. An empty catalog
    ''' returns a table with the two columns and no rows.
    ''' </summary>
    Private Function Catalogos(ByVal cat As wsFactura.Catalogos) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("ID")
        dt.Columns.Add("NOMBRE")

        For Each c As wsFactura.CatalogoGenerico In ws.ObtenerCatalogo(cat)
            Dim r As DataRow = dt.NewRow
            r("ID") = c.Clave
            r("NOMBRE") = c.Valor
            dt.Rows.Add(r)
        Next

        Return dt
    End Function

    ''' <summary>
    ''' The path is built from Application.StartupPath, so the config file follows the executable's
    ''' folder rather than the working directory.
    ''' </summary>
    Private Sub LeerConfig()
        Dim Funct As New Functions_Datos
        If Funct.ExisteArchivo(IO.Path.Combine(Application.StartupPath, "SIO8Config.xml")) Then
            Try
                PathReportes = Funct.LeerXML(IO.Path.Combine(Application.StartupPath, "SIO8Config.xml"), "/Configuracion/Paths/PathReportes")
                Path_ws = Funct.LeerXML(IO.Path.Combine(Application.StartupPath, "SIO8Config.xml"), "/Configuracion/Paths/Path_ws")
            Catch ex As Exception
                Path_ws = ""
            End Try
            ' Only an empty Path_ws triggers regeneration; an empty PathReportes alone is kept as
            ' read.
            If Path_ws = "" Then
                ' After CrearConfig writes the file, both values are read again so the fields
                ' match what was written.
                CrearConfig()
                PathReportes = Funct.LeerXML(IO.Path.Combine(Application.StartupPath, "SIO8Config.xml"), "/Configuracion/Paths/PathReportes")
                Path_ws = Funct.LeerXML(IO.Path.Combine(Application.StartupPath, "SIO8Config.xml"), "/Configuracion/Paths/Path_ws")
            End If
        Else
            ' When no file exists, defaults are written first and then read back through the same
            ' LeerXML calls.
            CrearConfig()
            PathReportes = Funct.LeerXML(IO.Path.Combine(Application.StartupPath, "SIO8Config.xml"), "/Configuracion/Paths/PathReportes")
            Path_ws = Funct.LeerXML(IO.Path.Combine(Application.StartupPath, "SIO8Config.xml"), "/Configuracion/Paths/Path_ws")
        End If
    End Sub

    ''' <summary>
    ''' The two ArrayLists are parallel: name at index i pairs with value at index i under the Paths
    ''' node, so additions must stay in matching order. The service path default comes from the
    ''' application settings.
    ''' </summary>
    Private Sub CrearConfig()
        Dim lista_Nombre, lista_Valor As ArrayList
        Dim xml As New XMLDoc
        lista_Nombre = New ArrayList
        lista_Valor = New ArrayList
        lista_Nombre.Add("PathReportes")
        lista_Valor.Add("C:\GalnodorSystem\Reportes\")
        lista_Nombre.Add("Path_ws")
        lista_Valor.Add(My.Settings.GARRIDOR_wsFactura_wsFactura)
        xml.AgregarNodo("Paths", lista_Nombre, lista_Valor)
        xml.CrearXml(IO.Path.Combine(Application.StartupPath, "SIO8Config.xml"), "Configuracion")
    End Sub

    ''' <summary>
    ''' The flags listed here are cleared first, so a screen or action stays off unless the service
    ''' returns its description.
    ''' </summary>
    Private Sub ObtienePermisos()
        PantallaAditivos = False
        PantallaBuscar = False
        PantallaClientes = False
        PantallaFactura = False
        PantallaVales = False
        PantallaReportes = False
        PantallaManual = False
        PantallaGenerales = False
        PantallaConfig = False
        PantallaCapturaVales = False
        PantallaValesManual = False

        PermisoAgregarManual = False
        PermisoAgregarFactura = False
        PermisoAgregarAditivo = False
        PermisoAgregarVales = False
        PermisoAgregarCliente = False
        PermisoModificarCliente = False
        PermisoBuscarCliente = False
        PermisoBuscarFactura = False
        PermisoReenviarFactura = False
        PermisoCancelaFactura = False
        PermisoImprimeFactura = False
        PermisoClientesVales = False
        PermisoReimprimirVales = False
        PermisoReEmitirFactura = False
        PermisoAgregarValesManual = False
        Dim PE As New wsFactura.PermisosEspeciales

        ' Permissions are requested for the "Facturacion" module and the current Usuario.
        PE = ws.ObtenerPermisosEspeciales("Facturacion", Usuario)
        For Each p As wsFactura.TipoPermiso In PE.Permisos
            ' A matching description always turns its screen flag on, while the action flag takes
            ' p.Valor. For example, "Cancelar Facturas" with Valor False still shows the search
            ' screen but leaves cancel disabled. Several descriptions share PantallaBuscar or
            ' PantallaClientes, so any one of them enables that screen. Descriptions not listed
            ' are ignored.
            Select Case p.Descripcion
                Case "Facturacion Tickets"
                    PantallaFactura = True
                    PermisoAgregarFactura = p.Valor
                Case "Facturacion Aditivos"
                    PantallaAditivos = True
                    PermisoAgregarAditivo = p.Valor
                Case "Facturacion Vales"
                    PantallaVales = True
                    PermisoAgregarVales = p.Valor
                Case "Buscar Facturas"
                    PantallaBuscar = True
                    PermisoBuscarFactura = p.Valor
                Case "Reenviar Facturas"
                    PantallaBuscar = True
                    PermisoReenviarFactura = p.Valor
                Case "Imprimir Facturas"
                    PantallaBuscar = True
                    PermisoImprimeFactura = p.Valor
                Case "Cancelar Facturas"
                    PantallaBuscar = True
                    PermisoCancelaFactura = p.Valor
                Case "Buscar Clientes"
                    PantallaClientes = True
                    PermisoBuscarCliente = p.Valor
                Case "Modificar Clientes"
                    PantallaClientes = True
                    PermisoModificarCliente = p.Valor
                Case "Crear Clientes"
                    PantallaClientes = True
                    PermisoAgregarCliente = p.Valor
                Case "Marcar Clientes para Ventas de Vales"
                    PantallaClientes = True
                    PermisoClientesVales = p.Valor
                ' This case and the next two set only a screen flag, ignoring Valor.
                Case "Consultar Reportes"
                    PantallaReportes = True
                Case "Facturacion Manual"
                    PantallaManual = True
                    PermisoAgregarManual = p.Valor
                Case "Consultar Reporte Clientes Vales"
                    PantallaGenerales = True
                Case "Capturar Vales"
                    PantallaCapturaVales = True
                Case "ReImprimir Vales (Solo Sistemas)"
                    PantallaBuscar = True
                    PermisoReimprimirVales = p.Valor
                Case "ReEmitir Facturas"
                    PantallaBuscar = True
                    PermisoReEmitirFactura = p.Valor
                ' Aviso grants only the add action from Valor; search and delete are always forced
                ' off here.
                Case "Aviso"
                    PantallaAviso = True
                    PermisoAgregarAviso = p.Valor
                    PermisoBuscarAviso = False
                    PermisoEliminarAviso = False
                Case "Facturacion Vales Manual"
                    PantallaValesManual = True
                    PermisoAgregarValesManual = p.Valor
                Case "Configuracion"
                    PantallaConfig = True
            End Select
        Next
    End Sub
End Class
