' Stands in for the loyalty SOAP service wsFidelidad (015 SIO8Fidelidad) at
' /FidelidadServices/wsFidelidad.asmx, namespace http://Galnodor.com.mx/Fidelidad: the web methods of the
' customer side (probe, user, zones, warehouses, gift products and their redemption types, customers with
' their cards and points, states and cities, redemptions and their voucher). Its data (Datos\wsFidelidad.xml)
' is loaded at start and kept in memory: a customer's balance is the points of the file less the points of
' his redemptions (points x quantity), so a redemption recorded with InsertaCanje2 shows in the next balance.
' The data types are the proxy's own (015 wsFidelidad\Reference.2.vb, Reference.3.vb, linked in StandIn.vbproj).
' The stock side: suppliers, purchases with their CFDI (a UUID is taken once), transfers and their receipt (the
' notice mail is only recorded), promotions, re-order minimums and stock counts. Stock per warehouse and product
' goes up with purchase lines, moves from origin to destination with a transfer, goes down with a promotion and is
' set to the counted figure by an adjustment; the "Ultimo..." methods give the next free number.
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace wsFidelidad

    <ServiceContract(Namespace:="http://Galnodor.com.mx/Fidelidad")>
    Public Interface IwsFidelidad
        ' Start-up
        <OperationContract> Function EstaActivo() As Boolean
        <OperationContract> Function ObtenerUsuario(Usuario As String) As Integer
        ' Catalogues
        <OperationContract> Function ObtenerEmpresas(IDUsuario As Integer) As clsEmpresa()
        <OperationContract> Function ObtenerAlmacenes(Zona As Integer, Usuario As Integer) As clsAlmacen()
        <OperationContract> Function ObtenerProductos(Zona As Integer) As clsProducto()
        <OperationContract> Function ObtenerTiposCanje(Producto As Integer) As clsTiposCanje()
        <OperationContract> Function ListaEstados() As clsEstado()
        <OperationContract> Function ListaCiudades(Estado As Integer) As clsCiudad()
        <OperationContract> Function DatosCiudad(Ciudad As Integer) As clsCiudad
        ' Customers
        <OperationContract> Function ObtenerCliente(Clave As Integer, Zona As Integer) As clsCliente
        <OperationContract> Function ObtenerClienteXNombre(Nombre As String) As clsCliente()
        <OperationContract> Function ListaClientes(Zona As Integer, Tarjeta As Integer, Nombre As String, De As Date, A As Date) As clsCliente()
        <OperationContract> Function EditaCliente(Cliente As clsCliente) As clsRespuesta
        ' Redemptions
        <OperationContract> Function ObtenerCanjes(Zona As Integer, Almacen As Integer, Tarjeta As Integer, Nombre As String, FechaI As Date, FechaF As Date) As clsCanje()
        <OperationContract> Function InsertaCanje2(Cliente As Integer, Almacen As Integer, Producto As Integer, Cantidad As Integer, Puntos As Integer, Pesos As Integer, usuario As Integer, strComentarios As String) As Integer
        <OperationContract> Sub Bitacora(FolioCanje As Integer, Usuario As String, Puerto As Boolean)
        <OperationContract> Function ReporteCanje(NoCanje As Integer) As clsReporte
        ' Suppliers and purchases
        <OperationContract> Function ObtenerAlmacenesCentrales(Zona As Integer, Usuario As Integer) As clsAlmacen()
        <OperationContract> Function ListaProveedor(intZona As Integer, strNombre As String, strRFc As String) As clsProveedor()
        <OperationContract> Function InsertaProveedor(intProveedor As Integer, intZona As Integer, strProveedor As String, strRFC As String, strDireccion As String, strNoInterior As String, strNoExterior As String, strColonia As String, strMunicipio As String, strEstado As String, strTelefono As String, strTelefono2 As String, intActivo As Integer, strUsuario As String, strmaquina As String) As String
        <OperationContract> Function VerificarUUID(UUID As String) As String
        <OperationContract> Function InsertaCompra(Zona As Integer, strproveedor As String, strcomprobante As String, datfecha As Date, intusuario As Integer, intalmacen As Integer, strComentario As String, XML As String, UUID As String, intProveedor As Integer) As String
        <OperationContract> Function InsertaCompraDetalle(Zona As Integer, intCompras As Integer, intProducto As Integer, intPrecio As Double, intCantidad As Double, intAlmacen As Integer, strReferencia As String, intusuario As Integer) As String
        <OperationContract> Function InsertaCompraDetalleXML(Zona As Integer, intCompras As Integer, strProducto As String, intPrecio As Integer, intCantidad As Integer, intAlmacen As Integer, strReferencia As String, intusuario As Integer, dblSubtotal As Double, dblIVA As Double, dblTotal As Double) As String
        <OperationContract> Function ObtenerCompras(Zona As Integer, Almacen As Integer, FechaI As Date, FechaF As Date, intProveedor As Integer) As clsCompras()
        <OperationContract> Function ReporteCompra(NoCompra As Integer) As clsCompra()
        ' Transfers
        <OperationContract> Function VerificarExistencia_Transferencia(intAlmacen As Integer, intproducto As Integer, intCantidad As Integer) As String
        <OperationContract> Function UltimoTraspaso() As Integer
        <OperationContract> Function spInsertaTransferencia(intAlmacenDe As Integer, intAlmacenA As Integer, intProducto As Integer, Cantidad As Integer, usuario As Integer, datfecha As Date, strUsuario As String, strMaquina As String, Comentarios As String, intTransferencia As Integer) As String
        <OperationContract> Function EnviarCorreo(intTransferencia As Integer, strUsuario As String, strMaquina As String, datfechaRecibido As String, strComentarioFinal As String, strTipoMensaje As String) As String
        <OperationContract> Function ObtenerTiposEstatusTraspasos() As clsEstatusTraspasos()
        <OperationContract> Function ObtenerTraspasos(AlmacenDe As Integer, AlmacenA As Integer, FechaI As Date, FechaF As Date, Estatus As Integer) As clsTrapasos()
        <OperationContract> Function Revision_Traspaso(intTransferencia As Integer, intUsuario As Integer, strUsuario As String, strMaquina As String, datFecha As Date, intEntregaCompleta As Integer, strComentario As String) As Integer
        <OperationContract> Function ReporteTraspaso(NoTraspaso As Integer) As clsTrapasos()
        ' Promotions
        <OperationContract> Function ObtenerContactoPromocion() As clsEstatusTraspasos()
        <OperationContract> Function UltimaPromocion() As Integer
        <OperationContract> Function InsertaPromocion(intAlmacen As Integer, Producto As Integer, Cantidad As Integer, intUsuario As Integer, Comentarios As String, datFecha As Date, strContacto As String, Promocion As Integer, strUsuario As String, intMerma As Integer) As Integer
        <OperationContract> Function ObtenerPromociones(intAlmacen As Integer, FechaI As Date, FechaF As Date, Tipo As String, intmerma As Integer) As clsPromociones()
        <OperationContract> Function ReportePromocion(Promocion As Integer) As clsPromociones()
        ' Minimums and stock counts
        <OperationContract> Function ObtenerExistenciasMinimas(intzona As Integer, intalmacen As Integer, Accion As String, intProducto As Integer, minimo As Integer) As clsExistenciasMinimas()
        <OperationContract> Function ActualizaExistencia(intAlmacen As Integer, intProducto As Integer, intExistenciaMinima As Integer) As String
        <OperationContract> Function ultimoajuste() As Integer
        <OperationContract> Function InsertaAjuste(intAlmacen As Integer, Producto As Integer, Cantidad As Integer, intUsuario As Integer, intID As Integer) As String
        <OperationContract> Function ReporteAjuste(Fecha As Date, maquina As String, intalmacen As Integer) As clsAjuste()
    End Interface

    ''' <summary>The contents of Datos\wsFidelidad.xml: one list per table (add a table here and in the file).</summary>
    <XmlRoot("wsFidelidad", Namespace:="http://Galnodor.com.mx/Fidelidad"), XmlType(Namespace:="http://Galnodor.com.mx/Fidelidad")>
    Public Class DatosFidelidad
        ''' <summary>Logins (DOMINIO\usuario) and their ids; a known user sees every zone.</summary>
        Public Usuarios As New List(Of UsuarioFidelidad)
        Public Empresas As New List(Of clsEmpresa)
        Public Almacenes As New List(Of clsAlmacen)
        ''' <summary>Gift products; Imagen is a base64 picture.</summary>
        Public Productos As New List(Of clsProducto)
        ''' <summary>The ways each product may be paid: points, points + pesos, pesos.</summary>
        Public TiposCanje As New List(Of TipoCanjeProducto)
        Public Estados As New List(Of clsEstado)
        Public Ciudades As New List(Of clsCiudad)
        ''' <summary>Customers by card (Tarjeta); Saldo is the points earned before any redemption here.</summary>
        Public Clientes As New List(Of clsCliente)
        ''' <summary>Redemptions: Cliente is the card, Puntos and Pesos are per unit.</summary>
        Public Canjes As New List(Of clsCanje)
        Public BitacoraCanjes As New List(Of BitacoraCanje)
        ''' <summary>The central warehouses (where purchases come in and transfers leave from).</summary>
        Public Centrales As New List(Of Integer)
        ''' <summary>Stock and re-order minimum per warehouse and product (a missing row is 0 and 0).</summary>
        Public Existencias As New List(Of ExistenciaProducto)
        Public Proveedores As New List(Of clsProveedor)
        ''' <summary>Purchases: header, product lines (stock in) and the invoice's lines.</summary>
        Public Compras As New List(Of CompraFidelidad)
        Public ComprasDetalle As New List(Of CompraDetalle)
        Public ComprasDetalleXML As New List(Of CompraDetalleXML)
        ''' <summary>Transfer lines (one per product; intTransferencia groups them).</summary>
        Public Traspasos As New List(Of clsTrapasos)
        Public EstatusTraspasos As New List(Of clsEstatusTraspasos)
        ''' <summary>The notices the service would mail (none is sent).</summary>
        Public Correos As New List(Of CorreoFidelidad)
        ''' <summary>Promotion types (their Descripcion is what a promotion records) and promotion lines.</summary>
        Public ContactosPromocion As New List(Of clsEstatusTraspasos)
        Public Promociones As New List(Of clsPromociones)
        ''' <summary>Stock count lines: the count and its difference with the stock before.</summary>
        Public Ajustes As New List(Of AjusteFidelidad)
    End Class

    <XmlType(Namespace:="http://Galnodor.com.mx/Fidelidad")> Public Class ExistenciaProducto
        Public Almacen As Integer
        Public Producto As Integer
        Public Existencia As Integer
        Public Minimo As Integer
    End Class

    <XmlType(Namespace:="http://Galnodor.com.mx/Fidelidad")> Public Class CompraFidelidad
        Public Compra As Integer
        Public Zona As Integer
        Public Almacen As Integer
        Public Proveedor As Integer
        Public NombreProveedor As String
        Public Comprobante As String
        Public FechaCompra As Date
        Public FechaComprobante As Date
        Public Usuario As Integer
        Public Comentario As String
        Public UUID As String
        Public XML As String
    End Class

    <XmlType(Namespace:="http://Galnodor.com.mx/Fidelidad")> Public Class CompraDetalle
        Public Compra As Integer
        Public Producto As Integer
        Public Precio As Double
        Public Cantidad As Double
        Public Almacen As Integer
    End Class

    <XmlType(Namespace:="http://Galnodor.com.mx/Fidelidad")> Public Class CompraDetalleXML
        Public Compra As Integer
        Public Producto As String
        Public Precio As Integer
        Public Cantidad As Integer
        Public Subtotal As Double
        Public IVA As Double
        Public Total As Double
    End Class

    <XmlType(Namespace:="http://Galnodor.com.mx/Fidelidad")> Public Class CorreoFidelidad
        Public Transferencia As Integer
        Public Usuario As String
        Public Maquina As String
        Public Fecha As String
        Public Comentario As String
        Public Tipo As String
    End Class

    <XmlType(Namespace:="http://Galnodor.com.mx/Fidelidad")> Public Class AjusteFidelidad
        Public IDAjuste As Integer
        Public Almacen As Integer
        Public Producto As Integer
        Public Cantidad As Integer
        Public Ajuste As Integer
        Public Usuario As Integer
        Public Fecha As Date
    End Class

    <XmlType(Namespace:="http://Galnodor.com.mx/Fidelidad")> Public Class UsuarioFidelidad
        Public ID As Integer
        Public Login As String
    End Class

    <XmlType(Namespace:="http://Galnodor.com.mx/Fidelidad")> Public Class TipoCanjeProducto
        Public Producto As Integer
        Public TipoCanje As Integer
        Public Puntos As Integer
        Public Pesos As Decimal
    End Class

    <XmlType(Namespace:="http://Galnodor.com.mx/Fidelidad")> Public Class BitacoraCanje
        Public FolioCanje As Integer
        Public Usuario As String
        Public Puerto As Boolean
        Public Fecha As Date
    End Class

    Public Class ServicioFidelidad
        Implements IwsFidelidad

        Private ReadOnly D As DatosFidelidad
        Private ReadOnly Candado As New Object

        Public Sub New()
            D = Program.CargaDatos(Of DatosFidelidad)("wsFidelidad.xml")
        End Sub

        Public Function EstaActivo() As Boolean Implements IwsFidelidad.EstaActivo
            Return True
        End Function

        ''' <summary>The id of the login, 0 for an unknown one.</summary>
        Public Function ObtenerUsuario(Usuario As String) As Integer Implements IwsFidelidad.ObtenerUsuario
            Dim u = D.Usuarios.FirstOrDefault(Function(x) String.Equals(x.Login, Usuario, StringComparison.OrdinalIgnoreCase))
            Return If(u Is Nothing, 0, u.ID)
        End Function

        Private Function UsuarioValido(ID As Integer) As Boolean
            Return D.Usuarios.Any(Function(x) x.ID = ID)
        End Function

        Public Function ObtenerEmpresas(IDUsuario As Integer) As clsEmpresa() Implements IwsFidelidad.ObtenerEmpresas
            If Not UsuarioValido(IDUsuario) Then Return New clsEmpresa() {}
            Return D.Empresas.ToArray()
        End Function

        Private Function NombreZona(Zona As Integer) As String
            Dim e = D.Empresas.FirstOrDefault(Function(x) x.Empresa = Zona)
            Return If(e Is Nothing, "", e.NombreCorto)
        End Function

        ''' <summary>The warehouses of the zone (inactive ones too: the caller leaves them out).</summary>
        Public Function ObtenerAlmacenes(Zona As Integer, Usuario As Integer) As clsAlmacen() Implements IwsFidelidad.ObtenerAlmacenes
            If Not UsuarioValido(Usuario) Then Return New clsAlmacen() {}
            Return D.Almacenes.Where(Function(x) x.Zona = Zona).Select(Function(x) ConZona(x)).ToArray()
        End Function

        Private Function ConZona(a As clsAlmacen) As clsAlmacen
            a.NombreZona = NombreZona(a.Zona)
            a.EsActivo = If(a.Activo, "SI", "NO")
            Return a
        End Function

        ''' <summary>The products of the zone, and those of zone 0 (every zone).</summary>
        Public Function ObtenerProductos(Zona As Integer) As clsProducto() Implements IwsFidelidad.ObtenerProductos
            Return D.Productos.Where(Function(x) x.Zona = Zona OrElse x.Zona = 0).ToArray()
        End Function

        Public Function ObtenerTiposCanje(Producto As Integer) As clsTiposCanje() Implements IwsFidelidad.ObtenerTiposCanje
            Return D.TiposCanje.Where(Function(x) x.Producto = Producto).
                Select(Function(x) New clsTiposCanje With {.TipoCanje = x.TipoCanje, .Puntos = x.Puntos, .Pesos = x.Pesos}).ToArray()
        End Function

        Public Function ListaEstados() As clsEstado() Implements IwsFidelidad.ListaEstados
            Return D.Estados.ToArray()
        End Function

        Public Function ListaCiudades(Estado As Integer) As clsCiudad() Implements IwsFidelidad.ListaCiudades
            Return D.Ciudades.Where(Function(x) x.Estado = Estado).ToArray()
        End Function

        ''' <summary>The city with its state (an empty city when unknown).</summary>
        Public Function DatosCiudad(Ciudad As Integer) As clsCiudad Implements IwsFidelidad.DatosCiudad
            Return If(D.Ciudades.FirstOrDefault(Function(x) x.ID = Ciudad), New clsCiudad())
        End Function

        ''' <summary>The customer as answered: zone name and the balance after his redemptions.</summary>
        Private Function Respuesta(c As clsCliente) As clsCliente
            Return New clsCliente With {
                .Tarjeta = c.Tarjeta, .Nombre = c.Nombre, .RFC = c.RFC, .Calle = c.Calle, .Colonia = c.Colonia,
                .Ciudad = c.Ciudad, .CodigoPostal = c.CodigoPostal, .Telefono1 = c.Telefono1, .Telefono2 = c.Telefono2,
                .Correo = c.Correo, .FechaAlta = c.FechaAlta, .FechaModificacion = c.FechaModificacion, .Zona = c.Zona,
                .Activa = c.Activa, .Campaña = c.Campaña, .TipoCliente = c.TipoCliente, .EnviaCorreo = c.EnviaCorreo,
                .strZona = NombreZona(c.Zona), .Saldo = Saldo(c)}
        End Function

        Private Function Saldo(c As clsCliente) As Decimal
            Return c.Saldo - D.Canjes.Where(Function(x) x.Cliente = c.Tarjeta AndAlso x.Status).Sum(Function(x) CDec(x.Puntos) * x.Cantidad)
        End Function

        ''' <summary>The customer of the card, in the zone (0 = any); a fault when there is none.</summary>
        Public Function ObtenerCliente(Clave As Integer, Zona As Integer) As clsCliente Implements IwsFidelidad.ObtenerCliente
            SyncLock Candado
                Dim c = D.Clientes.FirstOrDefault(Function(x) x.Tarjeta = Clave AndAlso (Zona = 0 OrElse x.Zona = Zona))
                If c Is Nothing Then Throw New FaultException("No existe el cliente " & Clave)
                Return Respuesta(c)
            End SyncLock
        End Function

        Public Function ObtenerClienteXNombre(Nombre As String) As clsCliente() Implements IwsFidelidad.ObtenerClienteXNombre
            SyncLock Candado
                Return D.Clientes.Where(Function(x) Contiene(x.Nombre, Nombre)).Select(Function(x) Respuesta(x)).ToArray()
            End SyncLock
        End Function

        Private Shared Function Contiene(Texto As String, Parte As String) As Boolean
            Return If(Texto, "").IndexOf(If(Parte, ""), StringComparison.OrdinalIgnoreCase) >= 0
        End Function

        ''' <summary>0, "" and 1900-01-01 mean no filter; the dates bound the customer's FechaAlta.</summary>
        Public Function ListaClientes(Zona As Integer, Tarjeta As Integer, Nombre As String, De As Date, A As Date) As clsCliente() Implements IwsFidelidad.ListaClientes
            SyncLock Candado
                Return D.Clientes.Where(Function(x) (Zona = 0 OrElse x.Zona = Zona) AndAlso (Tarjeta = 0 OrElse x.Tarjeta = Tarjeta) AndAlso
                                            Contiene(x.Nombre, Nombre) AndAlso
                                            (De.Year <= 1900 OrElse x.FechaAlta.Date >= De.Date) AndAlso (A.Year <= 1900 OrElse x.FechaAlta.Date <= A.Date)).
                    Select(Function(x) Respuesta(x)).ToArray()
            End SyncLock
        End Function

        ''' <summary>Saves the customer's data (not his card, zone or balance).</summary>
        Public Function EditaCliente(Cliente As clsCliente) As clsRespuesta Implements IwsFidelidad.EditaCliente
            SyncLock Candado
                Dim c = D.Clientes.FirstOrDefault(Function(x) x.Tarjeta = Cliente.Tarjeta)
                If c Is Nothing Then Return New clsRespuesta With {.Valor = False, .Mensaje = "No existe el cliente " & Cliente.Tarjeta}
                c.Nombre = Cliente.Nombre : c.RFC = Cliente.RFC : c.Calle = Cliente.Calle : c.Colonia = Cliente.Colonia
                c.Ciudad = Cliente.Ciudad : c.CodigoPostal = Cliente.CodigoPostal : c.Telefono1 = Cliente.Telefono1
                c.Telefono2 = Cliente.Telefono2 : c.Correo = Cliente.Correo : c.Activa = Cliente.Activa
                c.EnviaCorreo = Cliente.EnviaCorreo : c.FechaModificacion = Date.Now
                Return New clsRespuesta With {.Valor = True, .Mensaje = "Cliente " & c.Tarjeta & " guardado"}
            End SyncLock
        End Function

        ''' <summary>0 and "" mean no filter; the dates bound the day of the redemption.</summary>
        Public Function ObtenerCanjes(Zona As Integer, Almacen As Integer, Tarjeta As Integer, Nombre As String, FechaI As Date, FechaF As Date) As clsCanje() Implements IwsFidelidad.ObtenerCanjes
            SyncLock Candado
                Dim r As New List(Of clsCanje)
                For Each k In D.Canjes
                    Dim c = D.Clientes.FirstOrDefault(Function(x) x.Tarjeta = k.Cliente)
                    Dim a = D.Almacenes.FirstOrDefault(Function(x) x.Almacen = k.Almacen)
                    Dim z = If(a Is Nothing, 0, a.Zona)
                    If (Zona = 0 OrElse z = Zona) AndAlso (Almacen = 0 OrElse k.Almacen = Almacen) AndAlso (Tarjeta = 0 OrElse k.Cliente = Tarjeta) AndAlso
                       Contiene(If(c Is Nothing, "", c.Nombre), Nombre) AndAlso k.Fecha.Date >= FechaI.Date AndAlso k.Fecha.Date <= FechaF.Date Then
                        k.Tarjeta = k.Cliente : k.Zona = z
                        If c IsNot Nothing Then k.Nombre = c.Nombre : k.RFC = c.RFC : k.Calle = c.Calle : k.Colonia = c.Colonia
                        r.Add(k)
                    End If
                Next
                Return r.ToArray()
            End SyncLock
        End Function

        ''' <summary>Records the redemption (points and pesos per unit) and returns its new folio.</summary>
        Public Function InsertaCanje2(Cliente As Integer, Almacen As Integer, Producto As Integer, Cantidad As Integer, Puntos As Integer, Pesos As Integer, usuario As Integer, strComentarios As String) As Integer Implements IwsFidelidad.InsertaCanje2
            SyncLock Candado
                If Not D.Clientes.Any(Function(x) x.Tarjeta = Cliente) Then Throw New FaultException("No existe el cliente " & Cliente)
                Dim Folio = If(D.Canjes.Count = 0, 1, D.Canjes.Max(Function(x) x.Canje) + 1)
                D.Canjes.Add(New clsCanje With {.Canje = Folio, .Fecha = Date.Now, .Cliente = Cliente, .Almacen = Almacen, .Producto = Producto,
                                                .Cantidad = Cantidad, .Puntos = Puntos, .Pesos = Pesos, .Usuario = usuario, .Status = True})
                Return Folio
            End SyncLock
        End Function

        Public Sub Bitacora(FolioCanje As Integer, Usuario As String, Puerto As Boolean) Implements IwsFidelidad.Bitacora
            SyncLock Candado
                D.BitacoraCanjes.Add(New BitacoraCanje With {.FolioCanje = FolioCanje, .Usuario = Usuario, .Puerto = Puerto, .Fecha = Date.Now})
            End SyncLock
        End Sub

        ''' <summary>The voucher: the redemption (totals and per unit), its customer, city, product and the balance now.</summary>
        Public Function ReporteCanje(NoCanje As Integer) As clsReporte Implements IwsFidelidad.ReporteCanje
            SyncLock Candado
                Dim k = D.Canjes.FirstOrDefault(Function(x) x.Canje = NoCanje)
                If k Is Nothing Then Throw New FaultException("No existe el canje " & NoCanje)
                Dim c = D.Clientes.First(Function(x) x.Tarjeta = k.Cliente)
                Dim ciudad = DatosCiudad(c.Ciudad)
                Dim estado = D.Estados.FirstOrDefault(Function(x) x.ID = ciudad.Estado)
                Dim p = D.Productos.FirstOrDefault(Function(x) x.Producto = k.Producto)
                Return New clsReporte With {
                    .intCanje = k.Canje, .datFecha = k.Fecha, .intCliente = k.Cliente, .intAlmacen = k.Almacen, .intProducto = k.Producto,
                    .Cantidad = k.Cantidad, .Puntos = k.Puntos * k.Cantidad, .Pesos = CInt(k.Pesos * k.Cantidad), .PuntosU = k.Puntos, .PesosU = CInt(k.Pesos),
                    .intUsuario = k.Usuario, .bitStatus = k.Status, .intTarjeta = c.Tarjeta, .strNombre = c.Nombre, .strRFC = c.RFC,
                    .strCalle = c.Calle, .strColonia = c.Colonia, .intCiudad = c.Ciudad, .CP = c.CodigoPostal, .Telefono1 = c.Telefono1,
                    .Telefono2 = c.Telefono2, .strCorreo = c.Correo, .datAlta = c.FechaAlta, .datModificacion = c.FechaModificacion,
                    .intZona = c.Zona, .bitActiva = c.Activa, .intCampaña = c.Campaña, .intTipoCliente = c.TipoCliente,
                    .bitEnviaCorreo = c.EnviaCorreo, .Ciudad = ciudad.Nombre, .Estado = If(estado Is Nothing, "", estado.Nombre),
                    .strProducto = If(p Is Nothing, "", p.Nombre), .Saldo = Saldo(c)}
            End SyncLock
        End Function

        ' ---- Stock side ----

        Private Function NombreAlmacen(Almacen As Integer) As String
            Dim a = D.Almacenes.FirstOrDefault(Function(x) x.Almacen = Almacen)
            Return If(a Is Nothing, "", a.Nombre)
        End Function

        Private Function NombreProducto(Producto As Integer) As String
            Dim p = D.Productos.FirstOrDefault(Function(x) x.Producto = Producto)
            Return If(p Is Nothing, "", p.Nombre)
        End Function

        Private Function LoginUsuario(ID As Integer) As String
            Dim u = D.Usuarios.FirstOrDefault(Function(x) x.ID = ID)
            Return If(u Is Nothing, CStr(ID), u.Login)
        End Function

        ''' <summary>The stock row of the product in the warehouse (added, at 0, when there is none).</summary>
        Private Function Existencia(Almacen As Integer, Producto As Integer) As ExistenciaProducto
            Dim e = D.Existencias.FirstOrDefault(Function(x) x.Almacen = Almacen AndAlso x.Producto = Producto)
            If e Is Nothing Then
                e = New ExistenciaProducto With {.Almacen = Almacen, .Producto = Producto}
                D.Existencias.Add(e)
            End If
            Return e
        End Function

        Public Function ObtenerAlmacenesCentrales(Zona As Integer, Usuario As Integer) As clsAlmacen() Implements IwsFidelidad.ObtenerAlmacenesCentrales
            Return ObtenerAlmacenes(Zona, Usuario).Where(Function(x) D.Centrales.Contains(x.Almacen)).ToArray()
        End Function

        ''' <summary>The suppliers of the zone (0 = any) whose name holds strNombre and, when given, with that RFC.</summary>
        Public Function ListaProveedor(intZona As Integer, strNombre As String, strRFc As String) As clsProveedor() Implements IwsFidelidad.ListaProveedor
            SyncLock Candado
                Return D.Proveedores.Where(Function(x) (intZona = 0 OrElse x.intZona = intZona) AndAlso Contiene(x.strProveedor, strNombre) AndAlso
                                               (String.IsNullOrEmpty(strRFc) OrElse String.Equals(x.strRFC, strRFc, StringComparison.OrdinalIgnoreCase))).ToArray()
            End SyncLock
        End Function

        ''' <summary>Adds the supplier (intProveedor 0) or updates it; returns its number.</summary>
        Public Function InsertaProveedor(intProveedor As Integer, intZona As Integer, strProveedor As String, strRFC As String, strDireccion As String, strNoInterior As String, strNoExterior As String, strColonia As String, strMunicipio As String, strEstado As String, strTelefono As String, strTelefono2 As String, intActivo As Integer, strUsuario As String, strmaquina As String) As String Implements IwsFidelidad.InsertaProveedor
            SyncLock Candado
                Dim p = D.Proveedores.FirstOrDefault(Function(x) intProveedor <> 0 AndAlso x.intProveedor = intProveedor)
                If p Is Nothing Then
                    p = New clsProveedor With {.intProveedor = If(D.Proveedores.Count = 0, 1, D.Proveedores.Max(Function(x) x.intProveedor) + 1)}
                    D.Proveedores.Add(p)
                End If
                p.intZona = intZona : p.strProveedor = strProveedor : p.strRFC = strRFC : p.strDireccion = strDireccion
                p.strNoInterior = strNoInterior : p.strNoExterior = strNoExterior : p.strColonia = strColonia
                p.strMunicipio = strMunicipio : p.strEstado = strEstado : p.strTelefono = strTelefono
                p.strTelefono2 = strTelefono2 : p.intActivo = intActivo
                Return CStr(p.intProveedor)
            End SyncLock
        End Function

        ''' <summary>"0" when no purchase carries the invoice's UUID yet, else the reason.</summary>
        Public Function VerificarUUID(UUID As String) As String Implements IwsFidelidad.VerificarUUID
            SyncLock Candado
                Dim c = D.Compras.FirstOrDefault(Function(x) Not String.IsNullOrEmpty(UUID) AndAlso String.Equals(x.UUID, UUID, StringComparison.OrdinalIgnoreCase))
                Return If(c Is Nothing, "0", "La factura con UUID " & UUID & " ya esta registrada en la compra " & c.Compra)
            End SyncLock
        End Function

        ''' <summary>Records the purchase header; returns its new number.</summary>
        Public Function InsertaCompra(Zona As Integer, strproveedor As String, strcomprobante As String, datfecha As Date, intusuario As Integer, intalmacen As Integer, strComentario As String, XML As String, UUID As String, intProveedor As Integer) As String Implements IwsFidelidad.InsertaCompra
            SyncLock Candado
                Dim n = If(D.Compras.Count = 0, 1, D.Compras.Max(Function(x) x.Compra) + 1)
                D.Compras.Add(New CompraFidelidad With {.Compra = n, .Zona = Zona, .Almacen = intalmacen, .Proveedor = intProveedor, .NombreProveedor = strproveedor,
                    .Comprobante = strcomprobante, .FechaCompra = Date.Now, .FechaComprobante = datfecha, .Usuario = intusuario, .Comentario = strComentario,
                    .UUID = UUID, .XML = XML})
                Return CStr(n)
            End SyncLock
        End Function

        ''' <summary>A product line of the purchase: its quantity goes into the warehouse's stock.</summary>
        Public Function InsertaCompraDetalle(Zona As Integer, intCompras As Integer, intProducto As Integer, intPrecio As Double, intCantidad As Double, intAlmacen As Integer, strReferencia As String, intusuario As Integer) As String Implements IwsFidelidad.InsertaCompraDetalle
            SyncLock Candado
                D.ComprasDetalle.Add(New CompraDetalle With {.Compra = intCompras, .Producto = intProducto, .Precio = intPrecio, .Cantidad = intCantidad, .Almacen = intAlmacen})
                Existencia(intAlmacen, intProducto).Existencia += CInt(intCantidad)
                Return "1"
            End SyncLock
        End Function

        Public Function InsertaCompraDetalleXML(Zona As Integer, intCompras As Integer, strProducto As String, intPrecio As Integer, intCantidad As Integer, intAlmacen As Integer, strReferencia As String, intusuario As Integer, dblSubtotal As Double, dblIVA As Double, dblTotal As Double) As String Implements IwsFidelidad.InsertaCompraDetalleXML
            SyncLock Candado
                D.ComprasDetalleXML.Add(New CompraDetalleXML With {.Compra = intCompras, .Producto = strProducto, .Precio = intPrecio, .Cantidad = intCantidad,
                                                                   .Subtotal = dblSubtotal, .IVA = dblIVA, .Total = dblTotal})
                Return "1"
            End SyncLock
        End Function

        ''' <summary>Purchases recorded in the days given, of the zone and warehouse (0 = any) and supplier (0 = any).</summary>
        Public Function ObtenerCompras(Zona As Integer, Almacen As Integer, FechaI As Date, FechaF As Date, intProveedor As Integer) As clsCompras() Implements IwsFidelidad.ObtenerCompras
            SyncLock Candado
                Return D.Compras.Where(Function(x) (Zona = 0 OrElse x.Zona = Zona) AndAlso (Almacen = 0 OrElse x.Almacen = Almacen) AndAlso
                                           (intProveedor = 0 OrElse x.Proveedor = intProveedor) AndAlso x.FechaCompra.Date >= FechaI.Date AndAlso x.FechaCompra.Date <= FechaF.Date).
                    Select(Function(x) New clsCompras With {.Compra = x.Compra, .FechaCompra = x.FechaCompra, .Proveedor = x.NombreProveedor, .strProveedor = x.NombreProveedor,
                        .Comprobante = x.Comprobante, .FechaComprobante = x.FechaComprobante, .intUsuario = x.Usuario, .intAlmacen = x.Almacen, .Almacen = NombreAlmacen(x.Almacen),
                        .suma_articulos = CInt(D.ComprasDetalle.Where(Function(l) l.Compra = x.Compra).Sum(Function(l) l.Cantidad))}).ToArray()
            End SyncLock
        End Function

        ''' <summary>The purchase for its report: one row per line, the i-th product line beside the i-th invoice line.</summary>
        Public Function ReporteCompra(NoCompra As Integer) As clsCompra() Implements IwsFidelidad.ReporteCompra
            SyncLock Candado
                Dim c = D.Compras.FirstOrDefault(Function(x) x.Compra = NoCompra)
                If c Is Nothing Then Return New clsCompra() {}
                Dim lineas = D.ComprasDetalle.Where(Function(x) x.Compra = NoCompra).ToList()
                Dim xml = D.ComprasDetalleXML.Where(Function(x) x.Compra = NoCompra).ToList()
                Dim r As New List(Of clsCompra)
                For i = 0 To Math.Max(lineas.Count, xml.Count) - 1
                    Dim f As New clsCompra With {.intCompra = c.Compra, .datfecha = c.FechaCompra, .strProveedor = c.NombreProveedor, .strComprobante = c.Comprobante,
                        .datFechaComprobante = c.FechaComprobante, .intUsuario = c.Usuario, .strUsuario = LoginUsuario(c.Usuario), .intAlmacen = c.Almacen,
                        .strAlmacen = NombreAlmacen(c.Almacen), .intZona = c.Zona, .strZona = NombreZona(c.Zona), .strComentario = c.Comentario}
                    If i < lineas.Count Then
                        Dim l = lineas(i)
                        f.intProducto = l.Producto : f.strProducto = NombreProducto(l.Producto) : f.intPrecio = CDec(l.Precio)
                        f.intCantidad = CDec(l.Cantidad) : f.intTotal = CDec(l.Precio * l.Cantidad)
                    End If
                    If i < xml.Count Then
                        Dim x = xml(i)
                        f.ProductoXML = x.Producto : f.CantidadXML = x.Cantidad : f.PrecioXMl = x.Precio : f.intTotalXML = x.Precio * x.Cantidad
                        f.SubtotalXML = x.Subtotal : f.IVAXML = x.IVA : f.TotalXML = x.Total
                    End If
                    r.Add(f)
                Next
                Return r.ToArray()
            End SyncLock
        End Function

        ''' <summary>"0" when the warehouse holds at least the quantity of the product, else the reason.</summary>
        Public Function VerificarExistencia_Transferencia(intAlmacen As Integer, intproducto As Integer, intCantidad As Integer) As String Implements IwsFidelidad.VerificarExistencia_Transferencia
            SyncLock Candado
                Dim hay = Existencia(intAlmacen, intproducto).Existencia
                If hay >= intCantidad Then Return "0"
                Return "No hay existencia suficiente de " & NombreProducto(intproducto) & " en " & NombreAlmacen(intAlmacen) & " (existencia: " & hay & ")"
            End SyncLock
        End Function

        Public Function UltimoTraspaso() As Integer Implements IwsFidelidad.UltimoTraspaso
            SyncLock Candado
                Return If(D.Traspasos.Count = 0, 1, D.Traspasos.Max(Function(x) x.intTransferencia) + 1)
            End SyncLock
        End Function

        ''' <summary>A line of the transfer: the quantity leaves the origin and enters the destination.</summary>
        Public Function spInsertaTransferencia(intAlmacenDe As Integer, intAlmacenA As Integer, intProducto As Integer, Cantidad As Integer, usuario As Integer, datfecha As Date, strUsuario As String, strMaquina As String, Comentarios As String, intTransferencia As Integer) As String Implements IwsFidelidad.spInsertaTransferencia
            SyncLock Candado
                D.Traspasos.Add(New clsTrapasos With {.intTransferencia = intTransferencia, .datfecha = datfecha, .intProducto = intProducto,
                    .strProducto = NombreProducto(intProducto), .intAlmacenDe = intAlmacenDe, .strAlmacenDe = NombreAlmacen(intAlmacenDe),
                    .intAlmacenA = intAlmacenA, .strAlmacenA = NombreAlmacen(intAlmacenA), .intCantidad = Cantidad, .intActivo = 1, .Estatus = "POR ENTREGAR",
                    .datFechaAlta = Date.Now.ToString("yyyy-MM-dd HH:mm:ss"), .strUsuarioAlta = strUsuario, .strcomentarios = Comentarios})
                Existencia(intAlmacenDe, intProducto).Existencia -= Cantidad
                Existencia(intAlmacenA, intProducto).Existencia += Cantidad
                Return "1"
            End SyncLock
        End Function

        Public Function EnviarCorreo(intTransferencia As Integer, strUsuario As String, strMaquina As String, datfechaRecibido As String, strComentarioFinal As String, strTipoMensaje As String) As String Implements IwsFidelidad.EnviarCorreo
            SyncLock Candado
                D.Correos.Add(New CorreoFidelidad With {.Transferencia = intTransferencia, .Usuario = strUsuario, .Maquina = strMaquina, .Fecha = datfechaRecibido,
                                                       .Comentario = strComentarioFinal, .Tipo = strTipoMensaje})
                Return "1"
            End SyncLock
        End Function

        Public Function ObtenerTiposEstatusTraspasos() As clsEstatusTraspasos() Implements IwsFidelidad.ObtenerTiposEstatusTraspasos
            Return D.EstatusTraspasos.ToArray()
        End Function

        ''' <summary>One row per transfer in the days given, between the warehouses (0 = any), of the status
        ''' (0 to deliver, 1 delivered, 9 all), with the total of its products.</summary>
        Public Function ObtenerTraspasos(AlmacenDe As Integer, AlmacenA As Integer, FechaI As Date, FechaF As Date, Estatus As Integer) As clsTrapasos() Implements IwsFidelidad.ObtenerTraspasos
            SyncLock Candado
                Return D.Traspasos.Where(Function(x) (AlmacenDe = 0 OrElse x.intAlmacenDe = AlmacenDe) AndAlso (AlmacenA = 0 OrElse x.intAlmacenA = AlmacenA) AndAlso
                                             (Estatus = 9 OrElse x.intEntregada = Estatus) AndAlso x.datfecha.Date >= FechaI.Date AndAlso x.datfecha.Date <= FechaF.Date).
                    GroupBy(Function(x) x.intTransferencia).Select(Function(g) ConTotal(g.First(), g.Sum(Function(x) x.intCantidad))).ToArray()
            End SyncLock
        End Function

        Private Shared Function ConTotal(t As clsTrapasos, Total As Integer) As clsTrapasos
            t.TotalProductos = Total
            Return t
        End Function

        ''' <summary>Marks every line of the transfer as received.</summary>
        Public Function Revision_Traspaso(intTransferencia As Integer, intUsuario As Integer, strUsuario As String, strMaquina As String, datFecha As Date, intEntregaCompleta As Integer, strComentario As String) As Integer Implements IwsFidelidad.Revision_Traspaso
            SyncLock Candado
                Dim lineas = D.Traspasos.Where(Function(x) x.intTransferencia = intTransferencia).ToList()
                For Each l In lineas
                    l.intEntregada = 1 : l.Estatus = "ENTREGADA" : l.strUsuarioRecibio = strUsuario
                    l.intUsuarioRecibido = intUsuario : l.FechaEntregada = datFecha
                Next
                Return lineas.Count
            End SyncLock
        End Function

        Public Function ReporteTraspaso(NoTraspaso As Integer) As clsTrapasos() Implements IwsFidelidad.ReporteTraspaso
            SyncLock Candado
                Dim lineas = D.Traspasos.Where(Function(x) x.intTransferencia = NoTraspaso).ToList()
                Dim total = lineas.Sum(Function(x) x.intCantidad)
                Return lineas.Select(Function(x) ConTotal(x, total)).ToArray()
            End SyncLock
        End Function

        Public Function ObtenerContactoPromocion() As clsEstatusTraspasos() Implements IwsFidelidad.ObtenerContactoPromocion
            Return D.ContactosPromocion.ToArray()
        End Function

        Public Function UltimaPromocion() As Integer Implements IwsFidelidad.UltimaPromocion
            SyncLock Candado
                Return If(D.Promociones.Count = 0, 1, D.Promociones.Max(Function(x) x.intPromocion) + 1)
            End SyncLock
        End Function

        ''' <summary>A line of the promotion: the quantity leaves the warehouse's stock.</summary>
        Public Function InsertaPromocion(intAlmacen As Integer, Producto As Integer, Cantidad As Integer, intUsuario As Integer, Comentarios As String, datFecha As Date, strContacto As String, Promocion As Integer, strUsuario As String, intMerma As Integer) As Integer Implements IwsFidelidad.InsertaPromocion
            SyncLock Candado
                D.Promociones.Add(New clsPromociones With {.intPromocion = Promocion, .datfecha = datFecha, .intAlmacen = intAlmacen, .strAlmacen = NombreAlmacen(intAlmacen),
                    .intProducto = Producto, .strProducto = NombreProducto(Producto), .intCantidad = Cantidad, .intUsuario = intUsuario, .strUsuario = strUsuario,
                    .strComentarios = Comentarios, .datFechaAlta = Date.Now.ToString("yyyy-MM-dd HH:mm:ss"), .strTipoPromocion = strContacto,
                    .Merma = If(intMerma = 1, "SI", "NO")})
                Existencia(intAlmacen, Producto).Existencia -= Cantidad
                Return Promocion
            End SyncLock
        End Function

        ''' <summary>One row per promotion of the warehouse (0 = any) in the days given, of the type ("" = any),
        ''' with merma or without (intmerma 1 / 0), with the total of its products.</summary>
        Public Function ObtenerPromociones(intAlmacen As Integer, FechaI As Date, FechaF As Date, Tipo As String, intmerma As Integer) As clsPromociones() Implements IwsFidelidad.ObtenerPromociones
            SyncLock Candado
                Dim merma = If(intmerma = 1, "SI", "NO")
                Return D.Promociones.Where(Function(x) (intAlmacen = 0 OrElse x.intAlmacen = intAlmacen) AndAlso x.datfecha.Date >= FechaI.Date AndAlso x.datfecha.Date <= FechaF.Date AndAlso
                                               (String.IsNullOrEmpty(Tipo) OrElse x.strTipoPromocion = Tipo) AndAlso x.Merma = merma).
                    GroupBy(Function(x) x.intPromocion).
                    Select(Function(g) New clsPromociones With {.intPromocion = g.Key, .datfecha = g.First().datfecha, .intAlmacen = g.First().intAlmacen,
                        .strAlmacen = g.First().strAlmacen, .intCantidad = g.Sum(Function(x) x.intCantidad), .intUsuario = g.First().intUsuario,
                        .strUsuario = g.First().strUsuario, .strComentarios = g.First().strComentarios, .datFechaAlta = g.First().datFechaAlta,
                        .strTipoPromocion = g.First().strTipoPromocion, .Merma = g.First().Merma}).ToArray()
            End SyncLock
        End Function

        Public Function ReportePromocion(Promocion As Integer) As clsPromociones() Implements IwsFidelidad.ReportePromocion
            SyncLock Candado
                Return D.Promociones.Where(Function(x) x.intPromocion = Promocion).ToArray()
            End SyncLock
        End Function

        ''' <summary>Stock and minimum of each active product of the zone in the warehouse (0 = every active
        ''' warehouse of the zone).</summary>
        Public Function ObtenerExistenciasMinimas(intzona As Integer, intalmacen As Integer, Accion As String, intProducto As Integer, minimo As Integer) As clsExistenciasMinimas() Implements IwsFidelidad.ObtenerExistenciasMinimas
            SyncLock Candado
                Dim r As New List(Of clsExistenciasMinimas)
                For Each a In D.Almacenes.Where(Function(x) x.Zona = intzona AndAlso x.Activo AndAlso (intalmacen = 0 OrElse x.Almacen = intalmacen))
                    For Each p In D.Productos.Where(Function(x) x.Activo AndAlso (x.Zona = 0 OrElse x.Zona = intzona))
                        Dim e = Existencia(a.Almacen, p.Producto)
                        r.Add(New clsExistenciasMinimas With {.intProducto = p.Producto, .Producto = p.Nombre, .intAlmacen = a.Almacen, .accion = Accion,
                                                              .Existencia = e.Existencia, .MinimoExistencia = e.Minimo})
                    Next
                Next
                Return r.ToArray()
            End SyncLock
        End Function

        ''' <summary>Sets the re-order minimum; "1" = saved.</summary>
        Public Function ActualizaExistencia(intAlmacen As Integer, intProducto As Integer, intExistenciaMinima As Integer) As String Implements IwsFidelidad.ActualizaExistencia
            SyncLock Candado
                Existencia(intAlmacen, intProducto).Minimo = intExistenciaMinima
                Return "1"
            End SyncLock
        End Function

        Public Function ultimoajuste() As Integer Implements IwsFidelidad.ultimoajuste
            SyncLock Candado
                Return If(D.Ajustes.Count = 0, 1, D.Ajustes.Max(Function(x) x.IDAjuste) + 1)
            End SyncLock
        End Function

        ''' <summary>A line of the count: the stock becomes the counted quantity; the difference is kept. "1" = saved;
        ''' a count below zero is refused with its reason.</summary>
        Public Function InsertaAjuste(intAlmacen As Integer, Producto As Integer, Cantidad As Integer, intUsuario As Integer, intID As Integer) As String Implements IwsFidelidad.InsertaAjuste
            If Cantidad < 0 Then Return "La existencia no puede ser negativa"
            SyncLock Candado
                Dim e = Existencia(intAlmacen, Producto)
                D.Ajustes.Add(New AjusteFidelidad With {.IDAjuste = intID, .Almacen = intAlmacen, .Producto = Producto, .Cantidad = Cantidad,
                                                       .Ajuste = Cantidad - e.Existencia, .Usuario = intUsuario, .Fecha = Date.Now})
                e.Existencia = Cantidad
                Return "1"
            End SyncLock
        End Function

        ''' <summary>The count lines of the day in the warehouse (0 = any). The machine is not recorded by
        ''' InsertaAjuste, so it does not filter.</summary>
        Public Function ReporteAjuste(Fecha As Date, maquina As String, intalmacen As Integer) As clsAjuste() Implements IwsFidelidad.ReporteAjuste
            SyncLock Candado
                Return D.Ajustes.Where(Function(x) x.Fecha.Date = Fecha.Date AndAlso (intalmacen = 0 OrElse x.Almacen = intalmacen)).
                    Select(Function(x) New clsAjuste With {.IDAjuste = x.IDAjuste, .intProducto = x.Producto, .strProducto = NombreProducto(x.Producto),
                        .cantidad = x.Cantidad, .Ajuste = x.Ajuste, .strUsuario = LoginUsuario(x.Usuario), .datFecha = x.Fecha.ToString("yyyy-MM-dd HH:mm"),
                        .FechaReporte = Fecha.ToString("yyyy-MM-dd"), .intAlmacen = x.Almacen, .Almacen = NombreAlmacen(x.Almacen), .maquina = maquina}).ToArray()
            End SyncLock
        End Function

    End Class

End Namespace
