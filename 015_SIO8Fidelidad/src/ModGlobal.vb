' Shared client module that holds the web-service proxies and session values such as the user ID
' and permission flags, and turns service results into DataTables for grids, combo boxes and
' reports. Most loaders call one wsFidelidad proxy method, copy each returned object's fields into
' a new table and return it. ValidaServicio should run first so that ws points at a reachable URL
' and gets its long timeout. CargarZonas and the warehouse loaders also send IDUsuario, so it must
' be set before them. Several loaders also write shared state as a side effect: suma_productos,
' dtProd, dtProveedores and the lista arrays.
Imports System.Data.OleDb
Imports System.IO.Ports

Module ModGlobal

    ''' <summary>
    ''' Created empty, so Paths stays Nothing until something assigns it.
    ''' </summary>
    Public Config As New Configuracion
    ''' <summary>
    ''' Single proxy used by every loader below, so all calls go to whichever endpoint
    ''' ValidaServicio last left in Url.
    ''' </summary>
    Public ws As New wsFidelidad.wsFidelidad
    ''' <summary>
    ''' Second proxy; only ValidaServicioLanbeto sets its Url and Timeout.
    ''' </summary>
    Public ws_lanbeto As New wsLanbeto.wsLanbeTo
    ''' <summary>
    ''' Each function below declares its own local dtb, which shadows this field, so none of them
    ''' changes it.
    ''' </summary>
    Public dtb As New DataTable
    ''' <summary>
    ''' Replaced wholesale by CargaProductos and then holds active products only.
    ''' </summary>
    Public dtProd As New DataTable
    ''' <summary>
    ''' Holds suppliers after BuscaProveedores but client search results after BuscaClienteXNombre;
    ''' whichever ran last decides the columns.
    ''' </summary>
    Public dtProveedores As New DataTable
    Public RS232 As New usr232
    ''' <summary>
    ''' Set by BuscaPuerto; True only when a serial port named COM8 is listed.
    ''' </summary>
    Public TienePuerto As Boolean
    Public formulario_origen As String = ""
    Public intProveedor As Integer = 0
    Public strProveedor As String = ""
    Public strRFCProveedor As String = ""
    Public strDireccionProveedor As String = ""
    Public strNoInteriorProveedor As String = ""
    Public strNoExteriorProveedor As String = ""
    Public strColoniaProveedor As String = ""
    Public strMunicipioProveedor As String = ""
    Public strEstadoProveedor As String = ""
    Public strTelefonoProveedor As String = ""
    Public strTelefono2Proveedor As String = ""
    Public UUID As String = ""
    ''' <summary>
    ''' Running total shared by Compras, Traspasos and Promociones: each resets it to 0 and adds its
    ''' rows' quantities, so it must be read right after the call whose total is wanted.
    ''' </summary>
    Public suma_productos As Integer = 0
    ''' <summary>
    ''' Sent to the service by CargarZonas, CargaAlmacenes and CargaAlmacenesCentral, so it must be
    ''' set before they run.
    ''' </summary>
    Public IDUsuario As Integer
    Public strNombreCliente As String = ""
    Public intCliente As Integer = 0
    Public ExisteCliente As Boolean
    Public Msg As String
    Public SaldoClienteXNombre As Integer = 0
    'Permisos
    Public Permiso1 As Boolean = False : Public Permiso2 As Boolean = False
    Public Permiso3 As Boolean = False : Public Permiso4 As Boolean = False
    Public Permiso5 As Boolean = False : Public Permiso6 As Boolean = False
    Public Permiso7 As Boolean = False : Public Permiso8 As Boolean = False

    ''' <summary>
    ''' Raw arrays from the last matching service call; listaProductos and listaProveedores keep the
    ''' inactive entries that the tables leave out.
    ''' </summary>
    Public listaProductos() As wsFidelidad.clsProducto
    Public listaProveedores() As wsFidelidad.clsProveedor
    Public listaTipoCanje() As wsFidelidad.clsTiposCanje
    Public listaClientesXNombre() As wsFidelidad.clsCliente
    Public TarjetaClienteNombre As String = ""
    Public zona As Integer


    ''' <summary>
    ''' Returns the on image and sets TienePuerto when COM8 is listed, otherwise the off image with
    ''' TienePuerto False; under the default binary comparison the match is case-sensitive.
    ''' </summary>
    Public Function BuscaPuerto() As Image
        ' Reset first so a port removed since the last check reads as missing.
        TienePuerto = False
        BuscaPuerto = My.Resources.TarjetaUGOff
        For Each port As String In My.Computer.Ports.SerialPortNames
            If port = "COM8" Then
                TienePuerto = True
                BuscaPuerto = My.Resources.TarjetaUGOn
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Probes the primary URL from settings with EstaActivo and, on any exception, switches to the
    ''' backup URL and probes again. It throws only when both fail, with a fixed message that
    ''' replaces the original error.
    ''' </summary>
    Public Sub ValidaServicio()
        Try
            ws.Url = My.Settings.SIO8Fidelidad_wsFidelidad_wsFidelidad
            ws.EstaActivo()
        Catch ex As Exception
            Try
                ws.Url = My.Settings.SIO8Fidelidad_wsFidelidad_wsFidelidad_Respaldo
                ws.EstaActivo()
            Catch ex2 As Exception
                Throw New Exception("No se pudo conectar con el servicio web Facturacion")
            End Try
        End Try
        ' The 600000 ms (10 minute) timeout is set only after a probe succeeds, so the probes
        ' themselves run under the proxy's earlier timeout.
        ws.Timeout = 600000
    End Sub

    ''' <summary>
    ''' Same primary-then-backup probe as ValidaServicio, applied to the second proxy with fixed
    ''' URLs.
    ''' </summary>
    Public Sub ValidaServicioLanbeto()
        Try
            ws_lanbeto.Url = "http://172.20.2.7/wsLanbeto/wsLanbeto.asmx"
            ws_lanbeto.EstaActivo()
        Catch ex As Exception
            Try
                ws_lanbeto.Url = "http://172.20.2.44/wsLanbeto/wsLanbeto.asmx"
                ws_lanbeto.EstaActivo()
            Catch ex2 As Exception
                Throw New Exception("No se pudo conectar con el servicio web Lanbeto")
            End Try
        End Try
        ws_lanbeto.Timeout = 600000
    End Sub

    ''' <summary>
    ''' Columns here and in the other loaders are added by name only, so they are String-typed and
    ''' every value is stored as text.
    ''' </summary>
    Public Function CargarZonas() As DataTable
        Dim dtb As New DataTable
        With dtb.Columns
            .Add("Empresa")
            .Add("NombreCorto")
            .Add("NombreLargo")
        End With
        For Each Empresas As wsFidelidad.clsEmpresa In ws.ObtenerEmpresas(IDUsuario)
            Dim row As DataRow = dtb.NewRow
            row(0) = Empresas.Empresa
            row(1) = Empresas.NombreCorto
            row(2) = Empresas.NombreLargo
            dtb.Rows.Add(row)
        Next
        Return dtb
    End Function

    ''' <summary>
    ''' Same Tipo/DESCRIPCION shape and item class as EstatusTraspasos, filled from a different
    ''' service call.
    ''' </summary>
    Public Function CargarContactoPromocion() As DataTable
        Dim dtb As New DataTable
        With dtb.Columns
            .Add("Tipo")
            .Add("DESCRIPCION")
        End With
        For Each nEstatus As wsFidelidad.clsEstatusTraspasos In ws.ObtenerContactoPromocion()
            Dim row As DataRow = dtb.NewRow
            row(0) = nEstatus.Tipo
            row(1) = nEstatus.Descripcion
            dtb.Rows.Add(row)
        Next
        Return dtb
    End Function

    Public Function EstatusTraspasos() As DataTable
        Dim dtb As New DataTable
        With dtb.Columns
            .Add("Tipo")
            .Add("DESCRIPCION")
        End With
        For Each nEstatus As wsFidelidad.clsEstatusTraspasos In ws.ObtenerTiposEstatusTraspasos()
            Dim row As DataRow = dtb.NewRow
            row(0) = nEstatus.Tipo
            row(1) = nEstatus.Descripcion
            dtb.Rows.Add(row)
        Next
        Return dtb
    End Function

    Public Function CargaEstados() As DataTable
        Dim dtb As New DataTable
        With dtb.Columns
            .Add("ID")
            .Add("Estado")
        End With
        For Each estado As wsFidelidad.clsEstado In ws.ListaEstados
            Dim row As DataRow = dtb.NewRow
            row(0) = estado.ID
            row(1) = estado.Nombre
            dtb.Rows.Add(row)
        Next
        Return dtb
    End Function

    Public Function CargaCiudades(Estado As Integer) As DataTable
        Dim dtb As New DataTable
        With dtb.Columns
            .Add("ID")
            .Add("Ciudad")
        End With
        For Each ciudad As wsFidelidad.clsCiudad In ws.ListaCiudades(Estado)
            Dim row As DataRow = dtb.NewRow
            row(0) = ciudad.ID
            row(1) = ciudad.Nombre
            dtb.Rows.Add(row)
        Next
        Return dtb
    End Function

    ''' <summary>
    ''' Filters go to ObtenerCanjes unchanged; the zona parameter shadows the module field of the
    ''' same name.
    ''' </summary>
    Public Function Datos(ByVal zona As Integer, almacen As Integer, tarjeta As Integer, nombre As String, fi As Date, ff As Date) As DataTable
        Dim dtb As New DataTable
        With dtb.Columns
            .Add("FolioCanje")
            .Add("Cliente")
            .Add("Nombre")
            .Add("Calle")
            .Add("Colonia")
            .Add("Zona")
            .Add("Fecha")
            .Add("Status")
        End With
        For Each Canje As wsFidelidad.clsCanje In ws.ObtenerCanjes(zona, almacen, tarjeta, nombre, fi, ff)
            Dim row As DataRow = dtb.NewRow
            row(0) = Canje.Canje
            row(1) = Canje.Cliente
            row(2) = Canje.Nombre
            row(3) = Canje.Calle
            row(4) = Canje.Colonia
            row(5) = Canje.Zona
            ' Fecha is copied without formatting, unlike the other loaders that write dates as
            ' dd-MM-yyyy.
            row(6) = Canje.Fecha
            row(7) = Canje.Status
            dtb.Rows.Add(row)
        Next
        Return dtb
    End Function

    ''' <summary>
    ''' Also leaves the article total in suma_productos. On any exception it shows the message and
    ''' returns Nothing, so callers must check before binding. suma_productos then holds only the
    ''' rows read before the failure.
    ''' </summary>
    Public Function Compras(ByVal zona As Integer, almacen As Integer, fi As Date, ff As Date, intProveedor As String) As DataTable
        Dim dtbCompras As New DataTable
        suma_productos = 0
        Try
            With dtbCompras.Columns
                .Add("Compra")
                .Add("NoArticulos")
                .Add("Fecha")
                .Add("Proveedor")
                .Add("FechaComprobante")
                .Add("Referencia")
            End With
            ' intProveedor here is a String parameter that shadows the module's Integer field.
            For Each Compra As wsFidelidad.clsCompras In ws.ObtenerCompras(zona, almacen, fi, ff, intProveedor)
                Dim row As DataRow = dtbCompras.NewRow
                row(0) = Compra.Compra
                ' The grid shows the value with two decimals while the raw value feeds the total;
                ' purchases of 3 and 5 articles display as two-decimal text and leave
                ' suma_productos at 8.
                row(1) = FormatNumber(Compra.suma_articulos, 2)
                suma_productos += Compra.suma_articulos
                row(2) = Compra.FechaCompra.ToString("dd-MM-yyyy")
                row(3) = Compra.Proveedor
                row(4) = Compra.FechaComprobante.ToString("dd-MM-yyyy")
                row(5) = Compra.Comprobante
                dtbCompras.Rows.Add(row)
            Next
            Return dtbCompras
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Also leaves the product total in suma_productos. On any exception it returns Nothing without
    ''' showing a message.
    ''' </summary>
    Public Function Traspasos(ByVal almacenDe As Integer, almacenA As Integer, fi As Date, ff As Date, intestatus As Integer) As DataTable
        Dim dtbTraspasos As New DataTable
        suma_productos = 0
        Try
            With dtbTraspasos.Columns
                .Add("Traspaso")
                .Add("Estatus")
                .Add("Fecha")
                .Add("FechaRecibido")
                .Add("Comentarios")
                .Add("Productos")
            End With
            For Each Traspaso As wsFidelidad.clsTrapasos In ws.ObtenerTraspasos(almacenDe, almacenA, fi, ff, intestatus)
                Dim row As DataRow = dtbTraspasos.NewRow
                row(0) = Traspaso.intTransferencia
                ' intEntregada 0 means not yet received, so the received-date column gets a dash
                ' placeholder. Otherwise the status names the receiving user in parentheses and
                ' the delivery date is filled in.
                If Traspaso.intEntregada = 0 Then
                    row(1) = "POR ENTREGAR"
                    row(3) = "----------"
                Else
                    row(1) = "ENTREGADA (" & Traspaso.strUsuarioRecibio & ")"
                    row(3) = Traspaso.FechaEntregada.ToString("dd-MM-yyyy")
                End If
                row(2) = Traspaso.datfecha.ToString("dd-MM-yyyy")
                row(4) = Traspaso.strcomentarios
                row(5) = Traspaso.TotalProductos
                suma_productos += Traspaso.TotalProductos
                dtbTraspasos.Rows.Add(row)
            Next
            Return dtbTraspasos
        Catch ex As Exception
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Accion, intProducto and minimo are passed to the service unchanged; rows come back one per
    ''' product and warehouse.
    ''' </summary>
    Public Function ExistenciaMinima(ByVal intzona As Integer, intalmacen As Integer, Accion As String, intProducto As Integer, minimo As Integer) As DataTable
        Dim dtb As New DataTable
        With dtb.Columns
            .Add("NOPRODUCTO")
            .Add("PRODUCTO")
            .Add("ALMACEN")
            .Add("EXISTENCIA_MINIMA")
            .Add("EXISTENCIA")
            .Add("REVISION")
        End With
        For Each Actividad As wsFidelidad.clsExistenciasMinimas In ws.ObtenerExistenciasMinimas(intzona, intalmacen, Accion, intProducto, minimo)
            Dim row As DataRow = dtb.NewRow()
            row(0) = Actividad.intProducto
            row(1) = Actividad.Producto
            row(2) = Actividad.intAlmacen
            row(3) = Actividad.MinimoExistencia
            row(4) = Actividad.Existencia
            row(5) = Actividad.Existencia
            dtb.Rows.Add(row)
        Next
        Return dtb
    End Function

    ''' <summary>
    ''' suma_productos sums intCantidad across rows. Unlike in Compras, exceptions are not caught
    ''' and reach the caller.
    ''' </summary>
    Public Function Promociones(intalmacen As Integer, fi As Date, ff As Date, tipo As String, intmerma As Integer) As DataTable
        Dim dtbPromociones As New DataTable
        suma_productos = 0
        With dtbPromociones.Columns
            .Add("Promocion")
            .Add("Fecha")
            .Add("Almacen")
            .Add("Productos")
            .Add("TipoPromocion")
            .Add("Comentarios")
            .Add("Merma")
            .Add("Usuario")
        End With
        For Each Promocion As wsFidelidad.clsPromociones In ws.ObtenerPromociones(intalmacen, fi, ff, tipo, intmerma)
            Dim row As DataRow = dtbPromociones.NewRow
            row(0) = Promocion.intPromocion
            row(1) = Promocion.datfecha.ToString("dd-MM-yyyy")
            row(2) = Promocion.strAlmacen
            row(3) = FormatNumber(Promocion.intCantidad, 2)
            row(4) = Promocion.strTipoPromocion
            row(5) = Promocion.strComentarios
            row(6) = Promocion.Merma
            row(7) = Promocion.strUsuario
            suma_productos += Promocion.intCantidad
            dtbPromociones.Rows.Add(row)
        Next
        Return dtbPromociones
    End Function

    Public Function DatosClientes(Zona As Integer, Tarjeta As Integer, Nombre As String, De As Date, A As Date) As DataTable
        Dim dtb As New DataTable
        With dtb.Columns
            .Add("Tarjeta")
            .Add("Cliente")
            .Add("Calle")
            .Add("Colonia")
            .Add("Zona")
            .Add("Saldo")
        End With
        For Each Cliente As wsFidelidad.clsCliente In ws.ListaClientes(Zona, Tarjeta, Nombre, De, A)
            Dim row As DataRow = dtb.NewRow
            row(0) = Cliente.Tarjeta
            row(1) = Cliente.Nombre
            row(2) = Cliente.Calle
            row(3) = Cliente.Colonia
            row(4) = Cliente.Zona
            row(5) = Cliente.Saldo
            dtb.Rows.Add(row)
        Next
        Return dtb
    End Function

    ''' <summary>
    ''' Queries by zone and card with an empty name and both dates set to the same fixed value, and
    ''' returns the last item the service gives back. With no match the result is a new, empty
    ''' clsCliente rather than Nothing.
    ''' </summary>
    Public Function DatoCliente(Zona As Integer, Tarjeta As Integer) As wsFidelidad.clsCliente
        DatoCliente = New wsFidelidad.clsCliente
        For Each Cliente As wsFidelidad.clsCliente In ws.ListaClientes(Zona, Tarjeta, "", CDate("1900-01-01"), CDate("1900-01-01"))
            DatoCliente = Cliente
        Next
    End Function

    ''' <summary>
    ''' Columns mirror the public properties of the array's runtime element type, so an empty array
    ''' still yields the full schema with zero rows. Each element then adds one row. Declared
    ''' without As, so it returns Object and callers rely on implicit conversion.
    ''' </summary>
    Public Function ConvertToDataTable(array() As Object)
        Dim propiedades() As Reflection.PropertyInfo
        propiedades = array.GetType.GetElementType.GetProperties()
        ConvertToDataTable = CreateDataTable(propiedades)
        If Not array.Length = 0 Then
            Dim Objeto As Object
            For Each Objeto In array
                FillData(propiedades, ConvertToDataTable, Objeto)
            Next
        End If
    End Function

    ''' <summary>
    ''' Single-object overload: columns come from the object's own runtime type, with exactly one
    ''' row.
    ''' </summary>
    Public Function ConvertToDataTable(obj As Object)
        Dim propiedades() As Reflection.PropertyInfo
        propiedades = obj.GetType.GetProperties()
        ConvertToDataTable = CreateDataTable(propiedades)
        FillData(propiedades, ConvertToDataTable, obj)
    End Function

    ''' <summary>
    ''' Each column takes its property's name and type, so FillData can store values by name with no
    ''' conversion.
    ''' </summary>
    Private Function CreateDataTable(propiedades() As Reflection.PropertyInfo)
        CreateDataTable = New DataTable
        Dim nColumn As DataColumn
        For Each Info As Reflection.PropertyInfo In propiedades
            nColumn = New DataColumn
            nColumn.ColumnName = Info.Name
            nColumn.DataType = Info.PropertyType
            CreateDataTable.Columns.Add(nColumn)
        Next
    End Function

    ''' <summary>
    ''' Values are read by reflection and stored under the column of the same name, so Propiedades
    ''' must be the same array used to build dt.
    ''' </summary>
    Private Sub FillData(Propiedades() As Reflection.PropertyInfo, ByRef dt As DataTable, obj As Object)
        Dim Row As DataRow = dt.NewRow
        For Each Propiedad As Reflection.PropertyInfo In Propiedades
            Row(Propiedad.Name) = Propiedad.GetValue(obj, Nothing)
        Next
        dt.Rows.Add(Row)
    End Sub

    Public Function DatosImprimir(NoCanje As Integer) As DataTable
        DatosImprimir = New DataTable
        ' The empty table created above is replaced by the converted report result; the name
        ' dsDatos differs from the DataSet1 used by the other report helpers.
        DatosImprimir = ConvertToDataTable(ws.ReporteCanje(NoCanje))
        DatosImprimir.TableName = "dsDatos"
    End Function
    Public Function CompraImprimir(NoCompra As Integer) As DataTable
        CompraImprimir = New DataTable
        CompraImprimir = ConvertToDataTable(ws.ReporteCompra(NoCompra))
        CompraImprimir.TableName = "DataSet1"
    End Function
    Public Function TraspasoImprimir(Traspaso As Integer) As DataTable
        TraspasoImprimir = New DataTable
        TraspasoImprimir = ConvertToDataTable(ws.ReporteTraspaso(Traspaso))
        TraspasoImprimir.TableName = "DataSet1"
    End Function
    Public Function PromocionesImprimir(Promocion As Integer) As DataTable
        PromocionesImprimir = New DataTable
        PromocionesImprimir = ConvertToDataTable(ws.ReportePromocion(Promocion))
        PromocionesImprimir.TableName = "DataSet1"
    End Function

    Public Function AjustesImprimir(fecha As Date, intalmacen As Integer) As DataTable
        AjustesImprimir = New DataTable
        ' Sends the local computer name together with the date and warehouse.
        AjustesImprimir = ConvertToDataTable(ws.ReporteAjuste(fecha, My.Computer.Name, intalmacen))
        AjustesImprimir.TableName = "DataSet1"
    End Function

    ''' <summary>
    ''' Binds the active warehouses returned for the zone and IDUsuario. Combo is late-bound, so any
    ''' control with Text, DisplayMember, ValueMember and DataSource works, and a wrong type fails
    ''' only at run time.
    ''' </summary>
    Public Sub CargaAlmacenes(zona As Integer, Combo As Object)
        Dim dtAlmacenes As New DataTable
        With dtAlmacenes.Columns
            .Add("Almacen")
            .Add("Nombre")
        End With
        For Each almacen As wsFidelidad.clsAlmacen In ws.ObtenerAlmacenes(zona, IDUsuario)
            If almacen.Activo Then
                Dim row As DataRow = dtAlmacenes.NewRow
                row(0) = almacen.Almacen
                row(1) = almacen.Nombre
                dtAlmacenes.Rows.Add(row)
            End If
        Next
        Combo.Text = ""
        ' Members are set before DataSource so the binding shows Nombre and yields Almacen from
        ' the start.
        Combo.DisplayMember = "Nombre"
        Combo.ValueMember = "Almacen"
        Combo.DataSource = dtAlmacenes
    End Sub

    ''' <summary>
    ''' Same binding as CargaAlmacenes, filled from the central-warehouse call.
    ''' </summary>
    Public Sub CargaAlmacenesCentral(zona As Integer, Combo As Object)
        Dim dtAlmacenes As New DataTable
        With dtAlmacenes.Columns
            .Add("Almacen")
            .Add("Nombre")
        End With
        For Each almacen As wsFidelidad.clsAlmacen In ws.ObtenerAlmacenesCentrales(zona, IDUsuario)
            If almacen.Activo Then
                Dim row As DataRow = dtAlmacenes.NewRow
                row(0) = almacen.Almacen
                row(1) = almacen.Nombre
                dtAlmacenes.Rows.Add(row)
            End If
        Next
        Combo.Text = ""
        Combo.DisplayMember = "Nombre"
        Combo.ValueMember = "Almacen"
        Combo.DataSource = dtAlmacenes
    End Sub

    ''' <summary>
    ''' Only active products become rows, while listaProductos keeps the full array, so a row index
    ''' in dtProd does not match an index in listaProductos.
    ''' </summary>
    Public Sub CargaProductos(Zona As Integer)
        dtProd = New DataTable
        With dtProd.Columns
            .Add("Producto")
            .Add("Descripcion")
        End With
        listaProductos = ws.ObtenerProductos(Zona)
        For Each Item As wsFidelidad.clsProducto In listaProductos
            If Item.Activo Then
                Dim row As DataRow = dtProd.NewRow
                row("Producto") = Item.Producto
                row("Descripcion") = Item.Nombre
                dtProd.Rows.Add(row)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only items with intActivo = 1 become rows, while listaProveedores keeps all of them, so
    ''' indexes in the two do not line up.
    ''' </summary>
    Public Sub BuscaProveedores(ByVal intZona As Integer, ByVal strNombre As String, ByVal strRFC As String)
        Dim row As DataRow
        dtProveedores = New DataTable
        With dtProveedores.Columns
            .Add("intProveedor")
            .Add("intZona")
            .Add("strProveedor")
            .Add("strRFC")
            .Add("strDireccion")
            .Add("strNoInterior")
            .Add("strNoExterior")
            .Add("strColonia")
            .Add("strMunicipio")
            .Add("strEstado")
            .Add("strTelefono")
            .Add("strTelefono2")
            .Add("intActivo")
        End With

        listaProveedores = ws.ListaProveedor(intZona, strNombre, strRFC)
        For Each Item As wsFidelidad.clsProveedor In listaProveedores
            If Item.intActivo = 1 Then
                row = dtProveedores.NewRow
                row("intProveedor") = Item.intProveedor
                row("intZona") = Item.intZona
                row("strProveedor") = Item.strProveedor
                row("strRFC") = Item.strRFC
                row("strDireccion") = Item.strDireccion
                row("strNoInterior") = Item.strNoInterior
                row("strNoExterior") = Item.strNoExterior
                row("strColonia") = Item.strColonia
                row("strMunicipio") = Item.strMunicipio
                row("strEstado") = Item.strEstado
                row("strTelefono") = Item.strTelefono
                row("strTelefono2") = Item.strTelefono2
                dtProveedores.Rows.Add(row)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Replaces dtProveedores with client rows (Tarjeta, Nombre, RFC, Saldo), so supplier columns
    ''' are gone from it after this call. Every returned client is added, with no activity filter.
    ''' </summary>
    Public Sub BuscaClienteXNombre(ByVal Nombre As String)
        Dim row As DataRow
        dtProveedores = New DataTable
        With dtProveedores.Columns
            .Add("Tarjeta")
            .Add("Nombre")
            .Add("RFC")
            .Add("Saldo")
        End With
        listaClientesXNombre = ws.ObtenerClienteXNombre(Nombre)
        For Each Item As wsFidelidad.clsCliente In listaClientesXNombre
            row = dtProveedores.NewRow
            row("Tarjeta") = Item.Tarjeta
            row("Nombre") = Item.Nombre
            row("RFC") = Item.RFC
            row("Saldo") = Item.Saldo
            dtProveedores.Rows.Add(row)
        Next
    End Sub


End Module
