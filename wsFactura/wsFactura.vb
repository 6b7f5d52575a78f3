' The client of the invoicing web service ("Facturacion", .../FacturacionServices/wsFacturacion.asmx): a
' SOAP 1.1 document/literal proxy holding the web methods that 005 DalmeVel, 006 SIO8Permisos and 012 GARRIDOR
' call. Its data types are in Tipos.vb.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Description
Imports System.Web.Services.Protocols

Namespace wsFactura

    <DesignerCategory("code"),
     WebServiceBinding(Name:="wsFacturacionSoap", [Namespace]:="http://tempuri.org/")>
    Partial Public Class wsFactura
        Inherits SoapHttpClientProtocol

        ''' <summary>The address comes from the setting wsFactura_wsFactura; callers may set Url afterwards.</summary>
        Public Sub New()
            ' The base constructor sets up the SOAP client before Url is assigned; nothing is sent
            ' until a web method runs.
            MyBase.New()
            ' Read from My.Settings each time an instance is built, so a changed setting reaches
            ' only new instances. Assigning Url later sends every following call to the new
            ' address.
            Me.Url = Global.My.Settings.wsFactura_wsFactura
        End Sub

        ''' <summary>
        ''' The first argument is the SOAPAction header. Wrapped literal style puts one EstaActivo
        ''' element in the request body, with a child per parameter named after the VB parameter, so
        ''' renaming a parameter changes what the service receives.
        ''' </summary>
        <SoapDocumentMethod("http://tempuri.org/EstaActivo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function EstaActivo() As Boolean
            ' Invoke finds this method's attributes by the name given, so the string must match
            ' the VB method name. It blocks until the reply arrives and returns an Object array
            ' whose element 0 is the result. A SOAP fault is thrown as SoapException rather than
            ' returned as False.
            Return CType(Me.Invoke("EstaActivo", New Object() {})(0), Boolean)
        End Function

        ''' <summary>
        ''' Sends three strings in the order equipo, ips, version. The object array must keep that
        ''' order because Invoke pairs its items with the method's parameters by position.
        ''' </summary>
        <SoapDocumentMethod("http://tempuri.org/BitacoraVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub BitacoraVersion(ByVal equipo As String, ByVal ips As String, ByVal version As String)
            ' A Sub ignores the returned array; the call still waits for the reply, and failures
            ' surface only as exceptions.
            Me.Invoke("BitacoraVersion", New Object() {equipo, ips, version})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/ObtieneVersionMinima", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneVersionMinima() As String
            ' Takes no arguments, so Invoke gets an empty array. The String comes back as element
            ' 0, and CType only narrows the Object without parsing it.
            Return CType(Me.Invoke("ObtieneVersionMinima", New Object() {})(0), String)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtenerPermisosEspeciales", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtenerPermisosEspeciales(ByVal modulo As String, ByVal usuario As String) As PermisosEspeciales
            ' The array keeps modulo before usuario, as declared. The reply is one
            ' PermisosEspeciales whose Permisos array XmlSerializer rebuilds from the TipoPermiso
            ' elements.
            Return CType(Me.Invoke("ObtenerPermisosEspeciales", New Object() {modulo, usuario})(0), PermisosEspeciales)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtienePermisosFac", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtienePermisosFac(ByVal usuario As String) As Permisos
            ' Returns the Permisos wrapper; the per-screen flags are inside its Pantallas array.
            Return CType(Me.Invoke("ObtienePermisosFac", New Object() {usuario})(0), Permisos)
        End Function

        <SoapDocumentMethod("http://tempuri.org/QuitarPermiso", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub QuitarPermiso(ByVal usuario As String)
            ' Takes only the user, so it carries no screen name; AgregaPermiso is the per-screen
            ' call.
            Me.Invoke("QuitarPermiso", New Object() {usuario})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/AgregaPermiso", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub AgregaPermiso(ByVal usuario As String, ByVal pantalla As String, ByVal nuevo As Boolean, ByVal modificar As Boolean, ByVal eliminar As Boolean, ByVal buscar As Boolean)
            ' Six values are boxed into the array in parameter order. The four Booleans go as
            ' xs:boolean and mirror the four flags of PantallaPermisos.
            Me.Invoke("AgregaPermiso", New Object() {usuario, pantalla, nuevo, modificar, eliminar, buscar})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/ListaEstaciones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ListaEstaciones() As Estacion()
            ' Takes no arguments. The Estacion array is read from the ListaEstacionesResult
            ' element, following the wrapped naming of the response.
            Return CType(Me.Invoke("ListaEstaciones", New Object() {})(0), Estacion())
        End Function

        <SoapDocumentMethod("http://tempuri.org/ListaEstaciones_Desktop", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ListaEstaciones_Desktop(ByVal usuario As String) As Estacion()
            ' Returns the same type as ListaEstaciones, with the user sent as its only argument.
            Return CType(Me.Invoke("ListaEstaciones_Desktop", New Object() {usuario})(0), Estacion())
        End Function

        <SoapDocumentMethod("http://tempuri.org/QuitarPermisoEstacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub QuitarPermisoEstacion(ByVal usuario As String)
            ' Only the user is sent; there is no station argument, so this call cannot target a
            ' single station.
            Me.Invoke("QuitarPermisoEstacion", New Object() {usuario})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/AgregaPermisoEstacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub AgregaPermisoEstacion(ByVal usuario As String, ByVal estaciones As Integer())
            ' The Integer array goes out as one element holding an int child per station number;
            ' an empty array sends the element with no children.
            Me.Invoke("AgregaPermisoEstacion", New Object() {usuario, estaciones})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/ObtieneConfEst", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneConfEst(ByVal noEstacion As Integer) As ConfEstaciones
            ' Reads the ConfEstaciones of one station number.
            Return CType(Me.Invoke("ObtieneConfEst", New Object() {noEstacion})(0), ConfEstaciones)
        End Function

        <SoapDocumentMethod("http://tempuri.org/GuardaConfEstacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub GuardaConfEstacion(ByVal noEstacion As Integer, ByVal conf As ConfEstaciones)
            ' The station number travels beside conf because ConfEstaciones holds only ValeActual
            ' and MontoMinimo.
            Me.Invoke("GuardaConfEstacion", New Object() {noEstacion, conf})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/ObtieneEmpresa", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneEmpresa(ByVal noEstacion As Integer) As Empresa
            ' Returns the Empresa record for the station number given.
            Return CType(Me.Invoke("ObtieneEmpresa", New Object() {noEstacion})(0), Empresa)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ConsultaFolioFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ConsultaFolioFactura(ByVal letraFolio As String, ByVal noEstacion As Integer) As Integer
            ' Needs both the letter and the station number. The Integer comes back boxed in
            ' element 0, and CType unboxes it.
            Return CType(Me.Invoke("ConsultaFolioFactura", New Object() {letraFolio, noEstacion})(0), Integer)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtenerCatalogo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtenerCatalogo(ByVal catalogo As Catalogos) As CatalogoGenerico()
            ' The Catalogos value is written as its member name, such as Paises, not as its number
            ' 3, so the service sees the same text however the enum is ordered.
            Return CType(Me.Invoke("ObtenerCatalogo", New Object() {catalogo})(0), CatalogoGenerico())
        End Function

        <SoapDocumentMethod("http://tempuri.org/ListaCiudades", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ListaCiudades() As Ciudad()
            ' Returns every city as Ciudad records; this call has no filter argument.
            Return CType(Me.Invoke("ListaCiudades", New Object() {})(0), Ciudad())
        End Function

        ''' <summary>Payment types (Clave = ID, Valor = name), for 012's frmPopUpGuardaFactura.</summary>
        <SoapDocumentMethod("http://tempuri.org/ListaTipos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ListaTipos() As CatalogoGenerico()
            ' Returns the same CatalogoGenerico shape as ObtenerCatalogo, so its Clave strings
            ' need converting for the Integer idTipoPago of GuardaFactura.
            Return CType(Me.Invoke("ListaTipos", New Object() {})(0), CatalogoGenerico())
        End Function

        ''' <summary>Banks (Clave = ID, Valor = name), for 012's frmPopUpGuardaFactura.</summary>
        <SoapDocumentMethod("http://tempuri.org/ObtenerBancos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtenerBancos() As CatalogoGenerico()
            ' Clave is converted the same way for the Integer banco argument of GuardaFactura.
            Return CType(Me.Invoke("ObtenerBancos", New Object() {})(0), CatalogoGenerico())
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtenerAviso", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtenerAviso() As String
            ' Takes no arguments; the notice text is element 0.
            Return CType(Me.Invoke("ObtenerAviso", New Object() {})(0), String)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtieneTicket", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneTicket(ByVal transaccion As Integer, ByVal noEstacion As Integer, ByVal iva As Decimal, ByVal limite As Integer) As Ticket
            ' iva is a Decimal and goes as xs:decimal. transaccion, noEstacion and limite are
            ' Integers, and the array order must stay as declared.
            Return CType(Me.Invoke("ObtieneTicket", New Object() {transaccion, noEstacion, iva, limite})(0), Ticket)
        End Function

        <SoapDocumentMethod("http://tempuri.org/PrecioProducto", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function PrecioProducto(ByVal producto As Integer, ByVal noEstacion As Integer, ByVal fecha As Date) As Decimal
            ' fecha goes as xs:dateTime, so its time of day travels with the date. producto and
            ' noEstacion come before it in the array, as declared.
            Return CType(Me.Invoke("PrecioProducto", New Object() {producto, noEstacion, fecha})(0), Decimal)
        End Function

        <SoapDocumentMethod("http://tempuri.org/PrecioUnitario", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function PrecioUnitario(ByVal producto As Integer, ByVal iva As Decimal, ByVal fecha As Date, ByVal precio As Decimal) As Decimal
            ' Unlike PrecioProducto, this call takes no station number but takes an iva rate and a
            ' precio, in the order producto, iva, fecha, precio.
            Return CType(Me.Invoke("PrecioUnitario", New Object() {producto, iva, fecha, precio})(0), Decimal)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtieneHistorialFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneHistorialFactura(ByVal tipo As Integer, ByVal factura As Integer, ByVal letraFolio As String, ByVal rfc As String, ByVal fechaInicial As Date, ByVal fechaFinal As Date) As FacturaHistorial()
            ' All six filters are always sent. The Integer and Date ones cannot be left out,
            ' because value types have no Nothing.
            Return CType(Me.Invoke("ObtieneHistorialFactura", New Object() {tipo, factura, letraFolio, rfc, fechaInicial, fechaFinal})(0), FacturaHistorial())
        End Function

        <SoapDocumentMethod("http://tempuri.org/CancelarFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function CancelarFactura(ByVal rfc As String, ByVal letraFolio As String, ByVal factura As Integer, ByVal usuario As String, ByVal equipo As String, ByVal motivo As Integer) As Resultado
            ' Failures can come back two ways: as a Resultado whose Codigo is not 0, or as a
            ' thrown SoapException.
            Return CType(Me.Invoke("CancelarFactura", New Object() {rfc, letraFolio, factura, usuario, equipo, motivo})(0), Resultado)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtieneAddenda", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneAddenda(ByVal rfc As String, ByVal numeroVale As String, ByVal efectivo As String) As String
            ' Takes rfc, numeroVale and efectivo, all Strings, and returns a String, the same type
            ' as FacturaEnc.ADDENDA.
            Return CType(Me.Invoke("ObtieneAddenda", New Object() {rfc, numeroVale, efectivo})(0), String)
        End Function

        <SoapDocumentMethod("http://tempuri.org/GuardaFacturaCredito", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function GuardaFacturaCredito(ByVal encabezado As FacturaEnc, ByVal detalle As FacturaDet(), ByVal clienteWelridor As Integer, ByVal area As Integer, ByVal intEstacion As Integer, ByVal diasCredito As Integer) As Resultado
            ' Takes the same six arguments as GuardaFacturaOtros, in the same order. Only the
            ' SOAPAction and the element name decide which operation the service runs, and both
            ' calls return a Resultado carrying the folio fields.
            Return CType(Me.Invoke("GuardaFacturaCredito", New Object() {encabezado, detalle, clienteWelridor, area, intEstacion, diasCredito})(0), Resultado)
        End Function

        <SoapDocumentMethod("http://tempuri.org/GuardaFacturaOtros", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function GuardaFacturaOtros(ByVal encabezado As FacturaEnc, ByVal detalle As FacturaDet(), ByVal clienteWelridor As Integer, ByVal area As Integer, ByVal intEstacion As Integer, ByVal diasCredito As Integer) As Resultado
            ' The signature is identical to GuardaFacturaCredito, so calling one in place of the
            ' other would still compile.
            Return CType(Me.Invoke("GuardaFacturaOtros", New Object() {encabezado, detalle, clienteWelridor, area, intEstacion, diasCredito})(0), Resultado)
        End Function

        <SoapDocumentMethod("http://tempuri.org/AgregarEnvio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub AgregarEnvio(ByVal letraFolio As String, ByVal noFactura As Integer, ByVal correo As String, ByVal rfcEmpresa As String)
            ' A Sub, so no folio or Resultado comes back; only exceptions report failure.
            Me.Invoke("AgregarEnvio", New Object() {letraFolio, noFactura, correo, rfcEmpresa})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/ObtieneCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneCliente(ByVal valor As String, ByVal opcion As Integer, ByVal tipo As Integer) As Cliente
            ' Returns one Cliente for valor, opcion and tipo, sent in that order.
            Return CType(Me.Invoke("ObtieneCliente", New Object() {valor, opcion, tipo})(0), Cliente)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtieneClienteGARRIDOR", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneClienteGARRIDOR(ByVal valor As String, ByVal opcion As Integer, ByVal tipo As Integer) As Cliente
            ' Has the same signature as ObtieneCliente; only the SOAPAction and the element name
            ' differ.
            Return CType(Me.Invoke("ObtieneClienteGARRIDOR", New Object() {valor, opcion, tipo})(0), Cliente)
        End Function

        <SoapDocumentMethod("http://tempuri.org/BuscaClientes", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function BuscaClientes(ByVal valor As String, ByVal tipo As Integer) As BusquedaCliente()
            ' Returns only RFC and NombreFiscal per match, as BusquedaCliente records.
            Return CType(Me.Invoke("BuscaClientes", New Object() {valor, tipo})(0), BusquedaCliente())
        End Function

        <SoapDocumentMethod("http://tempuri.org/ValidaClienteCredito", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ValidaClienteCredito(ByVal clienteUnico As Integer, ByVal intZona As Integer, ByVal intEstacion As Integer) As String
            ' Returns a String rather than a Boolean, so callers read the text of the answer.
            Return CType(Me.Invoke("ValidaClienteCredito", New Object() {clienteUnico, intZona, intEstacion})(0), String)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtieneClienteCredito", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneClienteCredito(ByVal noEmpresa As Integer, ByVal intEstacion As Integer, ByVal rfc As String, ByVal area As Integer, ByVal intZona As Integer) As ClienteCredito
            ' Takes five arguments in the order noEmpresa, intEstacion, rfc, area, intZona, and
            ' the array must follow that order.
            Return CType(Me.Invoke("ObtieneClienteCredito", New Object() {noEmpresa, intEstacion, rfc, area, intZona})(0), ClienteCredito)
        End Function

        <SoapDocumentMethod("http://tempuri.org/AltaCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function AltaCliente(ByVal cliente As Cliente, ByVal direccion As Direccion, ByVal correo As Correo) As Resultado
            ' The three objects go as separate child elements of one request. Among the Alta and
            ' Agrega calls, only this one returns a Resultado.
            Return CType(Me.Invoke("AltaCliente", New Object() {cliente, direccion, correo})(0), Resultado)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ModificaCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub ModificaCliente(ByVal cliente As Cliente)
            ' Returns nothing, unlike AltaCliente, so a rejected change shows only as an
            ' exception.
            Me.Invoke("ModificaCliente", New Object() {cliente})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/ObtieneDirecciones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneDirecciones(ByVal idCliente As Integer) As Direccion()
            ' Returns the Direccion records for one customer ID as an array.
            Return CType(Me.Invoke("ObtieneDirecciones", New Object() {idCliente})(0), Direccion())
        End Function

        <SoapDocumentMethod("http://tempuri.org/AltaDireccion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub AltaDireccion(ByVal direcciones As Direccion())
            ' Sends several Direccion records in one call; the array is written as one element
            ' with a child per item.
            Me.Invoke("AltaDireccion", New Object() {direcciones})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/ModificaDireccion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub ModificaDireccion(ByVal direcciones As Direccion())
            ' Uses the same array form as AltaDireccion.
            Me.Invoke("ModificaDireccion", New Object() {direcciones})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/ObtieneCorreos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneCorreos(ByVal idCliente As Integer) As Correo()
            ' Lists the Correo records of one customer ID.
            Return CType(Me.Invoke("ObtieneCorreos", New Object() {idCliente})(0), Correo())
        End Function

        <SoapDocumentMethod("http://tempuri.org/AltaCorreo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub AltaCorreo(ByVal correos As Correo())
            ' Each item's Correo1 value is written in a Correo element, because of the attribute
            ' on that property.
            Me.Invoke("AltaCorreo", New Object() {correos})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/ModificaCorreos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub ModificaCorreos(ByVal correos As Correo())
            ' Uses the same array form as AltaCorreo.
            Me.Invoke("ModificaCorreos", New Object() {correos})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/EliminaCorreos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub EliminaCorreos(ByVal idCorreo As Integer)
            ' Takes a single Integer, unlike AltaCorreo and ModificaCorreos, so deletion works one
            ' ID at a time.
            Me.Invoke("EliminaCorreos", New Object() {idCorreo})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/ConsultaRazonSocial", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ConsultaRazonSocial(ByVal rfc As String) As String()
            ' Returns a String array for one rfc; GuardarRazonSocial sends the same shape back.
            Return CType(Me.Invoke("ConsultaRazonSocial", New Object() {rfc})(0), String())
        End Function

        <SoapDocumentMethod("http://tempuri.org/GuardarRazonSocial", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub GuardarRazonSocial(ByVal rfc As String, ByVal razones As String())
            ' The whole string array is sent in one call, along with the rfc.
            Me.Invoke("GuardarRazonSocial", New Object() {rfc, razones})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/ObtenerApoderado", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtenerApoderado(ByVal idCliente As Integer) As Apoderado
            ' Returns a single Apoderado for the customer ID, not an array.
            Return CType(Me.Invoke("ObtenerApoderado", New Object() {idCliente})(0), Apoderado)
        End Function

        <SoapDocumentMethod("http://tempuri.org/AgregarApoderado", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub AgregarApoderado(ByVal apoderado As Apoderado)
            ' Sends the whole Apoderado; its FechaNac always travels as a Date value.
            Me.Invoke("AgregarApoderado", New Object() {apoderado})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/QuitaApoderado", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub QuitaApoderado(ByVal idCliente As Integer)
            ' Takes only the customer ID, matching the single Apoderado that ObtenerApoderado
            ' returns.
            Me.Invoke("QuitaApoderado", New Object() {idCliente})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/AgregarAnexo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub AgregarAnexo(ByVal anexo As ClienteAnexo)
            ' Sends the whole ClienteAnexo; ObtenerAnexo reads it back and QuitaAnexo removes it
            ' by customer ID.
            Me.Invoke("AgregarAnexo", New Object() {anexo})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/QuitaAnexo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub QuitaAnexo(ByVal idCliente As Integer)
            Me.Invoke("QuitaAnexo", New Object() {idCliente})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/ObtenerCodigos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtenerCodigos(ByVal idCliente As Integer) As CodigoBarra()
            ' Returns the CodigoBarra records of one customer.
            Return CType(Me.Invoke("ObtenerCodigos", New Object() {idCliente})(0), CodigoBarra())
        End Function

        <SoapDocumentMethod("http://tempuri.org/AgregarCodigo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub AgregarCodigo(ByVal codigo As CodigoBarra)
            ' Sends one CodigoBarra; this call has no array form.
            Me.Invoke("AgregarCodigo", New Object() {codigo})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/QuitarCodigos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub QuitarCodigos(ByVal idCliente As Integer, ByVal codigo As String)
            ' Removal needs both the customer ID and the code text.
            Me.Invoke("QuitarCodigos", New Object() {idCliente, codigo})
        End Sub

        <SoapDocumentMethod("http://tempuri.org/RegistrarMovimientos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Sub RegistrarMovimientos(ByVal usuario As String, ByVal movimiento As String, ByVal xml As String)
            ' xml is a String, so XmlSerializer escapes its angle brackets and ampersands. The
            ' service receives it as text inside one element, not as nested markup.
            Me.Invoke("RegistrarMovimientos", New Object() {usuario, movimiento, xml})
        End Sub

        ' --- Credit invoices of 005 DalmeVel: the Envios list and the print data ---

        <SoapDocumentMethod("http://tempuri.org/ListaFacturaCreditos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ListaFacturaCreditos(ByVal noEstacion As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal folioInicial As Integer, ByVal folioFinal As Integer, ByVal serie As String, ByVal rfc As String) As FacturaCredito()
            ' Takes seven filters in the order noEstacion, fechaInicial, fechaFinal, folioInicial,
            ' folioFinal, serie, rfc, and each value in the array must keep its position.
            Return CType(Me.Invoke("ListaFacturaCreditos", New Object() {noEstacion, fechaInicial, fechaFinal, folioInicial, folioFinal, serie, rfc})(0), FacturaCredito())
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtieneDatosFacturaImp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneDatosFacturaImp(ByVal noFactura As Integer, ByVal letraFolio As String, ByVal rfcEmpresa As String) As FacturaImpresion
            ' The argument order is noFactura, letraFolio, rfcEmpresa, the reverse of
            ' ObtieneDetalleHistorialFactura, although both calls return FacturaImpresion.
            Return CType(Me.Invoke("ObtieneDatosFacturaImp", New Object() {noFactura, letraFolio, rfcEmpresa})(0), FacturaImpresion)
        End Function

        ' Facturacion de tickets, aditivos, vales y manuales (012 GARRIDOR)

        ''' <summary>The vouchers a station sells (Producto = description, Total = face value).</summary>
        <SoapDocumentMethod("http://tempuri.org/ObtenerValesXEstacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtenerValesXEstacion(ByVal noEstacion As Integer) As Ticket()
            ' The vouchers come back as Ticket records, the same type ObtieneTicket returns.
            Return CType(Me.Invoke("ObtenerValesXEstacion", New Object() {noEstacion})(0), Ticket())
        End Function

        ''' <summary>Saves an invoice with its lines and the payment chosen; Resultado gives its folio.</summary>
        <SoapDocumentMethod("http://tempuri.org/GuardaFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function GuardaFactura(ByVal encabezado As FacturaEnc, ByVal detalle As FacturaDet(), ByVal idTipoPago As Integer, ByVal banco As Integer, ByVal referencia As String) As Resultado
            ' Takes five arguments: the header, the line array, then idTipoPago and banco as
            ' Integers and referencia as text.
            Return CType(Me.Invoke("GuardaFactura", New Object() {encabezado, detalle, idTipoPago, banco, referencia})(0), Resultado)
        End Function

        ' Consultas, cancelacion, reimpresion, vales y configuracion (012 GARRIDOR)

        <SoapDocumentMethod("http://tempuri.org/ObtieneDetalleHistorialFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneDetalleHistorialFactura(ByVal rfcEmpresa As String, ByVal letraFolio As String, ByVal noFactura As Integer) As FacturaImpresion
            ' rfcEmpresa comes first here, as in ReenviarFactura, ReemiteFactura and
            ' ObtieneValesDatosImp.
            Return CType(Me.Invoke("ObtieneDetalleHistorialFactura", New Object() {rfcEmpresa, letraFolio, noFactura})(0), FacturaImpresion)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ReenviarFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ReenviarFactura(ByVal rfcEmpresa As String, ByVal letraFolio As String, ByVal noFactura As Integer, ByVal correo As String) As Resultado
            ' Adds a correo String to the rfcEmpresa, letraFolio, noFactura triple and returns a
            ' Resultado.
            Return CType(Me.Invoke("ReenviarFactura", New Object() {rfcEmpresa, letraFolio, noFactura, correo})(0), Resultado)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ReemiteFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ReemiteFactura(ByVal rfcEmpresa As String, ByVal letraFolio As String, ByVal noFactura As Integer) As String
            ' Returns a String, not a Resultado, unlike ReenviarFactura.
            Return CType(Me.Invoke("ReemiteFactura", New Object() {rfcEmpresa, letraFolio, noFactura})(0), String)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtieneValesDatosImp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtieneValesDatosImp(ByVal rfcEmpresa As String, ByVal letraFolio As String, ByVal noFactura As Integer) As Vale()
            ' Returns the Vale array for one invoice, identified by rfcEmpresa, letraFolio and
            ' noFactura.
            Return CType(Me.Invoke("ObtieneValesDatosImp", New Object() {rfcEmpresa, letraFolio, noFactura})(0), Vale())
        End Function

        <SoapDocumentMethod("http://tempuri.org/ReportesVales", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ReportesVales(ByVal zona As Integer, ByVal anio As Integer, ByVal mes As Integer) As Vale()
            ' Filters by zona, with anio and mes as separate Integers rather than a Date range.
            Return CType(Me.Invoke("ReportesVales", New Object() {zona, anio, mes})(0), Vale())
        End Function

        <SoapDocumentMethod("http://tempuri.org/ReporteClientesVales", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ReporteClientesVales(ByVal rfcEmpresa As String) As ClienteVales()
            ' Takes only rfcEmpresa and returns ClienteVales rows.
            Return CType(Me.Invoke("ReporteClientesVales", New Object() {rfcEmpresa})(0), ClienteVales())
        End Function

        <SoapDocumentMethod("http://tempuri.org/ConsumirVales", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ConsumirVales(ByVal codigo As String, ByVal noEstacion As Integer, ByVal fecha As Date, ByVal usuario As String) As Resultado
            ' fecha goes as xs:dateTime, and the outcome comes back as a Resultado.
            Return CType(Me.Invoke("ConsumirVales", New Object() {codigo, noEstacion, fecha, usuario})(0), Resultado)
        End Function

        <SoapDocumentMethod("http://tempuri.org/ObtenerAnexo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function ObtenerAnexo(ByVal idCliente As Integer) As ClienteAnexo
            ' Pairs with AgregarAnexo and QuitaAnexo, which are also keyed by the customer ID.
            Return CType(Me.Invoke("ObtenerAnexo", New Object() {idCliente})(0), ClienteAnexo)
        End Function

    End Class

End Namespace
