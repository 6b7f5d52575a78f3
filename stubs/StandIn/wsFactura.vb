' Stands in for the company's invoicing SOAP service ("Facturacion") at
' /FacturacionServices/wsFacturacion.asmx: the web methods of start-up and of the customer screens that
' 012 GARRIDOR (and 005/006) call. Written from those calls; its data (companies and stations, permissions,
' catalogues, cities, customers with addresses, e-mails, barcodes, business names and representatives, the
' minimum version) is loaded from Datos\wsFactura.xml and kept in memory. The data types are the client's
' (wsFactura/Tipos.vb, linked in StandIn.vbproj).
' The credit-invoice methods that 005 DalmeVel calls (ObtieneCliente, ValidaClienteCredito, ObtieneClienteCredito,
' ConsultaFolioFactura, PrecioProducto, PrecioUnitario, ObtieneAddenda, GuardaFactura*, AgregarEnvio, ListaFacturaCreditos,
' ObtieneDatosFacturaImp) are in wsFacturaCredito.vb: Partial parts of this interface and class.
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace wsFactura

    <ServiceContract(Namespace:="http://tempuri.org/")>
    Public Interface IwsFactura
        ' Start-up
        <OperationContract> Function EstaActivo() As Boolean
        <OperationContract> Sub BitacoraVersion(equipo As String, ips As String, version As String)
        <OperationContract> Function ObtieneVersionMinima() As String
        <OperationContract> Function ObtenerPermisosEspeciales(modulo As String, usuario As String) As PermisosEspeciales
        <OperationContract> Function ListaEstaciones() As Estacion()
        <OperationContract> Function ListaEstaciones_Desktop(usuario As String) As Estacion()
        <OperationContract> Function ObtieneEmpresa(noEstacion As Integer) As Empresa
        <OperationContract> Function ObtenerCatalogo(catalogo As Catalogos) As CatalogoGenerico()
        <OperationContract> Function ListaCiudades() As Ciudad()
        <OperationContract> Function ListaTipos() As CatalogoGenerico()
        <OperationContract> Function ObtenerBancos() As CatalogoGenerico()
        <OperationContract> Function ObtenerAviso() As String
        ' Customers
        <OperationContract> Function ObtieneClienteGARRIDOR(valor As String, opcion As Integer, tipo As Integer) As Cliente
        <OperationContract> Function BuscaClientes(valor As String, tipo As Integer) As BusquedaCliente()
        <OperationContract> Function AltaCliente(cliente As Cliente, direccion As Direccion, correo As Correo) As Resultado
        <OperationContract> Sub ModificaCliente(cliente As Cliente)
        <OperationContract> Function ObtieneDirecciones(idCliente As Integer) As Direccion()
        <OperationContract> Sub AltaDireccion(direcciones As Direccion())
        <OperationContract> Sub ModificaDireccion(direcciones As Direccion())
        <OperationContract> Function ObtieneCorreos(idCliente As Integer) As Correo()
        <OperationContract> Sub AltaCorreo(correos As Correo())
        <OperationContract> Sub ModificaCorreos(correos As Correo())
        <OperationContract> Sub EliminaCorreos(idCorreo As Integer)
        <OperationContract> Function ConsultaRazonSocial(rfc As String) As String()
        <OperationContract> Sub GuardarRazonSocial(rfc As String, razones As String())
        <OperationContract> Function ObtenerApoderado(idCliente As Integer) As Apoderado
        <OperationContract> Sub AgregarApoderado(apoderado As Apoderado)
        <OperationContract> Sub QuitaApoderado(idCliente As Integer)
        <OperationContract> Function ObtenerCodigos(idCliente As Integer) As CodigoBarra()
        <OperationContract> Sub AgregarCodigo(codigo As CodigoBarra)
        <OperationContract> Sub QuitarCodigos(idCliente As Integer, codigo As String)
        <OperationContract> Sub RegistrarMovimientos(usuario As String, movimiento As String, xml As String)
        ' Stations per user and station voucher settings (006 SIO8Permisos)
        <OperationContract> Sub QuitarPermisoEstacion(usuario As String)
        <OperationContract> Sub AgregaPermisoEstacion(usuario As String, estaciones As Integer())
        <OperationContract> Function ObtieneConfEst(noEstacion As Integer) As ConfEstaciones
        <OperationContract> Sub GuardaConfEstacion(noEstacion As Integer, conf As ConfEstaciones)
    End Interface

    ''' <summary>The contents of Datos\wsFactura.xml: one list per table.</summary>
    <XmlRoot("wsFactura", Namespace:="http://tempuri.org/"), XmlType(Namespace:="http://tempuri.org/")>
    Public Class DatosFactura
        Public VersionMinima As String
        Public Aviso As String
        Public Estaciones As New List(Of Estacion)
        ''' <summary>Company data of each station (by NoEstacion).</summary>
        Public Empresas As New List(Of Empresa)
        ''' <summary>Stations each user may invoice at.</summary>
        Public EstacionesUsuario As New List(Of EstacionUsuario)
        Public PermisosUsuario As New List(Of PermisoUsuario)
        Public ListaCatalogos As New List(Of ElementoCatalogo)
        Public Ciudades As New List(Of Ciudad)
        ''' <summary>Payment types and banks of the invoice pop-up (012), as Clave/Valor.</summary>
        Public TiposPago As New List(Of CatalogoGenerico)
        Public Bancos As New List(Of CatalogoGenerico)
        Public Clientes As New List(Of Cliente)
        Public Direcciones As New List(Of Direccion)
        Public Correos As New List(Of Correo)
        Public Codigos As New List(Of CodigoBarra)
        Public Apoderados As New List(Of Apoderado)
        Public RazonesSociales As New List(Of RazonSocial)
        Public Bitacora As New List(Of Movimiento)
        ''' <summary>Voucher settings of each station (006).</summary>
        Public ConfiguracionEstaciones As New List(Of ConfEstacion)
        ' Consultas, cancelacion, reimpresion, vales y configuracion (012 GARRIDOR; methods in wsFacturaConsultas.vb)
        ''' <summary>012's invoices: seeded here, and each invoice saved is added (searched, cancelled, re-sent, printed).</summary>
        Public Facturas As New List(Of FacturaEmitida)
        ''' <summary>The vouchers used (ConsumirVales); the vouchers sold are the numbers of the invoices' voucher lines.</summary>
        Public ValesConsumidos As New List(Of Vale)
        Public Anexos As New List(Of ClienteAnexo)
        ''' <summary>The e-mails of ReenviarFactura.</summary>
        Public Reenvios As New List(Of Reenvio)
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class EstacionUsuario
        Public Usuario As String
        Public NoEstacion As Integer
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class PermisoUsuario
        Public Usuario As String
        Public Modulo As String
        Public Descripcion As String
        Public Valor As Boolean
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class ElementoCatalogo
        Public Catalogo As Catalogos
        Public Clave As String
        Public Valor As String
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class RazonSocial
        Public RFC As String
        Public Nombre As String
    End Class

    ''' <summary>The voucher settings of one station.</summary>
    <XmlType(Namespace:="http://tempuri.org/")> Public Class ConfEstacion
        Public NoEstacion As Integer
        Public ValeActual As Integer
        Public MontoMinimo As Decimal
    End Class

    ''' <summary>A line of the audit log (RegistrarMovimientos) or of the version log (BitacoraVersion).</summary>
    <XmlType(Namespace:="http://tempuri.org/")> Public Class Movimiento
        Public Fecha As Date
        Public Usuario As String
        Public Texto As String
        Public Xml As String
    End Class

    ' Consultas, cancelacion, reimpresion, vales y configuracion (012 GARRIDOR)
    ''' <summary>An invoice of 012: Estatus "Emitida", "Cancelada" or "Error Timbre"; Correo, where it was sent.</summary>
    <XmlType(Namespace:="http://tempuri.org/")> Public Class FacturaEmitida
        Public NoFactura As Integer
        Public Fecha As Date
        Public Estatus As String
        Public Correo As String
        Public Encabezado As FacturaEnc
        Public Detalle As FacturaDet()
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class Reenvio
        Public Fecha As Date
        Public RFCEmpresa As String
        Public LetraFolio As String
        Public NoFactura As Integer
        Public Correo As String
    End Class

    Public Class ServicioFactura
        Implements IwsFactura

        Private ReadOnly Datos As DatosFactura
        Private ReadOnly Candado As New Object

        Public Sub New()
            Datos = Program.CargaDatos(Of DatosFactura)("wsFactura.xml")
        End Sub

        Public Function EstaActivo() As Boolean Implements IwsFactura.EstaActivo
            Return True
        End Function

        Public Sub BitacoraVersion(equipo As String, ips As String, version As String) Implements IwsFactura.BitacoraVersion
            SyncLock Candado
                Datos.Bitacora.Add(New Movimiento With {.Fecha = Now, .Usuario = equipo, .Texto = version, .Xml = ips})
            End SyncLock
        End Sub

        Public Function ObtieneVersionMinima() As String Implements IwsFactura.ObtieneVersionMinima
            Return Datos.VersionMinima
        End Function

        Public Function ObtenerPermisosEspeciales(modulo As String, usuario As String) As PermisosEspeciales Implements IwsFactura.ObtenerPermisosEspeciales
            SyncLock Candado
                Return New PermisosEspeciales With {.Permisos = Datos.PermisosUsuario.
                    Where(Function(p) p.Modulo = modulo AndAlso String.Equals(p.Usuario, usuario, StringComparison.OrdinalIgnoreCase)).
                    Select(Function(p) New TipoPermiso With {.Descripcion = p.Descripcion, .Valor = p.Valor}).ToArray()}
            End SyncLock
        End Function

        Public Function ListaEstaciones() As Estacion() Implements IwsFactura.ListaEstaciones
            SyncLock Candado
                Return Datos.Estaciones.ToArray()
            End SyncLock
        End Function

        Public Function ListaEstaciones_Desktop(usuario As String) As Estacion() Implements IwsFactura.ListaEstaciones_Desktop
            SyncLock Candado
                Return Datos.Estaciones.Where(Function(e) Datos.EstacionesUsuario.Any(Function(u) u.NoEstacion = e.NoEstacion AndAlso
                    String.Equals(u.Usuario, usuario, StringComparison.OrdinalIgnoreCase))).ToArray()
            End SyncLock
        End Function

        ''' <summary>A station that is not known gives an Empresa with an empty RFCEmpresa.</summary>
        Public Function ObtieneEmpresa(noEstacion As Integer) As Empresa Implements IwsFactura.ObtieneEmpresa
            SyncLock Candado
                Return If(Datos.Empresas.FirstOrDefault(Function(e) e.NoEstacion = noEstacion), New Empresa With {.RFCEmpresa = ""})
            End SyncLock
        End Function

        Public Function ObtenerCatalogo(catalogo As Catalogos) As CatalogoGenerico() Implements IwsFactura.ObtenerCatalogo
            SyncLock Candado
                Return Datos.ListaCatalogos.Where(Function(c) c.Catalogo = catalogo).
                    Select(Function(c) New CatalogoGenerico With {.Clave = c.Clave, .Valor = c.Valor}).ToArray()
            End SyncLock
        End Function

        Public Function ListaCiudades() As Ciudad() Implements IwsFactura.ListaCiudades
            SyncLock Candado
                Return Datos.Ciudades.ToArray()
            End SyncLock
        End Function

        Public Function ListaTipos() As CatalogoGenerico() Implements IwsFactura.ListaTipos
            SyncLock Candado
                Return Datos.TiposPago.ToArray()
            End SyncLock
        End Function

        Public Function ObtenerBancos() As CatalogoGenerico() Implements IwsFactura.ObtenerBancos
            SyncLock Candado
                Return Datos.Bancos.ToArray()
            End SyncLock
        End Function

        Public Function ObtenerAviso() As String Implements IwsFactura.ObtenerAviso
            Return Datos.Aviso
        End Function

        ''' <summary>tipo 0 looks the customer up by RFC, 1 by ClienteUnico. Not found: a Cliente with RFC "".</summary>
        Public Function ObtieneClienteGARRIDOR(valor As String, opcion As Integer, tipo As Integer) As Cliente Implements IwsFactura.ObtieneClienteGARRIDOR
            SyncLock Candado
                Dim c = Datos.Clientes.FirstOrDefault(Function(x) If(tipo = 1, x.ClienteUnico.ToString() = Trim(valor),
                                                                  String.Equals(x.RFC, Trim(valor), StringComparison.OrdinalIgnoreCase)))
                Return If(c, New Cliente With {.RFC = "", .Zonas = ""})
            End SyncLock
        End Function

        ''' <summary>tipo 1 searches the names, 0 the RFCs, for the text anywhere in them.</summary>
        Public Function BuscaClientes(valor As String, tipo As Integer) As BusquedaCliente() Implements IwsFactura.BuscaClientes
            SyncLock Candado
                Return Datos.Clientes.Where(Function(c) If(If(tipo = 1, c.NombreFiscal, c.RFC), "").
                                            Contains(If(valor, ""), StringComparison.OrdinalIgnoreCase)).
                    Select(Function(c) New BusquedaCliente With {.RFC = c.RFC, .NombreFiscal = c.NombreFiscal}).ToArray()
            End SyncLock
        End Function

        ''' <summary>Adds the customer with its first address and e-mail; NoFactura returns the new customer id.</summary>
        Public Function AltaCliente(cliente As Cliente, direccion As Direccion, correo As Correo) As Resultado Implements IwsFactura.AltaCliente
            SyncLock Candado
                If Datos.Clientes.Any(Function(c) String.Equals(c.RFC, cliente.RFC, StringComparison.OrdinalIgnoreCase)) Then
                    Return New Resultado With {.Codigo = 1, .Mensaje = "El cliente " & cliente.RFC & " ya existe", .Excepcion = ""}
                End If
                cliente.ID = Datos.Clientes.Select(Function(c) c.ID).DefaultIfEmpty(0).Max() + 1
                cliente.ClienteUnico = Datos.Clientes.Select(Function(c) c.ClienteUnico).DefaultIfEmpty(0).Max() + 1
                cliente.Zonas = If(cliente.Zonas, "")
                Datos.Clientes.Add(cliente)
                If direccion IsNot Nothing Then direccion.Cliente = cliente.ID : AgregaDireccion(direccion)
                If correo IsNot Nothing AndAlso Not String.IsNullOrEmpty(correo.Correo1) Then correo.Cliente = cliente.ID : AgregaCorreo(correo)
                Return New Resultado With {.Codigo = 0, .NoFactura = cliente.ID, .Mensaje = "Cliente registrado", .Excepcion = ""}
            End SyncLock
        End Function

        Public Sub ModificaCliente(cliente As Cliente) Implements IwsFactura.ModificaCliente
            SyncLock Candado
                Dim i = Datos.Clientes.FindIndex(Function(c) c.ID = cliente.ID)
                If i < 0 Then Throw New FaultException("No existe el cliente " & cliente.ID)
                cliente.Zonas = If(cliente.Zonas, "")
                Datos.Clientes(i) = cliente
            End SyncLock
        End Sub

        Public Function ObtieneDirecciones(idCliente As Integer) As Direccion() Implements IwsFactura.ObtieneDirecciones
            SyncLock Candado
                Return Datos.Direcciones.Where(Function(d) d.Cliente = idCliente).ToArray()
            End SyncLock
        End Function

        Public Sub AltaDireccion(direcciones As Direccion()) Implements IwsFactura.AltaDireccion
            SyncLock Candado
                For Each d In If(direcciones, {}).Where(Function(x) x IsNot Nothing)
                    AgregaDireccion(d)
                Next
            End SyncLock
        End Sub

        Public Sub ModificaDireccion(direcciones As Direccion()) Implements IwsFactura.ModificaDireccion
            SyncLock Candado
                For Each d In If(direcciones, {}).Where(Function(x) x IsNot Nothing)
                    Dim i = Datos.Direcciones.FindIndex(Function(x) x.ID = d.ID)
                    If i >= 0 Then d.Ciudad = NombreCiudad(d.IdCiudad) : Datos.Direcciones(i) = d
                Next
            End SyncLock
        End Sub

        Public Function ObtieneCorreos(idCliente As Integer) As Correo() Implements IwsFactura.ObtieneCorreos
            SyncLock Candado
                Return Datos.Correos.Where(Function(c) c.Cliente = idCliente).ToArray()
            End SyncLock
        End Function

        Public Sub AltaCorreo(correos As Correo()) Implements IwsFactura.AltaCorreo
            SyncLock Candado
                For Each c In If(correos, {}).Where(Function(x) x IsNot Nothing AndAlso Not String.IsNullOrEmpty(x.Correo1))
                    AgregaCorreo(c)
                Next
            End SyncLock
        End Sub

        ''' <summary>Rows with ID 0 are new e-mails, the others replace theirs; blank rows are skipped.</summary>
        Public Sub ModificaCorreos(correos As Correo()) Implements IwsFactura.ModificaCorreos
            SyncLock Candado
                For Each c In If(correos, {}).Where(Function(x) x IsNot Nothing AndAlso Not String.IsNullOrEmpty(x.Correo1))
                    Dim i = Datos.Correos.FindIndex(Function(x) x.ID = c.ID)
                    If c.ID = 0 OrElse i < 0 Then AgregaCorreo(c) Else Datos.Correos(i) = c
                Next
            End SyncLock
        End Sub

        Public Sub EliminaCorreos(idCorreo As Integer) Implements IwsFactura.EliminaCorreos
            SyncLock Candado
                Datos.Correos.RemoveAll(Function(c) c.ID = idCorreo)
            End SyncLock
        End Sub

        Public Function ConsultaRazonSocial(rfc As String) As String() Implements IwsFactura.ConsultaRazonSocial
            SyncLock Candado
                Return Datos.RazonesSociales.Where(Function(r) String.Equals(r.RFC, rfc, StringComparison.OrdinalIgnoreCase)).
                    Select(Function(r) r.Nombre).ToArray()
            End SyncLock
        End Function

        ''' <summary>The names sent replace the RFC's list.</summary>
        Public Sub GuardarRazonSocial(rfc As String, razones As String()) Implements IwsFactura.GuardarRazonSocial
            SyncLock Candado
                Datos.RazonesSociales.RemoveAll(Function(r) String.Equals(r.RFC, rfc, StringComparison.OrdinalIgnoreCase))
                For Each n In If(razones, {}).Where(Function(x) Not String.IsNullOrEmpty(x))
                    Datos.RazonesSociales.Add(New RazonSocial With {.RFC = rfc, .Nombre = n})
                Next
            End SyncLock
        End Sub

        ''' <summary>A customer without one gets an empty representative (blank texts), as the screen reads every field.</summary>
        Public Function ObtenerApoderado(idCliente As Integer) As Apoderado Implements IwsFactura.ObtenerApoderado
            SyncLock Candado
                Return If(Datos.Apoderados.FirstOrDefault(Function(a) a.IDCliente = idCliente), New Apoderado With {.IDCliente = idCliente, .Nombre = "", .ApellidoP = "", .ApellidoM = "", .AutEmite = "", .CURP = "", .RFC = "", .NombreIdent = "", .NumeroIdent = ""})
            End SyncLock
        End Function

        Public Sub AgregarApoderado(apoderado As Apoderado) Implements IwsFactura.AgregarApoderado
            SyncLock Candado
                Datos.Apoderados.Add(apoderado)
            End SyncLock
        End Sub

        Public Sub QuitaApoderado(idCliente As Integer) Implements IwsFactura.QuitaApoderado
            SyncLock Candado
                Datos.Apoderados.RemoveAll(Function(a) a.IDCliente = idCliente)
            End SyncLock
        End Sub

        Public Function ObtenerCodigos(idCliente As Integer) As CodigoBarra() Implements IwsFactura.ObtenerCodigos
            SyncLock Candado
                Return Datos.Codigos.Where(Function(c) c.IDCliente = idCliente).ToArray()
            End SyncLock
        End Function

        Public Sub AgregarCodigo(codigo As CodigoBarra) Implements IwsFactura.AgregarCodigo
            SyncLock Candado
                Datos.Codigos.Add(codigo)
            End SyncLock
        End Sub

        Public Sub QuitarCodigos(idCliente As Integer, codigo As String) Implements IwsFactura.QuitarCodigos
            SyncLock Candado
                Datos.Codigos.RemoveAll(Function(c) c.IDCliente = idCliente AndAlso c.Codigo = codigo)
            End SyncLock
        End Sub

        Public Sub RegistrarMovimientos(usuario As String, movimiento As String, xml As String) Implements IwsFactura.RegistrarMovimientos
            SyncLock Candado
                Datos.Bitacora.Add(New Movimiento With {.Fecha = Now, .Usuario = usuario, .Texto = movimiento, .Xml = xml})
            End SyncLock
        End Sub

        ' --- Stations per user and station voucher settings (006 SIO8Permisos) ---

        Public Sub QuitarPermisoEstacion(usuario As String) Implements IwsFactura.QuitarPermisoEstacion
            SyncLock Candado
                Datos.EstacionesUsuario.RemoveAll(Function(u) String.Equals(u.Usuario, usuario, StringComparison.OrdinalIgnoreCase))
            End SyncLock
        End Sub

        Public Sub AgregaPermisoEstacion(usuario As String, estaciones As Integer()) Implements IwsFactura.AgregaPermisoEstacion
            SyncLock Candado
                For Each n In If(estaciones, New Integer() {})
                    Datos.EstacionesUsuario.Add(New EstacionUsuario With {.Usuario = usuario, .NoEstacion = n})
                Next
            End SyncLock
        End Sub

        ''' <summary>A station without settings gives zeros.</summary>
        Public Function ObtieneConfEst(noEstacion As Integer) As ConfEstaciones Implements IwsFactura.ObtieneConfEst
            SyncLock Candado
                Dim c = Datos.ConfiguracionEstaciones.FirstOrDefault(Function(x) x.NoEstacion = noEstacion)
                Return If(c Is Nothing, New ConfEstaciones, New ConfEstaciones With {.ValeActual = c.ValeActual, .MontoMinimo = c.MontoMinimo})
            End SyncLock
        End Function

        Public Sub GuardaConfEstacion(noEstacion As Integer, conf As ConfEstaciones) Implements IwsFactura.GuardaConfEstacion
            SyncLock Candado
                Datos.ConfiguracionEstaciones.RemoveAll(Function(x) x.NoEstacion = noEstacion)
                Datos.ConfiguracionEstaciones.Add(New ConfEstacion With {.NoEstacion = noEstacion, .ValeActual = conf.ValeActual, .MontoMinimo = conf.MontoMinimo})
            End SyncLock
        End Sub

        Private Sub AgregaDireccion(d As Direccion)
            d.ID = Datos.Direcciones.Select(Function(x) x.ID).DefaultIfEmpty(0).Max() + 1
            d.Ciudad = NombreCiudad(d.IdCiudad)
            Datos.Direcciones.Add(d)
        End Sub

        Private Sub AgregaCorreo(c As Correo)
            c.ID = Datos.Correos.Select(Function(x) x.ID).DefaultIfEmpty(0).Max() + 1
            Datos.Correos.Add(c)
        End Sub

        Private Function NombreCiudad(idCiudad As Integer) As String
            Return If(Datos.Ciudades.FirstOrDefault(Function(c) c.IdCiudad = idCiudad)?.Descripcion, "")
        End Function

    End Class

End Namespace
