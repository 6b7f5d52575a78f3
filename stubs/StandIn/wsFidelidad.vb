' Stands in for the loyalty SOAP service wsFidelidad (015 SIO8Fidelidad) at
' /FidelidadServices/wsFidelidad.asmx, namespace http://Galnodor.com.mx/Fidelidad: the web methods of the
' customer side (probe, user, zones, warehouses, gift products and their redemption types, customers with
' their cards and points, states and cities, redemptions and their voucher). Its data (Datos\wsFidelidad.xml)
' is loaded at start and kept in memory: a customer's balance is the points of the file less the points of
' his redemptions (points x quantity), so a redemption recorded with InsertaCanje2 shows in the next balance.
' The data types are the proxy's own (015 wsFidelidad\Reference.2.vb, Reference.3.vb, linked in StandIn.vbproj).
' The stock side (purchases, suppliers, transfers, promotions, counts) goes in this same file: its methods in
' IwsFidelidad and ServicioFidelidad, its tables in DatosFidelidad and the data file.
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
            Using f = IO.File.OpenRead(IO.Path.Combine(Program.CarpetaDatos, "wsFidelidad.xml"))
                D = CType(New XmlSerializer(GetType(DatosFidelidad)).Deserialize(f), DatosFidelidad)
            End Using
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

    End Class

End Namespace
