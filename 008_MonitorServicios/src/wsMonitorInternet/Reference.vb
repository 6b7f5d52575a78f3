' A SOAP client proxy through which the monitoring program calls a remote web service. It can
' list, query, start and stop services, list, fetch and delete log and other files, and query or
' act on invoices. Each remote operation is exposed in three parts: a blocking method that calls
' Invoke and casts the first result; an async overload pair that calls InvokeAsync with a lazily
' cached callback delegate; and a private handler that turns the base class's
' InvokeCompletedEventArgs into a typed Completed event. Every operation names the
' AuthenticationValue property as its SOAP header, so whatever that property holds is sent with
' each call. The endpoint comes from application settings, and the Url and UseDefaultCredentials
' properties share one flag that decides whether default credentials are switched off when the
' endpoint moves from a local address to a remote one.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsMonitorInternet
    
    ''' <summary>
    ''' The binding attribute gives the binding name and XML namespace that qualify every
    ''' operation's request and response elements. DebuggerStepThrough makes the debugger skip these
    ''' bodies when stepping into a call. All the real sending, serializing and receiving happens in
    ''' the SoapHttpClientProtocol base class; this class only supplies metadata and thin wrappers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Backing store for AuthenticationValue. Every SoapHeader attribute in this class refers
        ''' to the property by its name as a string, so renaming the property without updating all
        ''' those strings makes the proxy fail at run time.
        ''' </summary>
        Private authenticationValueField As Authentication
        
        ''' <summary>
        ''' One SendOrPostCallback field per operation follows. Each field stays Nothing until the
        ''' first async call of its operation, which stores a delegate to the matching private
        ''' handler. Every later async call of that operation reuses the same delegate instead of
        ''' creating a new one.
        ''' </summary>
        Private ServiciosV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private EstadoServicioV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private IniciarServicioV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private DetenerServicioV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarTODOSARCHIVOSV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ArchivosLogV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerArchivoV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarArchivoV2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaServicioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModificaServicioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EstadoServicioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private IniciarServicioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarArchivosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DetenerServicioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneFacturasXEmitirOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneDatosMonitorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneFacturasXEnviarOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneErroresOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneFacturas8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneFacturasROperationCompleted As System.Threading.SendOrPostCallback
        
        Private ServiciosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReenviarErroresOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CambiarEstatusA8OperationCompleted As System.Threading.SendOrPostCallback
        
        Private MarcarFacturaEnviadaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReenviarFacturaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReprocesaFacturaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ArchivosLogOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerArchivoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarArchivoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BorrarPDFOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtieneFacturasGraficaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FacturasXEmitirOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReiniciarUnidadVirtualOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReFacturarOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the choice of default credentials counts as made on purpose: the caller set
        ''' UseDefaultCredentials, or the constructor found a non-local endpoint. While it is False,
        ''' the Url setter may switch default credentials off by itself.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Loads the endpoint from settings, then turns default credentials on only when that
        ''' endpoint is a local address on a high port.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' This assignment goes through the shadowing Url setter below, not straight to the
            ' base class. At this moment useDefaultCredentialsSetExplicitly still holds its
            ' default of False, so the setter's rule depends only on whether the base class's
            ' current Url counts as local.
            Me.Url = My.MySettings.Default.Monitor_Servicios_wsMonitorInternet_Service1
            ' Worked case: a localhost address on port 8080 gives True, so default credentials are
            ' turned on. The same host on port 80, or any other host name, gives False.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This calls the shadowing setter, which also sets
                ' useDefaultCredentialsSetExplicitly to True as a side effect.
                Me.UseDefaultCredentials = true
                ' This must come after the line above. It resets the flag the setter just raised,
                ' so the credentials count as implicit. If the two lines were swapped, the flag
                ' would stay True and a later move to a remote Url would keep default credentials
                ' on.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint, credentials keep the base default and are marked as
                ' explicit. The Url setter only acts while this flag is False, so it never
                ' switches credentials for this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Holds the object sent as the SOAP header on every operation of this class. For a
        ''' synchronous call, the header carries whatever the property holds when the call is made,
        ''' so a new value affects only later calls.
        ''' </summary>
        Public Property AuthenticationValue() As Authentication
            Get
                Return Me.authenticationValueField
            End Get
            Set
                Me.authenticationValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' This property shadows the base one rather than overriding it. Its credential rule runs
        ''' only when the URL is assigned through a Service1-typed reference. Assigning through a
        ''' SoapHttpClientProtocol reference bypasses the rule and writes the base property
        ''' directly.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are dropped only when all three conditions hold: the current
                ' URL is local, nobody has set credentials explicitly, and the new URL is not
                ' local. Example: an instance built with a localhost port-8080 endpoint has
                ' credentials on and the flag False; setting Url to a remote host then switches
                ' credentials off. The same move after the caller has assigned
                ' UseDefaultCredentials leaves the credentials alone.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes the base property directly so the explicit flag stays False.
                    ' Going through the shadowing setter would mark the automatic change as the
                    ' caller's choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new value is stored only after the check, because the check has to read the
                ' old URL from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' This shadows the base property so that any assignment made through this class also
        ''' records that the credentials were chosen on purpose.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' After construction, nothing in this class sets the flag back to False. One
                ' explicit assignment therefore turns off the Url setter's automatic switch for
                ' the rest of the instance's life.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' One event per operation follows, raised by the matching private handler when an async
        ''' call ends. Operations that return a value raise a typed args object built from the
        ''' result array. BorrarArchivoV2, ReenviarErrores, CambiarEstatusA8, MarcarFacturaEnviada,
        ''' ReenviarFactura, ReprocesaFactura, BorrarArchivo, BorrarPDF and ReFacturar return
        ''' nothing, so they raise plain AsyncCompletedEventArgs.
        ''' </summary>
        Public Event ServiciosV2Completed As ServiciosV2CompletedEventHandler
        
        Public Event EstadoServicioV2Completed As EstadoServicioV2CompletedEventHandler
        
        Public Event IniciarServicioV2Completed As IniciarServicioV2CompletedEventHandler
        
        Public Event DetenerServicioV2Completed As DetenerServicioV2CompletedEventHandler
        
        Public Event BorrarTODOSARCHIVOSV2Completed As BorrarTODOSARCHIVOSV2CompletedEventHandler
        
        Public Event ArchivosLogV2Completed As ArchivosLogV2CompletedEventHandler
        
        Public Event ObtenerArchivoV2Completed As ObtenerArchivoV2CompletedEventHandler
        
        Public Event BorrarArchivoV2Completed As BorrarArchivoV2CompletedEventHandler
        
        Public Event InsertaServicioCompleted As InsertaServicioCompletedEventHandler
        
        Public Event ModificaServicioCompleted As ModificaServicioCompletedEventHandler
        
        Public Event EstadoServicioCompleted As EstadoServicioCompletedEventHandler
        
        Public Event IniciarServicioCompleted As IniciarServicioCompletedEventHandler
        
        Public Event BorrarArchivosCompleted As BorrarArchivosCompletedEventHandler
        
        Public Event DetenerServicioCompleted As DetenerServicioCompletedEventHandler
        
        Public Event ObtieneFacturasXEmitirCompleted As ObtieneFacturasXEmitirCompletedEventHandler
        
        Public Event ObtieneDatosMonitorCompleted As ObtieneDatosMonitorCompletedEventHandler
        
        Public Event ObtieneFacturasXEnviarCompleted As ObtieneFacturasXEnviarCompletedEventHandler
        
        Public Event ObtieneErroresCompleted As ObtieneErroresCompletedEventHandler
        
        Public Event ObtieneFacturas8Completed As ObtieneFacturas8CompletedEventHandler
        
        Public Event ObtieneFacturasRCompleted As ObtieneFacturasRCompletedEventHandler
        
        Public Event ServiciosCompleted As ServiciosCompletedEventHandler
        
        Public Event ReenviarErroresCompleted As ReenviarErroresCompletedEventHandler
        
        Public Event CambiarEstatusA8Completed As CambiarEstatusA8CompletedEventHandler
        
        Public Event MarcarFacturaEnviadaCompleted As MarcarFacturaEnviadaCompletedEventHandler
        
        Public Event ReenviarFacturaCompleted As ReenviarFacturaCompletedEventHandler
        
        Public Event ReprocesaFacturaCompleted As ReprocesaFacturaCompletedEventHandler
        
        Public Event ArchivosLogCompleted As ArchivosLogCompletedEventHandler
        
        Public Event ObtenerArchivoCompleted As ObtenerArchivoCompletedEventHandler
        
        Public Event BorrarArchivoCompleted As BorrarArchivoCompletedEventHandler
        
        Public Event BorrarPDFCompleted As BorrarPDFCompletedEventHandler
        
        Public Event ObtieneFacturasGraficaCompleted As ObtieneFacturasGraficaCompletedEventHandler
        
        Public Event FacturasXEmitirCompleted As FacturasXEmitirCompletedEventHandler
        
        Public Event ReiniciarUnidadVirtualCompleted As ReiniciarUnidadVirtualCompletedEventHandler
        
        Public Event ReFacturarCompleted As ReFacturarCompletedEventHandler
        
        ''' <summary>
        ''' Blocking call to the remote ServiciosV2 operation with no arguments; it returns an array
        ''' of clsServicio. The header attribute makes the base class send AuthenticationValue. The
        ''' method attribute sets the SOAPAction, the request and response namespaces, and the
        ''' literal, wrapped message shape, in which parameters sit inside one element named after
        ''' the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ServiciosV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServiciosV2() As clsServicio()
            ' Invoke finds this method's metadata by the name string, so the string must match the
            ' method's own name exactly. New Object(-1) {} has upper bound -1, which means zero
            ' elements, matching the empty parameter list. Invoke blocks the calling thread until
            ' the response arrives, and it throws on a SOAP fault or a transport failure.
            Dim results() As Object = Me.Invoke("ServiciosV2", New Object(-1) {})
            ' results(0) holds the deserialized return element. Any further slots would carry
            ' ByRef parameters, and this operation has none.
            Return CType(results(0),clsServicio())
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state, so a handler cannot tell several concurrent
        ''' ServiciosV2 calls apart by state.
        ''' </summary>
        Public Overloads Sub ServiciosV2Async()
            Me.ServiciosV2Async(Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call and returns at once. The userState object comes back unchanged in the
        ''' Completed event, and CancelAsync uses it to find this call.
        ''' </summary>
        Public Overloads Sub ServiciosV2Async(ByVal userState As Object)
            ' The delegate is built on the first async call of this operation and kept in the
            ' field for every later one.
            If (Me.ServiciosV2OperationCompleted Is Nothing) Then
                Me.ServiciosV2OperationCompleted = AddressOf Me.OnServiciosV2OperationCompleted
            End If
            ' Uses the same operation name as the blocking method, so the async request carries
            ' the same header, SOAPAction and namespaces declared on ServiciosV2.
            Me.InvokeAsync("ServiciosV2", New Object(-1) {}, Me.ServiciosV2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion notice. It is delivered through the synchronization
        ''' context captured when InvokeAsync ran, so a call started on a Windows Forms thread
        ''' completes on that thread.
        ''' </summary>
        Private Sub OnServiciosV2OperationCompleted(ByVal arg As Object)
            ' ServiciosV2CompletedEvent is the hidden delegate field that Visual Basic creates for
            ' the ServiciosV2Completed event. When no handler is attached, no args object is built
            ' and the result is dropped.
            If (Not (Me.ServiciosV2CompletedEvent) Is Nothing) Then
                ' The callback parameter is typed Object; the base class passes an
                ' InvokeCompletedEventArgs, and this cast recovers it.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is the same array the blocking path returns. When the call failed, Error
                ' is set; when it was cancelled, Cancelled is True. A handler must check both
                ' before it uses the result.
                RaiseEvent ServiciosV2Completed(Me, New ServiciosV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a clsServicio followed by a Servers value and returns an Estados value. The two
        ''' attributes appear in the opposite order from ServiciosV2; their order has no effect.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/EstadoServicioV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Function EstadoServicioV2(ByVal Servicio As clsServicio, ByVal Server As Servers) As Estados
            ' Invoke serializes this array by position against EstadoServicioV2's parameter list.
            ' If Servicio and Server were swapped here, each value would be matched to the wrong
            ' parameter type.
            Dim results() As Object = Me.Invoke("EstadoServicioV2", New Object() {Servicio, Server})
            ' With Option Strict Off, CType converts the deserialized return element to Estados.
            Return CType(results(0),Estados)
        End Function
        
        Public Overloads Sub EstadoServicioV2Async(ByVal Servicio As clsServicio, ByVal Server As Servers)
            ' Forwards with Nothing as the user state.
            Me.EstadoServicioV2Async(Servicio, Server, Nothing)
        End Sub
        
        Public Overloads Sub EstadoServicioV2Async(ByVal Servicio As clsServicio, ByVal Server As Servers, ByVal userState As Object)
            If (Me.EstadoServicioV2OperationCompleted Is Nothing) Then
                Me.EstadoServicioV2OperationCompleted = AddressOf Me.OnEstadoServicioV2OperationCompleted
            End If
            ' The argument array is built in the same order as in the blocking method, so both
            ' paths send identical requests.
            Me.InvokeAsync("EstadoServicioV2", New Object() {Servicio, Server}, Me.EstadoServicioV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnEstadoServicioV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.EstadoServicioV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the whole result array; the typed args class receives the Estados value
                ' inside it.
                RaiseEvent EstadoServicioV2Completed(Me, New EstadoServicioV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Blocking call with the same clsServicio and Servers pair as EstadoServicioV2. The reply
        ''' is a single String, passed back as received.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IniciarServicioV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function IniciarServicioV2(ByVal Servicio As clsServicio, ByVal Server As Servers) As String
            ' The parameter order Servicio, Server matches this method's own signature, which
            ' Invoke uses for serialization.
            Dim results() As Object = Me.Invoke("IniciarServicioV2", New Object() {Servicio, Server})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub IniciarServicioV2Async(ByVal Servicio As clsServicio, ByVal Server As Servers)
            Me.IniciarServicioV2Async(Servicio, Server, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state is returned in IniciarServicioV2Completed and is the key that CancelAsync
        ''' matches.
        ''' </summary>
        Public Overloads Sub IniciarServicioV2Async(ByVal Servicio As clsServicio, ByVal Server As Servers, ByVal userState As Object)
            If (Me.IniciarServicioV2OperationCompleted Is Nothing) Then
                Me.IniciarServicioV2OperationCompleted = AddressOf Me.OnIniciarServicioV2OperationCompleted
            End If
            Me.InvokeAsync("IniciarServicioV2", New Object() {Servicio, Server}, Me.IniciarServicioV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnIniciarServicioV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.IniciarServicioV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The handler raises the event only when at least one subscriber is attached to
                ' IniciarServicioV2Completed.
                RaiseEvent IniciarServicioV2Completed(Me, New IniciarServicioV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as IniciarServicioV2, a clsServicio and a Servers value, but it
        ''' targets the DetenerServicioV2 operation and returns its String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DetenerServicioV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DetenerServicioV2(ByVal Servicio As clsServicio, ByVal Server As Servers) As String
            ' The operation name string and the method name must stay identical for Invoke to find
            ' the attributes above.
            Dim results() As Object = Me.Invoke("DetenerServicioV2", New Object() {Servicio, Server})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DetenerServicioV2Async(ByVal Servicio As clsServicio, ByVal Server As Servers)
            Me.DetenerServicioV2Async(Servicio, Server, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached in DetenerServicioV2OperationCompleted on the first call.
        ''' </summary>
        Public Overloads Sub DetenerServicioV2Async(ByVal Servicio As clsServicio, ByVal Server As Servers, ByVal userState As Object)
            If (Me.DetenerServicioV2OperationCompleted Is Nothing) Then
                Me.DetenerServicioV2OperationCompleted = AddressOf Me.OnDetenerServicioV2OperationCompleted
            End If
            Me.InvokeAsync("DetenerServicioV2", New Object() {Servicio, Server}, Me.DetenerServicioV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnDetenerServicioV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.DetenerServicioV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args object receives Results together with Error, Cancelled and
                ' UserState.
                RaiseEvent DetenerServicioV2Completed(Me, New DetenerServicioV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a clsServicio and a Servers value to BorrarTODOSARCHIVOSV2 and returns the String
        ''' reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BorrarTODOSARCHIVOSV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BorrarTODOSARCHIVOSV2(ByVal Servicio As clsServicio, ByVal Server As Servers) As String
            ' The server receives both values inside one wrapper element named after the
            ' operation, because of the wrapped parameter style.
            Dim results() As Object = Me.Invoke("BorrarTODOSARCHIVOSV2", New Object() {Servicio, Server})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BorrarTODOSARCHIVOSV2Async(ByVal Servicio As clsServicio, ByVal Server As Servers)
            Me.BorrarTODOSARCHIVOSV2Async(Servicio, Server, Nothing)
        End Sub
        
        ''' <summary>
        ''' Passing the same userState object to two overlapping calls would give handlers no way to
        ''' tell them apart.
        ''' </summary>
        Public Overloads Sub BorrarTODOSARCHIVOSV2Async(ByVal Servicio As clsServicio, ByVal Server As Servers, ByVal userState As Object)
            If (Me.BorrarTODOSARCHIVOSV2OperationCompleted Is Nothing) Then
                Me.BorrarTODOSARCHIVOSV2OperationCompleted = AddressOf Me.OnBorrarTODOSARCHIVOSV2OperationCompleted
            End If
            Me.InvokeAsync("BorrarTODOSARCHIVOSV2", New Object() {Servicio, Server}, Me.BorrarTODOSARCHIVOSV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnBorrarTODOSARCHIVOSV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.BorrarTODOSARCHIVOSV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Built only when a subscriber exists, so an unhandled completion costs no
                ' allocation.
                RaiseEvent BorrarTODOSARCHIVOSV2Completed(Me, New BorrarTODOSARCHIVOSV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a String array for the given clsServicio and Servers pair. A reply without the
        ''' array element leaves results(0) as Nothing, which the cast passes through unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchivosLogV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Function ArchivosLogV2(ByVal Servicio As clsServicio, ByVal Server As Servers) As String()
            ' The array order Servicio, Server follows this method's own parameter list.
            Dim results() As Object = Me.Invoke("ArchivosLogV2", New Object() {Servicio, Server})
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub ArchivosLogV2Async(ByVal Servicio As clsServicio, ByVal Server As Servers)
            Me.ArchivosLogV2Async(Servicio, Server, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the same request without blocking; the String array arrives through
        ''' ArchivosLogV2Completed.
        ''' </summary>
        Public Overloads Sub ArchivosLogV2Async(ByVal Servicio As clsServicio, ByVal Server As Servers, ByVal userState As Object)
            If (Me.ArchivosLogV2OperationCompleted Is Nothing) Then
                Me.ArchivosLogV2OperationCompleted = AddressOf Me.OnArchivosLogV2OperationCompleted
            End If
            Me.InvokeAsync("ArchivosLogV2", New Object() {Servicio, Server}, Me.ArchivosLogV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnArchivosLogV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ArchivosLogV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args object is built from the raw result array; the String array sits
                ' in its first slot.
                RaiseEvent ArchivosLogV2Completed(Me, New ArchivosLogV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a file name plus the same clsServicio and Servers pair, in that order. The
        ''' DataType attribute on the return value makes the serializer decode the reply element
        ''' from base64 text into a Byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerArchivoV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerArchivoV2(ByVal FileName As String, ByVal Servicio As clsServicio, ByVal Server As Servers) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' FileName goes first here, matching the signature; the other file operations also put
            ' the file name before the service arguments.
            Dim results() As Object = Me.Invoke("ObtenerArchivoV2", New Object() {FileName, Servicio, Server})
            ' The bytes are the decoded content; this wrapper does not change them.
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub ObtenerArchivoV2Async(ByVal FileName As String, ByVal Servicio As clsServicio, ByVal Server As Servers)
            Me.ObtenerArchivoV2Async(FileName, Servicio, Server, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerArchivoV2Async(ByVal FileName As String, ByVal Servicio As clsServicio, ByVal Server As Servers, ByVal userState As Object)
            If (Me.ObtenerArchivoV2OperationCompleted Is Nothing) Then
                Me.ObtenerArchivoV2OperationCompleted = AddressOf Me.OnObtenerArchivoV2OperationCompleted
            End If
            ' The async request uses the same name, so the base64 decoding declared on the
            ' blocking method's return value also applies to this call's result.
            Me.InvokeAsync("ObtenerArchivoV2", New Object() {FileName, Servicio, Server}, Me.ObtenerArchivoV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerArchivoV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerArchivoV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerArchivoV2Completed(Me, New ObtenerArchivoV2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletion request with a file name, a clsServicio and a Servers value. As a Sub it
        ''' expects no return element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BorrarArchivoV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Sub BorrarArchivoV2(ByVal filename As String, ByVal Servicio As clsServicio, ByVal Server As Servers)
            ' Invoke's result array is ignored because the operation has no return value. A SOAP
            ' fault still surfaces as an exception thrown to the caller.
            Me.Invoke("BorrarArchivoV2", New Object() {filename, Servicio, Server})
        End Sub
        
        Public Overloads Sub BorrarArchivoV2Async(ByVal filename As String, ByVal Servicio As clsServicio, ByVal Server As Servers)
            Me.BorrarArchivoV2Async(filename, Servicio, Server, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the deletion without blocking; completion is reported through
        ''' BorrarArchivoV2Completed.
        ''' </summary>
        Public Overloads Sub BorrarArchivoV2Async(ByVal filename As String, ByVal Servicio As clsServicio, ByVal Server As Servers, ByVal userState As Object)
            If (Me.BorrarArchivoV2OperationCompleted Is Nothing) Then
                Me.BorrarArchivoV2OperationCompleted = AddressOf Me.OnBorrarArchivoV2OperationCompleted
            End If
            Me.InvokeAsync("BorrarArchivoV2", New Object() {filename, Servicio, Server}, Me.BorrarArchivoV2OperationCompleted, userState)
        End Sub
        
        Private Sub OnBorrarArchivoV2OperationCompleted(ByVal arg As Object)
            If (Not (Me.BorrarArchivoV2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Plain AsyncCompletedEventArgs without Results, because there is no return value
                ' to pass on.
                RaiseEvent BorrarArchivoV2Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a clsServicio to InsertaServicio and returns the Boolean reply, converted by
        ''' CType.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertaServicio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Function InsertaServicio(ByVal Servicio As clsServicio) As Boolean
            ' The argument array holds a single element, the clsServicio instance, which is
            ' serialized as the operation's only parameter.
            Dim results() As Object = Me.Invoke("InsertaServicio", New Object() {Servicio})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub InsertaServicioAsync(ByVal Servicio As clsServicio)
            Me.InsertaServicioAsync(Servicio, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Boolean result arrives later through InsertaServicioCompleted, together with any
        ''' Error.
        ''' </summary>
        Public Overloads Sub InsertaServicioAsync(ByVal Servicio As clsServicio, ByVal userState As Object)
            If (Me.InsertaServicioOperationCompleted Is Nothing) Then
                Me.InsertaServicioOperationCompleted = AddressOf Me.OnInsertaServicioOperationCompleted
            End If
            Me.InvokeAsync("InsertaServicio", New Object() {Servicio}, Me.InsertaServicioOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaServicioOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertaServicioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertaServicioCompleted(Me, New InsertaServicioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same one-argument shape as InsertaServicio, but it calls ModificaServicio and returns
        ''' that operation's Boolean reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ModificaServicio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModificaServicio(ByVal Servicio As clsServicio) As Boolean
            ' The object is serialized as it stands when Invoke runs; changes made afterwards are
            ' not sent.
            Dim results() As Object = Me.Invoke("ModificaServicio", New Object() {Servicio})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub ModificaServicioAsync(ByVal Servicio As clsServicio)
            Me.ModificaServicioAsync(Servicio, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state is passed through unchanged to ModificaServicioCompleted.
        ''' </summary>
        Public Overloads Sub ModificaServicioAsync(ByVal Servicio As clsServicio, ByVal userState As Object)
            If (Me.ModificaServicioOperationCompleted Is Nothing) Then
                Me.ModificaServicioOperationCompleted = AddressOf Me.OnModificaServicioOperationCompleted
            End If
            Me.InvokeAsync("ModificaServicio", New Object() {Servicio}, Me.ModificaServicioOperationCompleted, userState)
        End Sub
        
        Private Sub OnModificaServicioOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModificaServicioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModificaServicioCompleted(Me, New ModificaServicioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike EstadoServicioV2, it takes the service as a String and has no Servers argument.
        ''' It returns an Estados value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/EstadoServicio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstadoServicio(ByVal Servicio As String) As Estados
            ' One String element, sent under the parameter name Servicio.
            Dim results() As Object = Me.Invoke("EstadoServicio", New Object() {Servicio})
            Return CType(results(0),Estados)
        End Function
        
        Public Overloads Sub EstadoServicioAsync(ByVal Servicio As String)
            Me.EstadoServicioAsync(Servicio, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached the first time; later calls reuse it.
        ''' </summary>
        Public Overloads Sub EstadoServicioAsync(ByVal Servicio As String, ByVal userState As Object)
            If (Me.EstadoServicioOperationCompleted Is Nothing) Then
                Me.EstadoServicioOperationCompleted = AddressOf Me.OnEstadoServicioOperationCompleted
            End If
            Me.InvokeAsync("EstadoServicio", New Object() {Servicio}, Me.EstadoServicioOperationCompleted, userState)
        End Sub
        
        Private Sub OnEstadoServicioOperationCompleted(ByVal arg As Object)
            If (Not (Me.EstadoServicioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EstadoServicioCompleted(Me, New EstadoServicioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a service name as a String to IniciarServicio and returns the String reply. It has
        ''' no Servers argument, unlike IniciarServicioV2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/IniciarServicio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Function IniciarServicio(ByVal Servicio As String) As String
            ' The operation name string must match the method name so that Invoke finds this
            ' method's attributes.
            Dim results() As Object = Me.Invoke("IniciarServicio", New Object() {Servicio})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub IniciarServicioAsync(ByVal Servicio As String)
            Me.IniciarServicioAsync(Servicio, Nothing)
        End Sub
        
        Public Overloads Sub IniciarServicioAsync(ByVal Servicio As String, ByVal userState As Object)
            If (Me.IniciarServicioOperationCompleted Is Nothing) Then
                Me.IniciarServicioOperationCompleted = AddressOf Me.OnIniciarServicioOperationCompleted
            End If
            ' Same single-element argument array as the blocking call.
            Me.InvokeAsync("IniciarServicio", New Object() {Servicio}, Me.IniciarServicioOperationCompleted, userState)
        End Sub
        
        Private Sub OnIniciarServicioOperationCompleted(ByVal arg As Object)
            If (Not (Me.IniciarServicioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent IniciarServicioCompleted(Me, New IniciarServicioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Calls BorrarArchivos with no arguments and returns its String reply. Unlike
        ''' BorrarTODOSARCHIVOSV2, it names no service or server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BorrarArchivos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Function BorrarArchivos() As String
            ' Zero-length argument array, as in ServiciosV2.
            Dim results() As Object = Me.Invoke("BorrarArchivos", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BorrarArchivosAsync()
            Me.BorrarArchivosAsync(Nothing)
        End Sub
        
        Public Overloads Sub BorrarArchivosAsync(ByVal userState As Object)
            If (Me.BorrarArchivosOperationCompleted Is Nothing) Then
                Me.BorrarArchivosOperationCompleted = AddressOf Me.OnBorrarArchivosOperationCompleted
            End If
            ' Passes an empty array together with the cached callback and the caller's state.
            Me.InvokeAsync("BorrarArchivos", New Object(-1) {}, Me.BorrarArchivosOperationCompleted, userState)
        End Sub
        
        Private Sub OnBorrarArchivosOperationCompleted(ByVal arg As Object)
            If (Not (Me.BorrarArchivosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BorrarArchivosCompleted(Me, New BorrarArchivosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a service name as a String to DetenerServicio and returns the String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/DetenerServicio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DetenerServicio(ByVal Servicio As String) As String
            ' A single argument, serialized under the element name Servicio.
            Dim results() As Object = Me.Invoke("DetenerServicio", New Object() {Servicio})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DetenerServicioAsync(ByVal Servicio As String)
            Me.DetenerServicioAsync(Servicio, Nothing)
        End Sub
        
        Public Overloads Sub DetenerServicioAsync(ByVal Servicio As String, ByVal userState As Object)
            If (Me.DetenerServicioOperationCompleted Is Nothing) Then
                Me.DetenerServicioOperationCompleted = AddressOf Me.OnDetenerServicioOperationCompleted
            End If
            ' The reply arrives through DetenerServicioCompleted.
            Me.InvokeAsync("DetenerServicio", New Object() {Servicio}, Me.DetenerServicioOperationCompleted, userState)
        End Sub
        
        Private Sub OnDetenerServicioOperationCompleted(ByVal arg As Object)
            If (Not (Me.DetenerServicioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DetenerServicioCompleted(Me, New DetenerServicioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No arguments; returns an array of clsFacEmitir from ObtieneFacturasXEmitir.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneFacturasXEmitir", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Function ObtieneFacturasXEmitir() As clsFacEmitir()
            ' Empty argument array; only the SOAP header identifies the caller in this request.
            Dim results() As Object = Me.Invoke("ObtieneFacturasXEmitir", New Object(-1) {})
            Return CType(results(0),clsFacEmitir())
        End Function
        
        Public Overloads Sub ObtieneFacturasXEmitirAsync()
            Me.ObtieneFacturasXEmitirAsync(Nothing)
        End Sub
        
        Public Overloads Sub ObtieneFacturasXEmitirAsync(ByVal userState As Object)
            If (Me.ObtieneFacturasXEmitirOperationCompleted Is Nothing) Then
                Me.ObtieneFacturasXEmitirOperationCompleted = AddressOf Me.OnObtieneFacturasXEmitirOperationCompleted
            End If
            ' The array of clsFacEmitir is delivered inside the args object of
            ' ObtieneFacturasXEmitirCompleted.
            Me.InvokeAsync("ObtieneFacturasXEmitir", New Object(-1) {}, Me.ObtieneFacturasXEmitirOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneFacturasXEmitirOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtieneFacturasXEmitirCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtieneFacturasXEmitirCompleted(Me, New ObtieneFacturasXEmitirCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one String, Tipo, and returns an array of clsDatos. The string is sent as given;
        ''' this wrapper does not check it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneDatosMonitor", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneDatosMonitor(ByVal Tipo As String) As clsDatos()
            ' Tipo is the only element of the argument array.
            Dim results() As Object = Me.Invoke("ObtieneDatosMonitor", New Object() {Tipo})
            Return CType(results(0),clsDatos())
        End Function
        
        Public Overloads Sub ObtieneDatosMonitorAsync(ByVal Tipo As String)
            Me.ObtieneDatosMonitorAsync(Tipo, Nothing)
        End Sub
        
        Public Overloads Sub ObtieneDatosMonitorAsync(ByVal Tipo As String, ByVal userState As Object)
            If (Me.ObtieneDatosMonitorOperationCompleted Is Nothing) Then
                Me.ObtieneDatosMonitorOperationCompleted = AddressOf Me.OnObtieneDatosMonitorOperationCompleted
            End If
            ' The async request carries the same Tipo element as the blocking one.
            Me.InvokeAsync("ObtieneDatosMonitor", New Object() {Tipo}, Me.ObtieneDatosMonitorOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneDatosMonitorOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtieneDatosMonitorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtieneDatosMonitorCompleted(Me, New ObtieneDatosMonitorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No arguments; the reply is converted to an Integer by CType.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneFacturasXEnviar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Function ObtieneFacturasXEnviar() As Integer
            ' Empty argument array, same as the other no-argument operations.
            Dim results() As Object = Me.Invoke("ObtieneFacturasXEnviar", New Object(-1) {})
            ' With Option Strict Off, CType converts the deserialized value to Integer.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ObtieneFacturasXEnviarAsync()
            Me.ObtieneFacturasXEnviarAsync(Nothing)
        End Sub
        
        Public Overloads Sub ObtieneFacturasXEnviarAsync(ByVal userState As Object)
            If (Me.ObtieneFacturasXEnviarOperationCompleted Is Nothing) Then
                Me.ObtieneFacturasXEnviarOperationCompleted = AddressOf Me.OnObtieneFacturasXEnviarOperationCompleted
            End If
            ' The Integer arrives inside the args object of ObtieneFacturasXEnviarCompleted.
            Me.InvokeAsync("ObtieneFacturasXEnviar", New Object(-1) {}, Me.ObtieneFacturasXEnviarOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneFacturasXEnviarOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtieneFacturasXEnviarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtieneFacturasXEnviarCompleted(Me, New ObtieneFacturasXEnviarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No arguments; it calls ObtieneErrores and converts the reply to an Integer, the same way
        ''' as ObtieneFacturasXEnviar.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneErrores", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneErrores() As Integer
            ' Only the operation name distinguishes this request from ObtieneFacturasXEnviar.
            Dim results() As Object = Me.Invoke("ObtieneErrores", New Object(-1) {})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ObtieneErroresAsync()
            Me.ObtieneErroresAsync(Nothing)
        End Sub
        
        Public Overloads Sub ObtieneErroresAsync(ByVal userState As Object)
            If (Me.ObtieneErroresOperationCompleted Is Nothing) Then
                Me.ObtieneErroresOperationCompleted = AddressOf Me.OnObtieneErroresOperationCompleted
            End If
            ' Started without blocking; completion arrives through ObtieneErroresCompleted.
            Me.InvokeAsync("ObtieneErrores", New Object(-1) {}, Me.ObtieneErroresOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneErroresOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtieneErroresCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtieneErroresCompleted(Me, New ObtieneErroresCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an Integer Tipo and an Obtencion value, in that order, and returns one
        ''' clsRevision. ObtieneFacturasR also has a parameter named Tipo, but there it is a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneFacturas8", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneFacturas8(ByVal Tipo As Integer, ByVal Obtiene As Obtencion) As clsRevision
            ' The Integer is boxed into the Object array; the serializer writes it using the
            ' Integer type from the method signature.
            Dim results() As Object = Me.Invoke("ObtieneFacturas8", New Object() {Tipo, Obtiene})
            Return CType(results(0),clsRevision)
        End Function
        
        Public Overloads Sub ObtieneFacturas8Async(ByVal Tipo As Integer, ByVal Obtiene As Obtencion)
            Me.ObtieneFacturas8Async(Tipo, Obtiene, Nothing)
        End Sub
        
        Public Overloads Sub ObtieneFacturas8Async(ByVal Tipo As Integer, ByVal Obtiene As Obtencion, ByVal userState As Object)
            If (Me.ObtieneFacturas8OperationCompleted Is Nothing) Then
                Me.ObtieneFacturas8OperationCompleted = AddressOf Me.OnObtieneFacturas8OperationCompleted
            End If
            ' Tipo and Obtiene are in the same order here as in the blocking call.
            Me.InvokeAsync("ObtieneFacturas8", New Object() {Tipo, Obtiene}, Me.ObtieneFacturas8OperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneFacturas8OperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtieneFacturas8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtieneFacturas8Completed(Me, New ObtieneFacturas8CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends two Strings, Tipo and Grupo, and returns one clsRevision, the same result type as
        ''' ObtieneFacturas8.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneFacturasR", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Function ObtieneFacturasR(ByVal Tipo As String, ByVal Grupo As String) As clsRevision
            ' The order Tipo, Grupo matters: both are Strings, so a swap would not fail and would
            ' silently send each value under the other's name.
            Dim results() As Object = Me.Invoke("ObtieneFacturasR", New Object() {Tipo, Grupo})
            Return CType(results(0),clsRevision)
        End Function
        
        Public Overloads Sub ObtieneFacturasRAsync(ByVal Tipo As String, ByVal Grupo As String)
            Me.ObtieneFacturasRAsync(Tipo, Grupo, Nothing)
        End Sub
        
        Public Overloads Sub ObtieneFacturasRAsync(ByVal Tipo As String, ByVal Grupo As String, ByVal userState As Object)
            If (Me.ObtieneFacturasROperationCompleted Is Nothing) Then
                Me.ObtieneFacturasROperationCompleted = AddressOf Me.OnObtieneFacturasROperationCompleted
            End If
            ' Same argument order as the blocking call; the reply arrives through
            ' ObtieneFacturasRCompleted.
            Me.InvokeAsync("ObtieneFacturasR", New Object() {Tipo, Grupo}, Me.ObtieneFacturasROperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneFacturasROperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtieneFacturasRCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtieneFacturasRCompleted(Me, New ObtieneFacturasRCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No arguments; returns a String array. ServiciosV2 returns clsServicio items instead.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Servicios", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Servicios() As String()
            ' Empty argument array.
            Dim results() As Object = Me.Invoke("Servicios", New Object(-1) {})
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub ServiciosAsync()
            Me.ServiciosAsync(Nothing)
        End Sub
        
        Public Overloads Sub ServiciosAsync(ByVal userState As Object)
            If (Me.ServiciosOperationCompleted Is Nothing) Then
                Me.ServiciosOperationCompleted = AddressOf Me.OnServiciosOperationCompleted
            End If
            ' Starts the call; the String array arrives inside ServiciosCompletedEventArgs.
            Me.InvokeAsync("Servicios", New Object(-1) {}, Me.ServiciosOperationCompleted, userState)
        End Sub
        
        Private Sub OnServiciosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ServiciosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ServiciosCompleted(Me, New ServiciosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Sub with no arguments and no return value. Success means only that Invoke returned
        ''' without throwing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReenviarErrores", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Sub ReenviarErrores()
            ' The result array is discarded.
            Me.Invoke("ReenviarErrores", New Object(-1) {})
        End Sub
        
        Public Overloads Sub ReenviarErroresAsync()
            Me.ReenviarErroresAsync(Nothing)
        End Sub
        
        Public Overloads Sub ReenviarErroresAsync(ByVal userState As Object)
            If (Me.ReenviarErroresOperationCompleted Is Nothing) Then
                Me.ReenviarErroresOperationCompleted = AddressOf Me.OnReenviarErroresOperationCompleted
            End If
            Me.InvokeAsync("ReenviarErrores", New Object(-1) {}, Me.ReenviarErroresOperationCompleted, userState)
        End Sub
        
        Private Sub OnReenviarErroresOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReenviarErroresCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' There is no result, so the event carries only Error, Cancelled and UserState.
                RaiseEvent ReenviarErroresCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an RFC string, a letrafolio string and an Integer factura, in that order, and
        ''' expects no return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CambiarEstatusA8", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub CambiarEstatusA8(ByVal RFC As String, ByVal letrafolio As String, ByVal factura As Integer)
            ' The two Strings come first and the Integer last. Swapping RFC and letrafolio would
            ' compile and run but send each value under the other's element name.
            Me.Invoke("CambiarEstatusA8", New Object() {RFC, letrafolio, factura})
        End Sub
        
        Public Overloads Sub CambiarEstatusA8Async(ByVal RFC As String, ByVal letrafolio As String, ByVal factura As Integer)
            Me.CambiarEstatusA8Async(RFC, letrafolio, factura, Nothing)
        End Sub
        
        Public Overloads Sub CambiarEstatusA8Async(ByVal RFC As String, ByVal letrafolio As String, ByVal factura As Integer, ByVal userState As Object)
            If (Me.CambiarEstatusA8OperationCompleted Is Nothing) Then
                Me.CambiarEstatusA8OperationCompleted = AddressOf Me.OnCambiarEstatusA8OperationCompleted
            End If
            ' The same three-element array as the blocking call.
            Me.InvokeAsync("CambiarEstatusA8", New Object() {RFC, letrafolio, factura}, Me.CambiarEstatusA8OperationCompleted, userState)
        End Sub
        
        Private Sub OnCambiarEstatusA8OperationCompleted(ByVal arg As Object)
            If (Not (Me.CambiarEstatusA8CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A handler learns of failure only through Error, because there is no result to
                ' inspect.
                RaiseEvent CambiarEstatusA8Completed(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three-argument shape as CambiarEstatusA8, but it targets MarcarFacturaEnviada.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MarcarFacturaEnviada", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub MarcarFacturaEnviada(ByVal RFC As String, ByVal letrafolio As String, ByVal factura As Integer)
            ' Arguments are in declared order: RFC, letrafolio, factura.
            Me.Invoke("MarcarFacturaEnviada", New Object() {RFC, letrafolio, factura})
        End Sub
        
        Public Overloads Sub MarcarFacturaEnviadaAsync(ByVal RFC As String, ByVal letrafolio As String, ByVal factura As Integer)
            Me.MarcarFacturaEnviadaAsync(RFC, letrafolio, factura, Nothing)
        End Sub
        
        Public Overloads Sub MarcarFacturaEnviadaAsync(ByVal RFC As String, ByVal letrafolio As String, ByVal factura As Integer, ByVal userState As Object)
            If (Me.MarcarFacturaEnviadaOperationCompleted Is Nothing) Then
                Me.MarcarFacturaEnviadaOperationCompleted = AddressOf Me.OnMarcarFacturaEnviadaOperationCompleted
            End If
            ' Completion is reported through MarcarFacturaEnviadaCompleted with no result.
            Me.InvokeAsync("MarcarFacturaEnviada", New Object() {RFC, letrafolio, factura}, Me.MarcarFacturaEnviadaOperationCompleted, userState)
        End Sub
        
        Private Sub OnMarcarFacturaEnviadaOperationCompleted(ByVal arg As Object)
            If (Not (Me.MarcarFacturaEnviadaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MarcarFacturaEnviadaCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three arguments as CambiarEstatusA8, sent to the ReenviarFactura operation; there
        ''' is no return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReenviarFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ReenviarFactura(ByVal RFC As String, ByVal letrafolio As String, ByVal factura As Integer)
            ' Only the operation name differs from the other three invoice actions with this
            ' signature.
            Me.Invoke("ReenviarFactura", New Object() {RFC, letrafolio, factura})
        End Sub
        
        Public Overloads Sub ReenviarFacturaAsync(ByVal RFC As String, ByVal letrafolio As String, ByVal factura As Integer)
            Me.ReenviarFacturaAsync(RFC, letrafolio, factura, Nothing)
        End Sub
        
        Public Overloads Sub ReenviarFacturaAsync(ByVal RFC As String, ByVal letrafolio As String, ByVal factura As Integer, ByVal userState As Object)
            If (Me.ReenviarFacturaOperationCompleted Is Nothing) Then
                Me.ReenviarFacturaOperationCompleted = AddressOf Me.OnReenviarFacturaOperationCompleted
            End If
            ' The async form sends the same array in the same order.
            Me.InvokeAsync("ReenviarFactura", New Object() {RFC, letrafolio, factura}, Me.ReenviarFacturaOperationCompleted, userState)
        End Sub
        
        Private Sub OnReenviarFacturaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReenviarFacturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReenviarFacturaCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three arguments again, sent to ReprocesaFactura; there is no return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReprocesaFactura", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub ReprocesaFactura(ByVal RFC As String, ByVal letrafolio As String, ByVal factura As Integer)
            ' A fault from the server is thrown here as an exception, since there is no return
            ' value to report it.
            Me.Invoke("ReprocesaFactura", New Object() {RFC, letrafolio, factura})
        End Sub
        
        Public Overloads Sub ReprocesaFacturaAsync(ByVal RFC As String, ByVal letrafolio As String, ByVal factura As Integer)
            Me.ReprocesaFacturaAsync(RFC, letrafolio, factura, Nothing)
        End Sub
        
        Public Overloads Sub ReprocesaFacturaAsync(ByVal RFC As String, ByVal letrafolio As String, ByVal factura As Integer, ByVal userState As Object)
            If (Me.ReprocesaFacturaOperationCompleted Is Nothing) Then
                Me.ReprocesaFacturaOperationCompleted = AddressOf Me.OnReprocesaFacturaOperationCompleted
            End If
            ' The user state is returned in ReprocesaFacturaCompleted.
            Me.InvokeAsync("ReprocesaFactura", New Object() {RFC, letrafolio, factura}, Me.ReprocesaFacturaOperationCompleted, userState)
        End Sub
        
        Private Sub OnReprocesaFacturaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReprocesaFacturaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReprocesaFacturaCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a single String, Nombre, and returns a String array. ArchivosLogV2 takes a
        ''' clsServicio and a Servers value instead.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ArchivosLog", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Function ArchivosLog(ByVal Nombre As String) As String()
            ' Nombre is the only argument.
            Dim results() As Object = Me.Invoke("ArchivosLog", New Object() {Nombre})
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub ArchivosLogAsync(ByVal Nombre As String)
            Me.ArchivosLogAsync(Nombre, Nothing)
        End Sub
        
        Public Overloads Sub ArchivosLogAsync(ByVal Nombre As String, ByVal userState As Object)
            If (Me.ArchivosLogOperationCompleted Is Nothing) Then
                Me.ArchivosLogOperationCompleted = AddressOf Me.OnArchivosLogOperationCompleted
            End If
            ' The String array arrives through ArchivosLogCompleted.
            Me.InvokeAsync("ArchivosLog", New Object() {Nombre}, Me.ArchivosLogOperationCompleted, userState)
        End Sub
        
        Private Sub OnArchivosLogOperationCompleted(ByVal arg As Object)
            If (Not (Me.ArchivosLogCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ArchivosLogCompleted(Me, New ArchivosLogCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends FileName and then Nombre, both Strings, and returns the file content decoded from
        ''' base64 into a Byte array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtenerArchivo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Function ObtenerArchivo(ByVal FileName As String, ByVal Nombre As String) As <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> Byte()
            ' Both arguments are Strings, so their order is only checked by the server's element
            ' names; FileName must stay first.
            Dim results() As Object = Me.Invoke("ObtenerArchivo", New Object() {FileName, Nombre})
            Return CType(results(0),Byte())
        End Function
        
        Public Overloads Sub ObtenerArchivoAsync(ByVal FileName As String, ByVal Nombre As String)
            Me.ObtenerArchivoAsync(FileName, Nombre, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerArchivoAsync(ByVal FileName As String, ByVal Nombre As String, ByVal userState As Object)
            If (Me.ObtenerArchivoOperationCompleted Is Nothing) Then
                Me.ObtenerArchivoOperationCompleted = AddressOf Me.OnObtenerArchivoOperationCompleted
            End If
            ' The async result is decoded the same way, because the return attribute on the
            ' blocking method applies to both.
            Me.InvokeAsync("ObtenerArchivo", New Object() {FileName, Nombre}, Me.ObtenerArchivoOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerArchivoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerArchivoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerArchivoCompleted(Me, New ObtenerArchivoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Deletion request taking two Strings, filename then nombre; there is no return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BorrarArchivo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Sub BorrarArchivo(ByVal filename As String, ByVal nombre As String)
            ' Result array ignored; errors surface as exceptions.
            Me.Invoke("BorrarArchivo", New Object() {filename, nombre})
        End Sub
        
        Public Overloads Sub BorrarArchivoAsync(ByVal filename As String, ByVal nombre As String)
            Me.BorrarArchivoAsync(filename, nombre, Nothing)
        End Sub
        
        Public Overloads Sub BorrarArchivoAsync(ByVal filename As String, ByVal nombre As String, ByVal userState As Object)
            If (Me.BorrarArchivoOperationCompleted Is Nothing) Then
                Me.BorrarArchivoOperationCompleted = AddressOf Me.OnBorrarArchivoOperationCompleted
            End If
            Me.InvokeAsync("BorrarArchivo", New Object() {filename, nombre}, Me.BorrarArchivoOperationCompleted, userState)
        End Sub
        
        Private Sub OnBorrarArchivoOperationCompleted(ByVal arg As Object)
            If (Not (Me.BorrarArchivoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result, so a handler sees only Error, Cancelled and UserState.
                RaiseEvent BorrarArchivoCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one String filename to BorrarPDF; there is no return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/BorrarPDF", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub BorrarPDF(ByVal filename As String)
            ' Single-element argument array.
            Me.Invoke("BorrarPDF", New Object() {filename})
        End Sub
        
        Public Overloads Sub BorrarPDFAsync(ByVal filename As String)
            Me.BorrarPDFAsync(filename, Nothing)
        End Sub
        
        Public Overloads Sub BorrarPDFAsync(ByVal filename As String, ByVal userState As Object)
            If (Me.BorrarPDFOperationCompleted Is Nothing) Then
                Me.BorrarPDFOperationCompleted = AddressOf Me.OnBorrarPDFOperationCompleted
            End If
            Me.InvokeAsync("BorrarPDF", New Object() {filename}, Me.BorrarPDFOperationCompleted, userState)
        End Sub
        
        Private Sub OnBorrarPDFOperationCompleted(ByVal arg As Object)
            If (Not (Me.BorrarPDFCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised with plain AsyncCompletedEventArgs, like the other operations without a
                ' result.
                RaiseEvent BorrarPDFCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends Fecha as a String and returns one clsDatosGraficas. The date is passed as text, so
        ''' its format is whatever the caller supplies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ObtieneFacturasGrafica", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtieneFacturasGrafica(ByVal Fecha As String) As clsDatosGraficas
            ' Fecha is serialized as a String element, not as a date type.
            Dim results() As Object = Me.Invoke("ObtieneFacturasGrafica", New Object() {Fecha})
            Return CType(results(0),clsDatosGraficas)
        End Function
        
        Public Overloads Sub ObtieneFacturasGraficaAsync(ByVal Fecha As String)
            Me.ObtieneFacturasGraficaAsync(Fecha, Nothing)
        End Sub
        
        Public Overloads Sub ObtieneFacturasGraficaAsync(ByVal Fecha As String, ByVal userState As Object)
            If (Me.ObtieneFacturasGraficaOperationCompleted Is Nothing) Then
                Me.ObtieneFacturasGraficaOperationCompleted = AddressOf Me.OnObtieneFacturasGraficaOperationCompleted
            End If
            ' The reply arrives through ObtieneFacturasGraficaCompleted.
            Me.InvokeAsync("ObtieneFacturasGrafica", New Object() {Fecha}, Me.ObtieneFacturasGraficaOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtieneFacturasGraficaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtieneFacturasGraficaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtieneFacturasGraficaCompleted(Me, New ObtieneFacturasGraficaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an RFC string and returns an array of clsFacturas. ObtieneFacturasXEmitir takes no
        ''' arguments and returns clsFacEmitir items.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FacturasXEmitir", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Function FacturasXEmitir(ByVal RFC As String) As clsFacturas()
            ' RFC is the only element of the argument array.
            Dim results() As Object = Me.Invoke("FacturasXEmitir", New Object() {RFC})
            Return CType(results(0),clsFacturas())
        End Function
        
        Public Overloads Sub FacturasXEmitirAsync(ByVal RFC As String)
            Me.FacturasXEmitirAsync(RFC, Nothing)
        End Sub
        
        Public Overloads Sub FacturasXEmitirAsync(ByVal RFC As String, ByVal userState As Object)
            If (Me.FacturasXEmitirOperationCompleted Is Nothing) Then
                Me.FacturasXEmitirOperationCompleted = AddressOf Me.OnFacturasXEmitirOperationCompleted
            End If
            ' The async request carries the same RFC element.
            Me.InvokeAsync("FacturasXEmitir", New Object() {RFC}, Me.FacturasXEmitirOperationCompleted, userState)
        End Sub
        
        Private Sub OnFacturasXEmitirOperationCompleted(ByVal arg As Object)
            If (Not (Me.FacturasXEmitirCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FacturasXEmitirCompleted(Me, New FacturasXEmitirCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No arguments; returns the String reply of ReiniciarUnidadVirtual.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReiniciarUnidadVirtual", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReiniciarUnidadVirtual() As String
            ' Empty argument array.
            Dim results() As Object = Me.Invoke("ReiniciarUnidadVirtual", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ReiniciarUnidadVirtualAsync()
            Me.ReiniciarUnidadVirtualAsync(Nothing)
        End Sub
        
        Public Overloads Sub ReiniciarUnidadVirtualAsync(ByVal userState As Object)
            If (Me.ReiniciarUnidadVirtualOperationCompleted Is Nothing) Then
                Me.ReiniciarUnidadVirtualOperationCompleted = AddressOf Me.OnReiniciarUnidadVirtualOperationCompleted
            End If
            ' Started without blocking; the String arrives through
            ' ReiniciarUnidadVirtualCompleted.
            Me.InvokeAsync("ReiniciarUnidadVirtual", New Object(-1) {}, Me.ReiniciarUnidadVirtualOperationCompleted, userState)
        End Sub
        
        Private Sub OnReiniciarUnidadVirtualOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReiniciarUnidadVirtualCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReiniciarUnidadVirtualCompleted(Me, New ReiniciarUnidadVirtualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends an array of clsFacturasRevision and an Integer tipo in a single request, with no
        ''' return value. The whole array is serialized as one parameter element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ReFacturar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("AuthenticationValue")>  _
        Public Sub ReFacturar(ByVal Facturas() As clsFacturasRevision, ByVal tipo As Integer)
            ' The clsFacturasRevision array fills one slot of the argument array, and tipo fills
            ' the second.
            Me.Invoke("ReFacturar", New Object() {Facturas, tipo})
        End Sub
        
        Public Overloads Sub ReFacturarAsync(ByVal Facturas() As clsFacturasRevision, ByVal tipo As Integer)
            Me.ReFacturarAsync(Facturas, tipo, Nothing)
        End Sub
        
        Public Overloads Sub ReFacturarAsync(ByVal Facturas() As clsFacturasRevision, ByVal tipo As Integer, ByVal userState As Object)
            If (Me.ReFacturarOperationCompleted Is Nothing) Then
                Me.ReFacturarOperationCompleted = AddressOf Me.OnReFacturarOperationCompleted
            End If
            ' The same two-slot array goes to InvokeAsync, so the request body matches the
            ' blocking form.
            Me.InvokeAsync("ReFacturar", New Object() {Facturas, tipo}, Me.ReFacturarOperationCompleted, userState)
        End Sub
        
        Private Sub OnReFacturarOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReFacturarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No result is passed on; success shows only as a Nothing Error and a False
                ' Cancelled.
                RaiseEvent ReFacturarCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Publicly exposes the base class's CancelAsync, which is not public. It cancels the
        ''' pending async call started with the same userState object, and that call's Completed
        ''' event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Reports whether an endpoint string names the host localhost on a port of at least 1024.
        ''' Both the constructor and the Url setter use this result to decide on default
        ''' credentials.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing, or the String.Empty reference, counts as not local, so such a value is
            ' treated like a remote endpoint.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed string, and the
            ' exception propagates out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
