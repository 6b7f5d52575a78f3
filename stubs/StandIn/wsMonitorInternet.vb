' Stands in for the invoicing monitor's SOAP service wsMonitorInternet.Service1 (008 MonitorServicios) at
' /wsMonitorInternet/Service1.asmx: the 28 web methods that 008's windows call. The real server commands
' Windows services on other machines, reads their log files and queries the invoicing database; none of that
' is rebuilt here. This is its plain stand-in: companies, invoices with their status, services with their two
' servers and states, and log files are loaded from Datos\wsMonitorInternet.xml and kept in memory; a start or
' stop only changes the state that the next status query answers. Every call must carry the Authentication
' SOAP header with a user listed in the data file (the password is not checked).
' The data types repeat the shapes of 008's proxy (wsMonitorInternet/Reference.2.vb, Reference.3.vb), whose
' header class needs System.Web.Services and cannot be linked here.
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Xml.Serialization

Namespace wsMonitorInternet

    <ServiceContract(Namespace:="http://tempuri.org/")>
    Public Interface IService1
        ''' <summary>The request's SOAP headers: SoapCore sets a property of this name on the endpoint's contract before each call.</summary>
        Property MessageHeaders As MessageHeaders
        ' Services (V2: two servers per service)
        <OperationContract> Function ServiciosV2() As clsServicio()
        <OperationContract> Function EstadoServicioV2(Servicio As clsServicio, Server As Servers) As Estados
        <OperationContract> Function IniciarServicioV2(Servicio As clsServicio, Server As Servers) As String
        <OperationContract> Function DetenerServicioV2(Servicio As clsServicio, Server As Servers) As String
        <OperationContract> Function ArchivosLogV2(Servicio As clsServicio, Server As Servers) As String()
        <OperationContract> Function ObtenerArchivoV2(FileName As String, Servicio As clsServicio, Server As Servers) As Byte()
        <OperationContract> Sub BorrarArchivoV2(filename As String, Servicio As clsServicio, Server As Servers)
        ' Services (V1, by name: they act on the service's first server)
        <OperationContract> Function Servicios() As String()
        <OperationContract> Function EstadoServicio(Servicio As String) As Estados
        <OperationContract> Function IniciarServicio(Servicio As String) As String
        <OperationContract> Function DetenerServicio(Servicio As String) As String
        <OperationContract> Function ArchivosLog(Nombre As String) As String()
        <OperationContract> Function ObtenerArchivo(FileName As String, Nombre As String) As Byte()
        <OperationContract> Sub BorrarArchivo(filename As String, nombre As String)
        <OperationContract> Function BorrarArchivos() As String
        ' Invoices
        <OperationContract> Function ObtieneDatosMonitor(Tipo As String) As clsDatos()
        <OperationContract> Function ObtieneFacturasR(Tipo As String, Grupo As String) As clsRevision
        <OperationContract> Function ObtieneFacturasGrafica(Fecha As String) As clsDatosGraficas
        <OperationContract> Function ObtieneFacturasXEnviar() As Integer
        <OperationContract> Function ObtieneErrores() As Integer
        <OperationContract> Sub ReenviarErrores()
        <OperationContract> Function ReiniciarUnidadVirtual() As String
        <OperationContract> Sub ReenviarFactura(RFC As String, letrafolio As String, factura As Integer)
        <OperationContract> Function ObtieneFacturasXEmitir() As clsFacEmitir()
        <OperationContract> Function ObtieneFacturas8(Tipo As Integer, Obtiene As Obtencion) As clsRevision
        <OperationContract> Sub CambiarEstatusA8(RFC As String, letrafolio As String, factura As Integer)
        <OperationContract> Sub MarcarFacturaEnviada(RFC As String, letrafolio As String, factura As Integer)
        <OperationContract> Function FacturasXEmitir(RFC As String) As clsFacturas()
    End Interface

    ' --- The proxy's data types (same names, members and namespace) ---

    <XmlType(Namespace:="http://tempuri.org/")> Public Enum Servers
        Server1
        Server2
    End Enum

    <XmlType(Namespace:="http://tempuri.org/")> Public Enum Obtencion
        Cantidad
        Facturas
    End Enum

    <XmlType(Namespace:="http://tempuri.org/")> Public Enum Estados
        Iniciado
        Detenido
    End Enum

    <XmlType(Namespace:="http://tempuri.org/")> Public Class clsServicio
        Public Servicio, Server1, Usuario1, Password1, RutaLog1, Server2, Usuario2, Password2, RutaLog2 As String
        Public Activo As Boolean
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class clsDatos
        Public RazonSocial As String
        Public Total As Integer
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class clsFacturasRevision
        Public RFC, LetraFolio As String
        Public Numero As Integer
        Public XML As String
        Public Fecha As Date
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class clsRevision
        Public Tipo, Cantidad As Integer
        Public Facturas As clsFacturasRevision()
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class clsFacEmitir
        Public RFC As String
        Public Cantidad, Tipo As Integer
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class clsFacEmitir2
        Public Tipo As String
        Public Cantidad As Integer
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class clsDatosGraficas
        Public DatosFacturas As clsFacEmitir()
        Public DatosFacturas2, DatosFacturas3, DatosFacturas4 As clsFacEmitir2()
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class clsFacturas
        Public Comp_FechaSQL, Comp_Serie, Comp_Folio, Comp_MetodoPago, Comp_NoAprobacion, Comp_AñoAprobacion As String
        Public Emisor_RFC, Emisor_RFCNombreFiscal, Emisor_Calle, Emisor_NoInterior, Emisor_NoExterior, Emisor_Colonia,
            Emisor_CP, Emisor_Ciudad, Emisor_Estado, Emisor_Localidad, Emisor_Pais As String
        Public Sucursal_Calle, Sucursal_NoInterior, Sucursal_NoExterior, Sucursal_Colonia, Sucursal_CP,
            Sucursal_LugarExpedicion, Sucursal_Ciudad, Sucursal_Estado, Sucursal_Localidad, Sucursal_Pais As String
        Public Receptor_RFC, Receptor_NomCliente, Receptor_Calle, Receptor_NoInterior, Receptor_NoExterior,
            Receptor_Colonia, Receptor_CP, Receptor_Ciudad, Receptor_Estado, Receptor_Localidad, Receptor_Pais,
            Receptor_CuentaPago As String
        Public Enc_IVA, Enc_MontoIVA, Enc_SubTotal, Enc_Total As String
    End Class

    ' --- The data file ---

    ''' <summary>The contents of Datos\wsMonitorInternet.xml.</summary>
    <XmlRoot("wsMonitorInternet", Namespace:="http://tempuri.org/"), XmlType(Namespace:="http://tempuri.org/")>
    Public Class DatosMonitor
        ''' <summary>Users the Authentication header may name.</summary>
        Public Usuarios As New List(Of String)
        ''' <summary>The SQL server whose virtual unit ReiniciarUnidadVirtual restarts.</summary>
        Public ServidorSQL As String
        Public Empresas As New List(Of Empresa)
        Public Facturas As New List(Of Factura)
        Public Servicios As New List(Of ServicioMonitor)
        Public Logs As New List(Of ArchivoLog)
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class Empresa
        Public RFC, RazonSocial, Calle, Colonia, CP, Ciudad, Estado As String
    End Class

    ''' <summary>
    ''' One invoice. Tipo: 0 Efectivo, 1 Credito, 2 Otros (notes). Estatus: 1 to stamp, 2 stamping error,
    ''' 3 to send, 4 sending error, 5 sent, 8 in review. Dia: its day in the current month (the sample
    ''' invoices are dated in the month the stand-in runs, so the monthly chart has data).
    ''' </summary>
    <XmlType(Namespace:="http://tempuri.org/")> Public Class Factura
        Public RFC, LetraFolio As String
        Public Numero, Tipo, Estatus, Dia As Integer
        Public ReceptorRFC, Receptor As String
        Public SubTotal As Decimal
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class ServicioMonitor
        Public Datos As clsServicio
        Public Estado1, Estado2 As Estados
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class ArchivoLog
        Public Servicio As String
        Public Server As Servers
        Public Nombre, Contenido As String
    End Class

    Public Class Service1StandIn
        Implements IService1

        Public Property MessageHeaders As MessageHeaders Implements IService1.MessageHeaders

        Private ReadOnly D As DatosMonitor
        Private ReadOnly Candado As New Object
        Private ReinicioUnidad As Integer
        Private Shared ReadOnly Paneles As String() = {"Efectivo", "Credito", "Otros", "Timbre", "En Revision"}
        Private Shared ReadOnly NombresEstatus As New Dictionary(Of Integer, String) From {
            {1, "Por Timbrar"}, {2, "Error de Timbre"}, {3, "Por Enviar"}, {4, "Error de Envio"}, {5, "Enviadas"}, {8, "En Revision"}}

        Public Sub New()
            D = Program.CargaDatos(Of DatosMonitor)("wsMonitorInternet.xml")
        End Sub

        ''' <summary>Refuses the call unless the Authentication header names a known user.</summary>
        Private Sub Autenticar()
            Dim h = MessageHeaders
            Dim i = If(h Is Nothing, -1, h.FindHeader("Authentication", "http://tempuri.org/"))
            Dim usuario As String = Nothing
            If i >= 0 Then
                Dim x = XElement.Load(h.GetReaderAtHeader(i))
                usuario = x.Element(XName.Get("User", "http://tempuri.org/"))?.Value
            End If
            If usuario Is Nothing OrElse Not D.Usuarios.Contains(usuario) Then
                Throw New FaultException("Usuario no autorizado")
            End If
        End Sub

        Private Function Buscar(srv As clsServicio) As ServicioMonitor
            Return Buscar(srv?.Servicio)
        End Function

        Private Function Buscar(nombre As String) As ServicioMonitor
            Return D.Servicios.FirstOrDefault(Function(s) s.Datos.Servicio = nombre)
        End Function

        Private Function Estado(s As ServicioMonitor, server As Servers) As Estados
            Return If(server = Servers.Server1, s.Estado1, s.Estado2)
        End Function

        Private Function Cambiar(s As ServicioMonitor, server As Servers, valor As Estados) As String
            If s Is Nothing Then Return "No existe el servicio"
            If server = Servers.Server1 Then s.Estado1 = valor Else s.Estado2 = valor
            Return String.Format("{0} {1} en {2}", s.Datos.Servicio, If(valor = Estados.Iniciado, "iniciado", "detenido"),
                                 If(server = Servers.Server1, s.Datos.Server1, s.Datos.Server2))
        End Function

        Private Function Logs(servicio As String, server As Servers) As IEnumerable(Of ArchivoLog)
            Return D.Logs.Where(Function(l) l.Servicio = servicio AndAlso l.Server = server)
        End Function

        Private Function Contenido(servicio As String, server As Servers, nombre As String) As Byte()
            Dim l = Logs(servicio, server).FirstOrDefault(Function(x) x.Nombre = nombre)
            Return Text.Encoding.UTF8.GetBytes(If(l?.Contenido, ""))
        End Function

        Private Sub Borrar(servicio As String, server As Servers, nombre As String)
            If String.IsNullOrEmpty(nombre) Then Exit Sub
            D.Logs.RemoveAll(Function(l) l.Servicio = servicio AndAlso l.Server = server AndAlso l.Nombre = nombre)
        End Sub

        ' --- Services V2 ---

        Public Function ServiciosV2() As clsServicio() Implements IService1.ServiciosV2
            Autenticar()
            SyncLock Candado
                Return D.Servicios.Select(Function(s) s.Datos).ToArray()
            End SyncLock
        End Function

        Public Function EstadoServicioV2(Servicio As clsServicio, Server As Servers) As Estados Implements IService1.EstadoServicioV2
            Autenticar()
            SyncLock Candado
                Dim s = Buscar(Servicio)
                Return If(s Is Nothing, Estados.Detenido, Estado(s, Server))
            End SyncLock
        End Function

        Public Function IniciarServicioV2(Servicio As clsServicio, Server As Servers) As String Implements IService1.IniciarServicioV2
            Autenticar()
            SyncLock Candado
                Return Cambiar(Buscar(Servicio), Server, Estados.Iniciado)
            End SyncLock
        End Function

        Public Function DetenerServicioV2(Servicio As clsServicio, Server As Servers) As String Implements IService1.DetenerServicioV2
            Autenticar()
            SyncLock Candado
                Return Cambiar(Buscar(Servicio), Server, Estados.Detenido)
            End SyncLock
        End Function

        Public Function ArchivosLogV2(Servicio As clsServicio, Server As Servers) As String() Implements IService1.ArchivosLogV2
            Autenticar()
            SyncLock Candado
                Return Logs(Servicio?.Servicio, Server).Select(Function(l) l.Nombre).ToArray()
            End SyncLock
        End Function

        Public Function ObtenerArchivoV2(FileName As String, Servicio As clsServicio, Server As Servers) As Byte() Implements IService1.ObtenerArchivoV2
            Autenticar()
            SyncLock Candado
                Return Contenido(Servicio?.Servicio, Server, FileName)
            End SyncLock
        End Function

        Public Sub BorrarArchivoV2(filename As String, Servicio As clsServicio, Server As Servers) Implements IService1.BorrarArchivoV2
            Autenticar()
            SyncLock Candado
                Borrar(Servicio?.Servicio, Server, filename)
            End SyncLock
        End Sub

        ' --- Services V1 ---

        Public Function Servicios() As String() Implements IService1.Servicios
            Autenticar()
            SyncLock Candado
                Return D.Servicios.Select(Function(s) s.Datos.Servicio).ToArray()
            End SyncLock
        End Function

        Public Function EstadoServicio(Servicio As String) As Estados Implements IService1.EstadoServicio
            Autenticar()
            SyncLock Candado
                Dim s = Buscar(Servicio)
                Return If(s Is Nothing, Estados.Detenido, s.Estado1)
            End SyncLock
        End Function

        Public Function IniciarServicio(Servicio As String) As String Implements IService1.IniciarServicio
            Autenticar()
            SyncLock Candado
                Return Cambiar(Buscar(Servicio), Servers.Server1, Estados.Iniciado)
            End SyncLock
        End Function

        Public Function DetenerServicio(Servicio As String) As String Implements IService1.DetenerServicio
            Autenticar()
            SyncLock Candado
                Return Cambiar(Buscar(Servicio), Servers.Server1, Estados.Detenido)
            End SyncLock
        End Function

        Public Function ArchivosLog(Nombre As String) As String() Implements IService1.ArchivosLog
            Autenticar()
            SyncLock Candado
                Return Logs(Nombre, Servers.Server1).Select(Function(l) l.Nombre).ToArray()
            End SyncLock
        End Function

        Public Function ObtenerArchivo(FileName As String, Nombre As String) As Byte() Implements IService1.ObtenerArchivo
            Autenticar()
            SyncLock Candado
                Return Contenido(Nombre, Servers.Server1, FileName)
            End SyncLock
        End Function

        Public Sub BorrarArchivo(filename As String, nombre As String) Implements IService1.BorrarArchivo
            Autenticar()
            SyncLock Candado
                Borrar(nombre, Servers.Server1, filename)
            End SyncLock
        End Sub

        ''' <summary>Deletes every log file of the V1 calls (the services' first server).</summary>
        Public Function BorrarArchivos() As String Implements IService1.BorrarArchivos
            Autenticar()
            SyncLock Candado
                Return String.Format("{0} archivos borrados", D.Logs.RemoveAll(Function(l) l.Server = Servers.Server1))
            End SyncLock
        End Function

        ' --- Invoices ---

        Private Function RazonSocial(rfc As String) As String
            Return If(D.Empresas.FirstOrDefault(Function(e) e.RFC = rfc)?.RazonSocial, rfc)
        End Function

        Private Shared Function Fecha(f As Factura) As Date
            Return New Date(Today.Year, Today.Month, 1).AddDays(f.Dia - 1)
        End Function

        ''' <summary>The invoices behind one of the monitor's five panels.</summary>
        Private Function DelPanel(tipo As String) As IEnumerable(Of Factura)
            Select Case tipo
                Case "Efectivo" : Return D.Facturas.Where(Function(f) f.Estatus = 1 AndAlso f.Tipo = 0)
                Case "Credito" : Return D.Facturas.Where(Function(f) f.Estatus = 1 AndAlso f.Tipo = 1)
                Case "Otros" : Return D.Facturas.Where(Function(f) f.Estatus = 1 AndAlso f.Tipo = 2)
                Case "Timbre" : Return D.Facturas.Where(Function(f) f.Estatus = 2)
                Case "En Revision" : Return D.Facturas.Where(Function(f) f.Estatus = 8)
            End Select
            Return Enumerable.Empty(Of Factura)()
        End Function

        Private Function Revision(f As Factura) As clsFacturasRevision
            Return New clsFacturasRevision With {.RFC = f.RFC, .LetraFolio = f.LetraFolio, .Numero = f.Numero, .Fecha = Fecha(f),
                .XML = String.Format("<Comprobante serie=""{0}"" folio=""{1}"" fecha=""{2:yyyy-MM-dd}"" total=""{3:0.00}""><Emisor rfc=""{4}""/><Receptor rfc=""{5}"" nombre=""{6}""/></Comprobante>",
                                     f.LetraFolio, f.Numero, Fecha(f), f.SubTotal * 1.16D, f.RFC, f.ReceptorRFC, f.Receptor)}
        End Function

        Private Sub Marcar(rfc As String, letra As String, numero As Integer, estatus As Integer)
            For Each f In D.Facturas.Where(Function(x) x.RFC = rfc AndAlso x.LetraFolio = letra AndAlso x.Numero = numero)
                f.Estatus = estatus
            Next
        End Sub

        Public Function ObtieneDatosMonitor(Tipo As String) As clsDatos() Implements IService1.ObtieneDatosMonitor
            Autenticar()
            SyncLock Candado
                Return DelPanel(Tipo).GroupBy(Function(f) RazonSocial(f.RFC)).
                    Select(Function(g) New clsDatos With {.RazonSocial = g.Key, .Total = g.Count()}).ToArray()
            End SyncLock
        End Function

        Public Function ObtieneFacturasR(Tipo As String, Grupo As String) As clsRevision Implements IService1.ObtieneFacturasR
            Autenticar()
            SyncLock Candado
                Dim facs = DelPanel(Tipo).Where(Function(f) RazonSocial(f.RFC) = Grupo).Select(AddressOf Revision).ToArray()
                Return New clsRevision With {.Tipo = Array.IndexOf(Paneles, Tipo), .Cantidad = facs.Length, .Facturas = facs}
            End SyncLock
        End Function

        ''' <summary>
        ''' The month of Fecha (yyyy-MM-01): invoices per RFC, per type (Efectivo/Credito/Otros), per status,
        ''' and per day (the bar series).
        ''' </summary>
        Public Function ObtieneFacturasGrafica(Fecha As String) As clsDatosGraficas Implements IService1.ObtieneFacturasGrafica
            Autenticar()
            Dim mes = Date.ParseExact(Fecha, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
            SyncLock Candado
                Dim facs = D.Facturas.Where(Function(f) Me.Fecha(f).Year = mes.Year AndAlso Me.Fecha(f).Month = mes.Month).ToList()
                Return New clsDatosGraficas With {
                    .DatosFacturas = facs.GroupBy(Function(f) f.RFC).Select(Function(g) New clsFacEmitir With {.RFC = g.Key, .Cantidad = g.Count()}).ToArray(),
                    .DatosFacturas2 = facs.GroupBy(Function(f) f.Tipo).OrderBy(Function(g) g.Key).
                        Select(Function(g) New clsFacEmitir2 With {.Tipo = Paneles(g.Key), .Cantidad = g.Count()}).ToArray(),
                    .DatosFacturas3 = facs.GroupBy(Function(f) f.Estatus).OrderBy(Function(g) g.Key).
                        Select(Function(g) New clsFacEmitir2 With {.Tipo = NombresEstatus(g.Key), .Cantidad = g.Count()}).ToArray(),
                    .DatosFacturas4 = facs.GroupBy(Function(f) f.Dia).OrderBy(Function(g) g.Key).
                        Select(Function(g) New clsFacEmitir2 With {.Tipo = g.Key.ToString("00"), .Cantidad = g.Count()}).ToArray()}
            End SyncLock
        End Function

        Public Function ObtieneFacturasXEnviar() As Integer Implements IService1.ObtieneFacturasXEnviar
            Autenticar()
            SyncLock Candado
                Return D.Facturas.Where(Function(f) f.Estatus = 3).Count()
            End SyncLock
        End Function

        Public Function ObtieneErrores() As Integer Implements IService1.ObtieneErrores
            Autenticar()
            SyncLock Candado
                Return D.Facturas.Where(Function(f) f.Estatus = 4).Count()
            End SyncLock
        End Function

        ''' <summary>Invoices with a sending error go back to be sent.</summary>
        Public Sub ReenviarErrores() Implements IService1.ReenviarErrores
            Autenticar()
            SyncLock Candado
                For Each f In D.Facturas.Where(Function(x) x.Estatus = 4)
                    f.Estatus = 3
                Next
            End SyncLock
        End Sub

        Public Function ReiniciarUnidadVirtual() As String Implements IService1.ReiniciarUnidadVirtual
            Autenticar()
            SyncLock Candado
                ReinicioUnidad += 1
                Return String.Format("Unidad virtual del servidor {0} reiniciada ({1})", D.ServidorSQL, ReinicioUnidad)
            End SyncLock
        End Function

        Public Sub ReenviarFactura(RFC As String, letrafolio As String, factura As Integer) Implements IService1.ReenviarFactura
            Autenticar()
            SyncLock Candado
                Marcar(RFC, letrafolio, factura, 3)
            End SyncLock
        End Sub

        ''' <summary>Invoices to stamp by RFC and type (0-2), and stamping errors of the month as type 3.</summary>
        Public Function ObtieneFacturasXEmitir() As clsFacEmitir() Implements IService1.ObtieneFacturasXEmitir
            Autenticar()
            SyncLock Candado
                Return D.Facturas.Where(Function(f) f.Estatus = 1 OrElse f.Estatus = 2).
                    GroupBy(Function(f) New With {Key f.RFC, Key f.Tipo, Key f.Estatus}).
                    Select(Function(g) New clsFacEmitir With {.RFC = g.Key.RFC, .Cantidad = g.Count(), .Tipo = If(g.Key.Estatus = 2, 3, g.Key.Tipo)}).ToArray()
            End SyncLock
        End Function

        ''' <summary>Invoices in review (status 8) of one type: 0 Efectivo, 1 Credito, 2 the rest.</summary>
        Public Function ObtieneFacturas8(Tipo As Integer, Obtiene As Obtencion) As clsRevision Implements IService1.ObtieneFacturas8
            Autenticar()
            SyncLock Candado
                Dim facs = D.Facturas.Where(Function(f) f.Estatus = 8 AndAlso f.Tipo = Tipo).ToList()
                Return New clsRevision With {.Tipo = Tipo, .Cantidad = facs.Count,
                    .Facturas = If(Obtiene = Obtencion.Facturas, facs.Select(AddressOf Revision).ToArray(), Nothing)}
            End SyncLock
        End Function

        Public Sub CambiarEstatusA8(RFC As String, letrafolio As String, factura As Integer) Implements IService1.CambiarEstatusA8
            Autenticar()
            SyncLock Candado
                Marcar(RFC, letrafolio, factura, 8)
            End SyncLock
        End Sub

        Public Sub MarcarFacturaEnviada(RFC As String, letrafolio As String, factura As Integer) Implements IService1.MarcarFacturaEnviada
            Autenticar()
            SyncLock Candado
                Marcar(RFC, letrafolio, factura, 5)
            End SyncLock
        End Sub

        ''' <summary>The invoices of one issuer still to be stamped, in the issuing layout.</summary>
        Public Function FacturasXEmitir(RFC As String) As clsFacturas() Implements IService1.FacturasXEmitir
            Autenticar()
            SyncLock Candado
                Dim e = D.Empresas.FirstOrDefault(Function(x) x.RFC = RFC)
                If e Is Nothing Then Return New clsFacturas() {}
                Return D.Facturas.Where(Function(f) f.RFC = RFC AndAlso f.Estatus = 1).Select(Function(f) New clsFacturas With {
                    .Comp_FechaSQL = Fecha(f).ToString("yyyy-MM-dd"), .Comp_Serie = f.LetraFolio, .Comp_Folio = f.Numero.ToString(),
                    .Comp_MetodoPago = If(f.Tipo = 1, "CREDITO", "EFECTIVO"), .Comp_NoAprobacion = "", .Comp_AñoAprobacion = "",
                    .Emisor_RFC = e.RFC, .Emisor_RFCNombreFiscal = e.RazonSocial, .Emisor_Calle = e.Calle, .Emisor_NoInterior = "",
                    .Emisor_NoExterior = "", .Emisor_Colonia = e.Colonia, .Emisor_CP = e.CP, .Emisor_Ciudad = e.Ciudad,
                    .Emisor_Estado = e.Estado, .Emisor_Localidad = e.Ciudad, .Emisor_Pais = "MEXICO",
                    .Sucursal_Calle = e.Calle, .Sucursal_NoInterior = "", .Sucursal_NoExterior = "", .Sucursal_Colonia = e.Colonia,
                    .Sucursal_CP = e.CP, .Sucursal_LugarExpedicion = e.Ciudad, .Sucursal_Ciudad = e.Ciudad, .Sucursal_Estado = e.Estado,
                    .Sucursal_Localidad = e.Ciudad, .Sucursal_Pais = "MEXICO",
                    .Receptor_RFC = f.ReceptorRFC, .Receptor_NomCliente = f.Receptor, .Receptor_Calle = "", .Receptor_NoInterior = "",
                    .Receptor_NoExterior = "", .Receptor_Colonia = "", .Receptor_CP = "", .Receptor_Ciudad = "", .Receptor_Estado = "",
                    .Receptor_Localidad = "", .Receptor_Pais = "MEXICO", .Receptor_CuentaPago = "",
                    .Enc_IVA = "0.16", .Enc_MontoIVA = (f.SubTotal * 0.16D).ToString("0.00"), .Enc_SubTotal = f.SubTotal.ToString("0.00"),
                    .Enc_Total = (f.SubTotal * 1.16D).ToString("0.00")}).ToArray()
            End SyncLock
        End Function

    End Class

End Namespace
