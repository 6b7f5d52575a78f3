' Calls sixteen remote SOAP operations over HTTP, and each one can be used either as a blocking
' function or as an event-based asynchronous call. A blocking function passes its arguments to
' Invoke and casts the first returned object to a typed array. An Async call creates a
' per-operation callback the first time it is needed and starts InvokeAsync; that callback later
' raises the matching Completed event, but only when a handler is attached. The constructor reads
' the endpoint from application settings. The shadowed Url and UseDefaultCredentials properties
' share one flag that decides whether default credentials stay on after a move away from a
' localhost endpoint.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsWelridor
    
    ''' <summary>
    ''' The binding attribute gives the SOAP binding name and the XML namespace used for every
    ''' request below. DebuggerStepThrough makes a debugger step through these members rather than
    ''' into them, so inspect calls from the caller side or inside Completed handlers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Service1Soap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation has one SendOrPostCallback. It is created on the first Async call for
        ''' that operation and reused after that, and it points at the operation's private
        ''' On...OperationCompleted method, which turns raw completion data into the typed Completed
        ''' event. The fields down to qryEXCC2020_Layout_NotasCredOperationCompleted all follow this
        ''' pattern.
        ''' </summary>
        Private qryEXCC2130_Sel_PolizaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_LetraFolioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_ValidacionRegistroOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_FacturasEncOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_LetraFolio_NotaCreditoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_ConsultaclienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_ConsultaclienteXNombreOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_ConsultaFilialOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_ConsultaTipoNotaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_ConsultaNotasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_GuardaEncabezadoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_EliminaDetalleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_GuardaDetalleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_GuardaMovimientosDetalleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_UpdateMovimientosDetalleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private qryEXCC2020_Layout_NotasCredOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Marks the credential choice as explicit, meaning the Url setter must not change it. The
        ''' constructor sets it to True for any endpoint that is not local, and every assignment
        ''' through the shadowed UseDefaultCredentials property sets it to True. It stays False only
        ''' after the constructor has turned default credentials on for a localhost endpoint.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' This assignment goes through the shadowed Url setter. At this point the flag still
            ' has its default False, so the setter tests the base class's starting URL before the
            ' settings value replaces it.
            Me.Url = Global.MellaLin.My.MySettings.Default.MellaLin_wsWelridor_Service1
            ' A localhost endpoint on port 1024 or above gets default credentials. A non-empty URL
            ' that System.Uri cannot parse makes this test throw, so the proxy cannot be
            ' constructed.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This has to come after the assignment above, because the shadowed
                ' UseDefaultCredentials setter has just set the flag to True. If the flag stayed
                ' True, a later Url change to a remote host would keep sending default
                ' credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other endpoint the choice counts as explicit from the start. The base
                ' UseDefaultCredentials value is left as it is, and later Url assignments never
                ' change it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that the credential rule runs whenever the URL is assigned
        ''' through this type. Code that sets Url through a SoapHttpClientProtocol or
        ''' WebClientProtocol reference reaches the base property and skips the rule.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are switched off only when all three conditions hold: the
                ' current base URL is local, the choice was automatic, and the new value is not
                ' local. For example, a proxy built for localhost on port 8080 and then pointed at
                ' a remote host goes from True to False. Because of AndAlso, the new value is only
                ' parsed when the first two conditions pass.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Written through MyBase rather than Me, so the flag stays False. Moving back
                    ' to localhost later does not turn default credentials on again, because only
                    ' the constructor ever turns them on.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The URL is stored after the credential decision, because that decision compares
                ' the old base URL with the incoming value.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that an assignment made by the application wins over the
        ''' automatic rule in the Url setter. Setting it through a base-class reference does not
        ''' update the flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment sets the flag, even one that repeats the current value. That
                ' includes the constructor's own assignment, which is why the constructor clears
                ' the flag again straight afterwards.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event qryEXCC2130_Sel_PolizaCompleted As qryEXCC2130_Sel_PolizaCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_LetraFolioCompleted As qryEXCC2020_LetraFolioCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_ValidacionRegistroCompleted As qryEXCC2020_ValidacionRegistroCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_FacturasEncCompleted As qryEXCC2020_FacturasEncCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_LetraFolio_NotaCreditoCompleted As qryEXCC2020_LetraFolio_NotaCreditoCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_ConsultaclienteCompleted As qryEXCC2020_ConsultaclienteCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_ConsultaclienteXNombreCompleted As qryEXCC2020_ConsultaclienteXNombreCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_ConsultaFilialCompleted As qryEXCC2020_ConsultaFilialCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_ConsultaTipoNotaCompleted As qryEXCC2020_ConsultaTipoNotaCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_ConsultaNotasCompleted As qryEXCC2020_ConsultaNotasCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_GuardaEncabezadoCompleted As qryEXCC2020_GuardaEncabezadoCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_EliminaDetalleCompleted As qryEXCC2020_EliminaDetalleCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_GuardaDetalleCompleted As qryEXCC2020_GuardaDetalleCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_GuardaMovimientosDetalleCompleted As qryEXCC2020_GuardaMovimientosDetalleCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_UpdateMovimientosDetalleCompleted As qryEXCC2020_UpdateMovimientosDetalleCompletedEventHandler
        
        '''<remarks/>
        Public Event qryEXCC2020_Layout_NotasCredCompleted As qryEXCC2020_Layout_NotasCredCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2130_Sel_Poliza", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2130_Sel_Poliza(ByVal intzona As Integer, ByVal intempresa As Integer, ByVal intestacion As Integer, ByVal fecha_inicial As Date, ByVal fecha_final As Date, ByVal nombreEstacion As String) As clsqryEXCC2130_Sel_Poliza()
            ' Invoke serializes the array, in order, as child elements of a wrapped request
            ' element, posts it to Url and blocks until the reply arrives. A SOAP fault from the
            ' service surfaces as an exception here. The string must equal this function's name,
            ' because Invoke finds the method's SOAP attribute by it. The parameter names are the
            ' element names on the wire, so renaming one changes the message. The two Date values
            ' travel as XML dateTime.
            Dim results() As Object = Me.Invoke("qryEXCC2130_Sel_Poliza", New Object() {intzona, intempresa, intestacion, fecha_inicial, fecha_final, nombreEstacion})
            ' CType only converts the reference. It throws InvalidCastException if the
            ' deserialized object is some other type, and it passes Nothing through unchanged, so
            ' callers should be ready for a Nothing result.
            Return CType(results(0),clsqryEXCC2130_Sel_Poliza())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2130_Sel_PolizaAsync(ByVal intzona As Integer, ByVal intempresa As Integer, ByVal intestacion As Integer, ByVal fecha_inicial As Date, ByVal fecha_final As Date, ByVal nombreEstacion As String)
            ' Convenience overload that passes Nothing as userState. A call started this way
            ' cannot be identified by a state object, either in the Completed event or by
            ' CancelAsync.
            Me.qryEXCC2130_Sel_PolizaAsync(intzona, intempresa, intestacion, fecha_inicial, fecha_final, nombreEstacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2130_Sel_PolizaAsync(ByVal intzona As Integer, ByVal intempresa As Integer, ByVal intestacion As Integer, ByVal fecha_inicial As Date, ByVal fecha_final As Date, ByVal nombreEstacion As String, ByVal userState As Object)
            ' The delegate is created lazily and stored in the field, so later calls reuse one
            ' instance. Every Async call for this operation therefore completes through the same
            ' private method.
            If (Me.qryEXCC2130_Sel_PolizaOperationCompleted Is Nothing) Then
                Me.qryEXCC2130_Sel_PolizaOperationCompleted = AddressOf Me.OnqryEXCC2130_Sel_PolizaOperationCompleted
            End If
            ' InvokeAsync returns at once. When the reply or an error arrives, the callback is
            ' posted through the synchronization context that was current when the call started,
            ' so a call begun on a UI thread completes on that thread. The argument array must
            ' match the blocking function element for element.
            Me.InvokeAsync("qryEXCC2130_Sel_Poliza", New Object() {intzona, intempresa, intestacion, fecha_inicial, fecha_final, nombreEstacion}, Me.qryEXCC2130_Sel_PolizaOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2130_Sel_PolizaOperationCompleted(ByVal arg As Object)
            ' qryEXCC2130_Sel_PolizaCompletedEvent is the hidden backing field that Visual Basic
            ' declares for the event. If no handler is attached, the result is dropped without
            ' notice, and so is any error or cancellation.
            If (Not (Me.qryEXCC2130_Sel_PolizaCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs, which is why the
                ' cast holds for calls started by the Async overload above.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into this operation's own
                ' EventArgs type. Handlers should check Error and Cancelled before reading a
                ' result, because a failed call carries no usable rows.
                RaiseEvent qryEXCC2130_Sel_PolizaCompleted(Me, New qryEXCC2130_Sel_PolizaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_LetraFolio", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_LetraFolio(ByVal intzona As Integer, ByVal intEstacion As Integer) As clsqryEXCC2020_LetraFolio()
            ' Two Integers are sent as elements named intzona and intEstacion, in that order. As
            ' with every operation here, the name passed to Invoke must match this function's name
            ' exactly.
            Dim results() As Object = Me.Invoke("qryEXCC2020_LetraFolio", New Object() {intzona, intEstacion})
            Return CType(results(0),clsqryEXCC2020_LetraFolio())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_LetraFolioAsync(ByVal intzona As Integer, ByVal intEstacion As Integer)
            ' Passes Nothing as userState. If two of these calls are in flight, both raise
            ' qryEXCC2020_LetraFolioCompleted with the same UserState, so handlers can only tell
            ' them apart by their results.
            Me.qryEXCC2020_LetraFolioAsync(intzona, intEstacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_LetraFolioAsync(ByVal intzona As Integer, ByVal intEstacion As Integer, ByVal userState As Object)
            If (Me.qryEXCC2020_LetraFolioOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_LetraFolioOperationCompleted = AddressOf Me.OnqryEXCC2020_LetraFolioOperationCompleted
            End If
            ' Starts the request without blocking. The completion comes back through
            ' OnqryEXCC2020_LetraFolioOperationCompleted on the caller's synchronization context.
            Me.InvokeAsync("qryEXCC2020_LetraFolio", New Object() {intzona, intEstacion}, Me.qryEXCC2020_LetraFolioOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_LetraFolioOperationCompleted(ByVal arg As Object)
            ' When nobody is subscribed to qryEXCC2020_LetraFolioCompleted, the reply is thrown
            ' away here. Subscribe before starting the call to be sure of receiving it.
            If (Not (Me.qryEXCC2020_LetraFolioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent qryEXCC2020_LetraFolioCompleted(Me, New qryEXCC2020_LetraFolioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_ValidacionRegistro", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_ValidacionRegistro(ByVal intzona As Integer, ByVal strLetraFolio As String, ByVal dblNota As String, ByVal intEstacion As String) As clsqryEXCC2020_ValidacionRegistro()
            ' Here dblNota and intEstacion are declared as String, while other operations take a
            ' note number or station as Integer or Double. Callers must pass text, and changing
            ' these types would change the XML the service receives.
            Dim results() As Object = Me.Invoke("qryEXCC2020_ValidacionRegistro", New Object() {intzona, strLetraFolio, dblNota, intEstacion})
            Return CType(results(0),clsqryEXCC2020_ValidacionRegistro())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_ValidacionRegistroAsync(ByVal intzona As Integer, ByVal strLetraFolio As String, ByVal dblNota As String, ByVal intEstacion As String)
            Me.qryEXCC2020_ValidacionRegistroAsync(intzona, strLetraFolio, dblNota, intEstacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_ValidacionRegistroAsync(ByVal intzona As Integer, ByVal strLetraFolio As String, ByVal dblNota As String, ByVal intEstacion As String, ByVal userState As Object)
            If (Me.qryEXCC2020_ValidacionRegistroOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_ValidacionRegistroOperationCompleted = AddressOf Me.OnqryEXCC2020_ValidacionRegistroOperationCompleted
            End If
            ' Sends the same four values, in the same order, as the blocking function. Both
            ' address one operation, so the two arrays have to change together.
            Me.InvokeAsync("qryEXCC2020_ValidacionRegistro", New Object() {intzona, strLetraFolio, dblNota, intEstacion}, Me.qryEXCC2020_ValidacionRegistroOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_ValidacionRegistroOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_ValidacionRegistroCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion in qryEXCC2020_ValidacionRegistroCompletedEventArgs. Its
                ' Error is set instead of a result when the request failed.
                RaiseEvent qryEXCC2020_ValidacionRegistroCompleted(Me, New qryEXCC2020_ValidacionRegistroCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_FacturasEnc", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_FacturasEnc(ByVal intzona As Integer, ByVal strLetrafolio As String, ByVal dblFactura As String, ByVal lngCliente As Integer, ByVal intArea As Integer, ByVal intDepto As Integer) As clsqryEXCC2020_FacturasEnc()
            ' Sends six values. dblFactura is a String, while lngCliente, intArea and intDepto are
            ' Integers, and intArea comes before intDepto, which is the reverse of the order in
            ' qryEXCC2020_ConsultaFilial.
            Dim results() As Object = Me.Invoke("qryEXCC2020_FacturasEnc", New Object() {intzona, strLetrafolio, dblFactura, lngCliente, intArea, intDepto})
            Return CType(results(0),clsqryEXCC2020_FacturasEnc())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_FacturasEncAsync(ByVal intzona As Integer, ByVal strLetrafolio As String, ByVal dblFactura As String, ByVal lngCliente As Integer, ByVal intArea As Integer, ByVal intDepto As Integer)
            Me.qryEXCC2020_FacturasEncAsync(intzona, strLetrafolio, dblFactura, lngCliente, intArea, intDepto, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_FacturasEncAsync(ByVal intzona As Integer, ByVal strLetrafolio As String, ByVal dblFactura As String, ByVal lngCliente As Integer, ByVal intArea As Integer, ByVal intDepto As Integer, ByVal userState As Object)
            If (Me.qryEXCC2020_FacturasEncOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_FacturasEncOperationCompleted = AddressOf Me.OnqryEXCC2020_FacturasEncOperationCompleted
            End If
            ' The argument order here has to stay identical to the blocking function, because the
            ' service reads each value under its own element name and the request is built from
            ' this array by position.
            Me.InvokeAsync("qryEXCC2020_FacturasEnc", New Object() {intzona, strLetrafolio, dblFactura, lngCliente, intArea, intDepto}, Me.qryEXCC2020_FacturasEncOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_FacturasEncOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_FacturasEncCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the thread whose synchronization context started the call. Handlers
                ' that update UI can do so directly when the call began on the UI thread.
                RaiseEvent qryEXCC2020_FacturasEncCompleted(Me, New qryEXCC2020_FacturasEncCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_LetraFolio_NotaCredito", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_LetraFolio_NotaCredito(ByVal intzona As Integer) As clsqryEXCC2020_LetraFolio_NotaCredito()
            ' A single-argument operation: only the zone number is sent, as the one child of the
            ' wrapped request element.
            Dim results() As Object = Me.Invoke("qryEXCC2020_LetraFolio_NotaCredito", New Object() {intzona})
            Return CType(results(0),clsqryEXCC2020_LetraFolio_NotaCredito())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_LetraFolio_NotaCreditoAsync(ByVal intzona As Integer)
            ' Passes Nothing as userState, so these calls cannot be cancelled one by one through
            ' CancelAsync.
            Me.qryEXCC2020_LetraFolio_NotaCreditoAsync(intzona, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_LetraFolio_NotaCreditoAsync(ByVal intzona As Integer, ByVal userState As Object)
            If (Me.qryEXCC2020_LetraFolio_NotaCreditoOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_LetraFolio_NotaCreditoOperationCompleted = AddressOf Me.OnqryEXCC2020_LetraFolio_NotaCreditoOperationCompleted
            End If
            Me.InvokeAsync("qryEXCC2020_LetraFolio_NotaCredito", New Object() {intzona}, Me.qryEXCC2020_LetraFolio_NotaCreditoOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_LetraFolio_NotaCreditoOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_LetraFolio_NotaCreditoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Copies the completion data into
                ' qryEXCC2020_LetraFolio_NotaCreditoCompletedEventArgs for subscribers of
                ' qryEXCC2020_LetraFolio_NotaCreditoCompleted.
                RaiseEvent qryEXCC2020_LetraFolio_NotaCreditoCompleted(Me, New qryEXCC2020_LetraFolio_NotaCreditoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_Consultacliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_Consultacliente(ByVal intzona As Integer, ByVal lngCliente As String) As clsqryEXCC2020_Consultacliente()
            ' lngCliente is declared as String, so the caller converts a numeric client key to
            ' text before this call. The value is sent under the element name lngCliente.
            Dim results() As Object = Me.Invoke("qryEXCC2020_Consultacliente", New Object() {intzona, lngCliente})
            Return CType(results(0),clsqryEXCC2020_Consultacliente())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_ConsultaclienteAsync(ByVal intzona As Integer, ByVal lngCliente As String)
            Me.qryEXCC2020_ConsultaclienteAsync(intzona, lngCliente, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_ConsultaclienteAsync(ByVal intzona As Integer, ByVal lngCliente As String, ByVal userState As Object)
            If (Me.qryEXCC2020_ConsultaclienteOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_ConsultaclienteOperationCompleted = AddressOf Me.OnqryEXCC2020_ConsultaclienteOperationCompleted
            End If
            ' Completion is routed through OnqryEXCC2020_ConsultaclienteOperationCompleted, which
            ' is kept in its own field so that calls to qryEXCC2020_ConsultaclienteXNombre never
            ' raise this operation's event.
            Me.InvokeAsync("qryEXCC2020_Consultacliente", New Object() {intzona, lngCliente}, Me.qryEXCC2020_ConsultaclienteOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_ConsultaclienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_ConsultaclienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent qryEXCC2020_ConsultaclienteCompleted(Me, New qryEXCC2020_ConsultaclienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_ConsultaclienteXNombre", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_ConsultaclienteXNombre(ByVal intzona As Integer, ByVal strNombre As String) As clsqryEXCC2020_Consultacliente()
            ' Returns the same element type as qryEXCC2020_Consultacliente, so one handling path
            ' can serve a lookup by key and a lookup by name. Only the request differs, carrying
            ' strNombre where the other carries lngCliente.
            Dim results() As Object = Me.Invoke("qryEXCC2020_ConsultaclienteXNombre", New Object() {intzona, strNombre})
            Return CType(results(0),clsqryEXCC2020_Consultacliente())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_ConsultaclienteXNombreAsync(ByVal intzona As Integer, ByVal strNombre As String)
            Me.qryEXCC2020_ConsultaclienteXNombreAsync(intzona, strNombre, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_ConsultaclienteXNombreAsync(ByVal intzona As Integer, ByVal strNombre As String, ByVal userState As Object)
            If (Me.qryEXCC2020_ConsultaclienteXNombreOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_ConsultaclienteXNombreOperationCompleted = AddressOf Me.OnqryEXCC2020_ConsultaclienteXNombreOperationCompleted
            End If
            ' Uses its own callback and event, even though its result type is shared with
            ' qryEXCC2020_Consultacliente. The two Completed events never fire for each other's
            ' calls.
            Me.InvokeAsync("qryEXCC2020_ConsultaclienteXNombre", New Object() {intzona, strNombre}, Me.qryEXCC2020_ConsultaclienteXNombreOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_ConsultaclienteXNombreOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_ConsultaclienteXNombreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent qryEXCC2020_ConsultaclienteXNombreCompleted(Me, New qryEXCC2020_ConsultaclienteXNombreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_ConsultaFilial", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_ConsultaFilial(ByVal intzona As Integer, ByVal lngCliente As String, ByVal intDepto As String, ByVal intArea As String) As clsqryEXCC2020_ConsultaFilial()
            ' The three keys after intzona are all Strings, sent in the order lngCliente,
            ' intDepto, intArea. Swapping two of them still compiles because their types match, so
            ' check the order against qryEXCC2020_FacturasEnc, which takes area before department.
            Dim results() As Object = Me.Invoke("qryEXCC2020_ConsultaFilial", New Object() {intzona, lngCliente, intDepto, intArea})
            Return CType(results(0),clsqryEXCC2020_ConsultaFilial())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_ConsultaFilialAsync(ByVal intzona As Integer, ByVal lngCliente As String, ByVal intDepto As String, ByVal intArea As String)
            Me.qryEXCC2020_ConsultaFilialAsync(intzona, lngCliente, intDepto, intArea, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_ConsultaFilialAsync(ByVal intzona As Integer, ByVal lngCliente As String, ByVal intDepto As String, ByVal intArea As String, ByVal userState As Object)
            If (Me.qryEXCC2020_ConsultaFilialOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_ConsultaFilialOperationCompleted = AddressOf Me.OnqryEXCC2020_ConsultaFilialOperationCompleted
            End If
            ' The array repeats the order lngCliente, intDepto, intArea. Keep it in step with the
            ' blocking function whenever either one changes.
            Me.InvokeAsync("qryEXCC2020_ConsultaFilial", New Object() {intzona, lngCliente, intDepto, intArea}, Me.qryEXCC2020_ConsultaFilialOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_ConsultaFilialOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_ConsultaFilialCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent qryEXCC2020_ConsultaFilialCompleted(Me, New qryEXCC2020_ConsultaFilialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_ConsultaTipoNota", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_ConsultaTipoNota(ByVal intzona As Integer, ByVal intNota As Integer) As clsqryEXCC2020_ConsultaTipoNota()
            ' Both arguments are Integers. The note value is numeric here, but it is a String in
            ' qryEXCC2020_ConsultaNotas and qryEXCC2020_ValidacionRegistro.
            Dim results() As Object = Me.Invoke("qryEXCC2020_ConsultaTipoNota", New Object() {intzona, intNota})
            Return CType(results(0),clsqryEXCC2020_ConsultaTipoNota())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_ConsultaTipoNotaAsync(ByVal intzona As Integer, ByVal intNota As Integer)
            Me.qryEXCC2020_ConsultaTipoNotaAsync(intzona, intNota, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_ConsultaTipoNotaAsync(ByVal intzona As Integer, ByVal intNota As Integer, ByVal userState As Object)
            If (Me.qryEXCC2020_ConsultaTipoNotaOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_ConsultaTipoNotaOperationCompleted = AddressOf Me.OnqryEXCC2020_ConsultaTipoNotaOperationCompleted
            End If
            ' Starts the request and returns at once. The result reaches subscribers of
            ' qryEXCC2020_ConsultaTipoNotaCompleted, or nobody if there are none.
            Me.InvokeAsync("qryEXCC2020_ConsultaTipoNota", New Object() {intzona, intNota}, Me.qryEXCC2020_ConsultaTipoNotaOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_ConsultaTipoNotaOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_ConsultaTipoNotaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent qryEXCC2020_ConsultaTipoNotaCompleted(Me, New qryEXCC2020_ConsultaTipoNotaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_ConsultaNotas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_ConsultaNotas(ByVal intzona As Integer, ByVal lngcliente As String, ByVal strLetrafolio As String, ByVal dblNota As String) As clsqryEXCC2020_NotasCredito()
            ' The reply is read as clsqryEXCC2020_NotasCredito rows, a type that is not named
            ' after this operation. Any change to the return type has to be made in the signature
            ' and the cast together. All three keys after intzona are Strings.
            Dim results() As Object = Me.Invoke("qryEXCC2020_ConsultaNotas", New Object() {intzona, lngcliente, strLetrafolio, dblNota})
            Return CType(results(0),clsqryEXCC2020_NotasCredito())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_ConsultaNotasAsync(ByVal intzona As Integer, ByVal lngcliente As String, ByVal strLetrafolio As String, ByVal dblNota As String)
            Me.qryEXCC2020_ConsultaNotasAsync(intzona, lngcliente, strLetrafolio, dblNota, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_ConsultaNotasAsync(ByVal intzona As Integer, ByVal lngcliente As String, ByVal strLetrafolio As String, ByVal dblNota As String, ByVal userState As Object)
            If (Me.qryEXCC2020_ConsultaNotasOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_ConsultaNotasOperationCompleted = AddressOf Me.OnqryEXCC2020_ConsultaNotasOperationCompleted
            End If
            ' Four values are sent in the order intzona, lngcliente, strLetrafolio, dblNota, the
            ' same as the blocking function.
            Me.InvokeAsync("qryEXCC2020_ConsultaNotas", New Object() {intzona, lngcliente, strLetrafolio, dblNota}, Me.qryEXCC2020_ConsultaNotasOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_ConsultaNotasOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_ConsultaNotasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent qryEXCC2020_ConsultaNotasCompleted(Me, New qryEXCC2020_ConsultaNotasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_GuardaEncabezado", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_GuardaEncabezado(ByVal intZona As Integer, ByVal dblNota As Integer, ByVal intEstacion As Integer, ByVal lngCliente As Integer, ByVal intArea As Integer, ByVal intDepto As Integer, ByVal dblFactura As Integer, ByVal datFecha As Date, ByVal intTipoNota As Integer, ByVal strConcepto As String, ByVal dblSubtotal As Decimal, ByVal dblIVANota As Decimal, ByVal dblMontoNota As Decimal, ByVal strCantidadLetra As String, ByVal strUsuario As String, ByVal strMaquina As String, ByVal TipoCte As Integer, ByVal strLetraFactura As String, ByVal strNoEntrada As String) As clsqryEXCC2020_ValidacionRegistro()
            ' Nineteen values go out in this exact order. dblNota and dblFactura are declared
            ' Integer, while dblSubtotal, dblIVANota and dblMontoNota are Decimal, so amounts keep
            ' exact decimal digits on the wire. The reply is deserialized into the same row type
            ' as the validation query.
            Dim results() As Object = Me.Invoke("qryEXCC2020_GuardaEncabezado", New Object() {intZona, dblNota, intEstacion, lngCliente, intArea, intDepto, dblFactura, datFecha, intTipoNota, strConcepto, dblSubtotal, dblIVANota, dblMontoNota, strCantidadLetra, strUsuario, strMaquina, TipoCte, strLetraFactura, strNoEntrada})
            Return CType(results(0),clsqryEXCC2020_ValidacionRegistro())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_GuardaEncabezadoAsync(ByVal intZona As Integer, ByVal dblNota As Integer, ByVal intEstacion As Integer, ByVal lngCliente As Integer, ByVal intArea As Integer, ByVal intDepto As Integer, ByVal dblFactura As Integer, ByVal datFecha As Date, ByVal intTipoNota As Integer, ByVal strConcepto As String, ByVal dblSubtotal As Decimal, ByVal dblIVANota As Decimal, ByVal dblMontoNota As Decimal, ByVal strCantidadLetra As String, ByVal strUsuario As String, ByVal strMaquina As String, ByVal TipoCte As Integer, ByVal strLetraFactura As String, ByVal strNoEntrada As String)
            ' The forwarding overload must list all nineteen arguments in the same order before
            ' adding Nothing. A missed or swapped argument of the same type still compiles.
            Me.qryEXCC2020_GuardaEncabezadoAsync(intZona, dblNota, intEstacion, lngCliente, intArea, intDepto, dblFactura, datFecha, intTipoNota, strConcepto, dblSubtotal, dblIVANota, dblMontoNota, strCantidadLetra, strUsuario, strMaquina, TipoCte, strLetraFactura, strNoEntrada, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_GuardaEncabezadoAsync(ByVal intZona As Integer, ByVal dblNota As Integer, ByVal intEstacion As Integer, ByVal lngCliente As Integer, ByVal intArea As Integer, ByVal intDepto As Integer, ByVal dblFactura As Integer, ByVal datFecha As Date, ByVal intTipoNota As Integer, ByVal strConcepto As String, ByVal dblSubtotal As Decimal, ByVal dblIVANota As Decimal, ByVal dblMontoNota As Decimal, ByVal strCantidadLetra As String, ByVal strUsuario As String, ByVal strMaquina As String, ByVal TipoCte As Integer, ByVal strLetraFactura As String, ByVal strNoEntrada As String, ByVal userState As Object)
            If (Me.qryEXCC2020_GuardaEncabezadoOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_GuardaEncabezadoOperationCompleted = AddressOf Me.OnqryEXCC2020_GuardaEncabezadoOperationCompleted
            End If
            ' Sends the same nineteen-element array as the blocking function. The completion comes
            ' back through OnqryEXCC2020_GuardaEncabezadoOperationCompleted.
            Me.InvokeAsync("qryEXCC2020_GuardaEncabezado", New Object() {intZona, dblNota, intEstacion, lngCliente, intArea, intDepto, dblFactura, datFecha, intTipoNota, strConcepto, dblSubtotal, dblIVANota, dblMontoNota, strCantidadLetra, strUsuario, strMaquina, TipoCte, strLetraFactura, strNoEntrada}, Me.qryEXCC2020_GuardaEncabezadoOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_GuardaEncabezadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_GuardaEncabezadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers of qryEXCC2020_GuardaEncabezadoCompleted see Error set when the save
                ' request failed in transport or with a SOAP fault. They should check Error before
                ' treating the write as done.
                RaiseEvent qryEXCC2020_GuardaEncabezadoCompleted(Me, New qryEXCC2020_GuardaEncabezadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_EliminaDetalle", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_EliminaDetalle(ByVal intZona As Integer, ByVal dblNota As Integer, ByVal intEstacion As Integer, ByVal strLetraFolio As String) As clsqryEXCC2020_ValidacionRegistro()
            ' Sends only the keys intZona, dblNota, intEstacion and strLetraFolio, with no detail
            ' content. The reply uses the same row type as the other write operations.
            Dim results() As Object = Me.Invoke("qryEXCC2020_EliminaDetalle", New Object() {intZona, dblNota, intEstacion, strLetraFolio})
            Return CType(results(0),clsqryEXCC2020_ValidacionRegistro())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_EliminaDetalleAsync(ByVal intZona As Integer, ByVal dblNota As Integer, ByVal intEstacion As Integer, ByVal strLetraFolio As String)
            Me.qryEXCC2020_EliminaDetalleAsync(intZona, dblNota, intEstacion, strLetraFolio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_EliminaDetalleAsync(ByVal intZona As Integer, ByVal dblNota As Integer, ByVal intEstacion As Integer, ByVal strLetraFolio As String, ByVal userState As Object)
            If (Me.qryEXCC2020_EliminaDetalleOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_EliminaDetalleOperationCompleted = AddressOf Me.OnqryEXCC2020_EliminaDetalleOperationCompleted
            End If
            ' If CancelAsync is used with a state object here, it stops waiting for the reply.
            ' Whether the service already acted on the request is not visible from this side.
            Me.InvokeAsync("qryEXCC2020_EliminaDetalle", New Object() {intZona, dblNota, intEstacion, strLetraFolio}, Me.qryEXCC2020_EliminaDetalleOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_EliminaDetalleOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_EliminaDetalleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent qryEXCC2020_EliminaDetalleCompleted(Me, New qryEXCC2020_EliminaDetalleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_GuardaDetalle", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_GuardaDetalle(ByVal intZona As Integer, ByVal dblNota As Integer, ByVal intEstacion As Integer, ByVal intTipoNota As Integer, ByVal intPartida As Integer, ByVal dblCantidad As Integer, ByVal intProducto As Integer, ByVal dblPrecio As Double, ByVal dblPtajeIVA As Double, ByVal dblMontoIVA As Double, ByVal strLF As String, ByVal dblFactura As Double) As clsqryEXCC2020_ValidacionRegistro()
            ' Twelve values. dblCantidad is declared Integer, so a fractional quantity cannot be
            ' sent. dblPrecio, dblPtajeIVA, dblMontoIVA and dblFactura are Double and travel as
            ' binary floating point, unlike the Decimal amounts of qryEXCC2020_GuardaEncabezado.
            Dim results() As Object = Me.Invoke("qryEXCC2020_GuardaDetalle", New Object() {intZona, dblNota, intEstacion, intTipoNota, intPartida, dblCantidad, intProducto, dblPrecio, dblPtajeIVA, dblMontoIVA, strLF, dblFactura})
            Return CType(results(0),clsqryEXCC2020_ValidacionRegistro())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_GuardaDetalleAsync(ByVal intZona As Integer, ByVal dblNota As Integer, ByVal intEstacion As Integer, ByVal intTipoNota As Integer, ByVal intPartida As Integer, ByVal dblCantidad As Integer, ByVal intProducto As Integer, ByVal dblPrecio As Double, ByVal dblPtajeIVA As Double, ByVal dblMontoIVA As Double, ByVal strLF As String, ByVal dblFactura As Double)
            Me.qryEXCC2020_GuardaDetalleAsync(intZona, dblNota, intEstacion, intTipoNota, intPartida, dblCantidad, intProducto, dblPrecio, dblPtajeIVA, dblMontoIVA, strLF, dblFactura, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_GuardaDetalleAsync(ByVal intZona As Integer, ByVal dblNota As Integer, ByVal intEstacion As Integer, ByVal intTipoNota As Integer, ByVal intPartida As Integer, ByVal dblCantidad As Integer, ByVal intProducto As Integer, ByVal dblPrecio As Double, ByVal dblPtajeIVA As Double, ByVal dblMontoIVA As Double, ByVal strLF As String, ByVal dblFactura As Double, ByVal userState As Object)
            If (Me.qryEXCC2020_GuardaDetalleOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_GuardaDetalleOperationCompleted = AddressOf Me.OnqryEXCC2020_GuardaDetalleOperationCompleted
            End If
            ' The twelve values must stay in the same order as the blocking function. intTipoNota
            ' comes before intPartida, and both are Integers, so a swap is not caught by the
            ' compiler.
            Me.InvokeAsync("qryEXCC2020_GuardaDetalle", New Object() {intZona, dblNota, intEstacion, intTipoNota, intPartida, dblCantidad, intProducto, dblPrecio, dblPtajeIVA, dblMontoIVA, strLF, dblFactura}, Me.qryEXCC2020_GuardaDetalleOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_GuardaDetalleOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_GuardaDetalleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises qryEXCC2020_GuardaDetalleCompleted once per completed call. A caller
                ' saving several detail rows asynchronously receives one event per row and can
                ' match them through userState.
                RaiseEvent qryEXCC2020_GuardaDetalleCompleted(Me, New qryEXCC2020_GuardaDetalleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_GuardaMovimientosDetalle", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_GuardaMovimientosDetalle(ByVal intZona As Integer, ByVal consec As Double, ByVal par As Integer, ByVal emp As Integer, ByVal est As Integer, ByVal cte As Integer, ByVal area As Integer, ByVal dep As Integer, ByVal cyc As String, ByVal monto As Decimal, ByVal fecha As Date, ByVal numdocto As Double, ByVal moneda As Integer, ByVal banco As String, ByVal ref As String, ByVal letrafolio As String, ByVal fact As Integer, ByVal tc As Double, ByVal car As String, ByVal tipod As String, ByVal strUsuario As String, ByVal strMAquina As String) As clsqryEXCC2020_ValidacionRegistro()
            ' Twenty-two positional values: nine Integers, three Doubles, one Decimal, one Date
            ' and eight Strings. Because so many share a type, a swapped argument compiles and
            ' reaches the service unchanged.
            Dim results() As Object = Me.Invoke("qryEXCC2020_GuardaMovimientosDetalle", New Object() {intZona, consec, par, emp, est, cte, area, dep, cyc, monto, fecha, numdocto, moneda, banco, ref, letrafolio, fact, tc, car, tipod, strUsuario, strMAquina})
            Return CType(results(0),clsqryEXCC2020_ValidacionRegistro())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_GuardaMovimientosDetalleAsync(ByVal intZona As Integer, ByVal consec As Double, ByVal par As Integer, ByVal emp As Integer, ByVal est As Integer, ByVal cte As Integer, ByVal area As Integer, ByVal dep As Integer, ByVal cyc As String, ByVal monto As Decimal, ByVal fecha As Date, ByVal numdocto As Double, ByVal moneda As Integer, ByVal banco As String, ByVal ref As String, ByVal letrafolio As String, ByVal fact As Integer, ByVal tc As Double, ByVal car As String, ByVal tipod As String, ByVal strUsuario As String, ByVal strMAquina As String)
            ' Forwards all twenty-two arguments plus Nothing. Keep this list in step with both
            ' other overloads.
            Me.qryEXCC2020_GuardaMovimientosDetalleAsync(intZona, consec, par, emp, est, cte, area, dep, cyc, monto, fecha, numdocto, moneda, banco, ref, letrafolio, fact, tc, car, tipod, strUsuario, strMAquina, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_GuardaMovimientosDetalleAsync(ByVal intZona As Integer, ByVal consec As Double, ByVal par As Integer, ByVal emp As Integer, ByVal est As Integer, ByVal cte As Integer, ByVal area As Integer, ByVal dep As Integer, ByVal cyc As String, ByVal monto As Decimal, ByVal fecha As Date, ByVal numdocto As Double, ByVal moneda As Integer, ByVal banco As String, ByVal ref As String, ByVal letrafolio As String, ByVal fact As Integer, ByVal tc As Double, ByVal car As String, ByVal tipod As String, ByVal strUsuario As String, ByVal strMAquina As String, ByVal userState As Object)
            If (Me.qryEXCC2020_GuardaMovimientosDetalleOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_GuardaMovimientosDetalleOperationCompleted = AddressOf Me.OnqryEXCC2020_GuardaMovimientosDetalleOperationCompleted
            End If
            ' The array mirrors the blocking function exactly. Note that strMAquina keeps that
            ' capitalisation as its element name on the wire.
            Me.InvokeAsync("qryEXCC2020_GuardaMovimientosDetalle", New Object() {intZona, consec, par, emp, est, cte, area, dep, cyc, monto, fecha, numdocto, moneda, banco, ref, letrafolio, fact, tc, car, tipod, strUsuario, strMAquina}, Me.qryEXCC2020_GuardaMovimientosDetalleOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_GuardaMovimientosDetalleOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_GuardaMovimientosDetalleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent qryEXCC2020_GuardaMovimientosDetalleCompleted(Me, New qryEXCC2020_GuardaMovimientosDetalleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_UpdateMovimientosDetalle", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_UpdateMovimientosDetalle(ByVal intZona As Integer, ByVal dblNota As Double, ByVal intEstacion As Integer, ByVal MS As Double, ByVal Letrafolio As String) As clsqryEXCC2020_ValidacionRegistro()
            ' dblNota is a Double here, while qryEXCC2020_GuardaEncabezado,
            ' qryEXCC2020_GuardaDetalle and qryEXCC2020_EliminaDetalle take it as Integer. An
            ' Integer held by the caller widens to Double implicitly.
            Dim results() As Object = Me.Invoke("qryEXCC2020_UpdateMovimientosDetalle", New Object() {intZona, dblNota, intEstacion, MS, Letrafolio})
            Return CType(results(0),clsqryEXCC2020_ValidacionRegistro())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_UpdateMovimientosDetalleAsync(ByVal intZona As Integer, ByVal dblNota As Double, ByVal intEstacion As Integer, ByVal MS As Double, ByVal Letrafolio As String)
            Me.qryEXCC2020_UpdateMovimientosDetalleAsync(intZona, dblNota, intEstacion, MS, Letrafolio, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_UpdateMovimientosDetalleAsync(ByVal intZona As Integer, ByVal dblNota As Double, ByVal intEstacion As Integer, ByVal MS As Double, ByVal Letrafolio As String, ByVal userState As Object)
            If (Me.qryEXCC2020_UpdateMovimientosDetalleOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_UpdateMovimientosDetalleOperationCompleted = AddressOf Me.OnqryEXCC2020_UpdateMovimientosDetalleOperationCompleted
            End If
            ' Five values are sent in the order intZona, dblNota, intEstacion, MS, Letrafolio,
            ' matching the blocking function.
            Me.InvokeAsync("qryEXCC2020_UpdateMovimientosDetalle", New Object() {intZona, dblNota, intEstacion, MS, Letrafolio}, Me.qryEXCC2020_UpdateMovimientosDetalleOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_UpdateMovimientosDetalleOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_UpdateMovimientosDetalleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent qryEXCC2020_UpdateMovimientosDetalleCompleted(Me, New qryEXCC2020_UpdateMovimientosDetalleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/qryEXCC2020_Layout_NotasCred", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function qryEXCC2020_Layout_NotasCred(ByVal intZona As Integer, ByVal dblNota As Double, ByVal Serie As String, ByVal intEstacion As Integer) As clsqryEXCC2020_ValidacionRegistro()
            ' Sends intZona, dblNota as a Double, Serie as a String, and intEstacion last. In the
            ' other write operations the station comes third.
            Dim results() As Object = Me.Invoke("qryEXCC2020_Layout_NotasCred", New Object() {intZona, dblNota, Serie, intEstacion})
            Return CType(results(0),clsqryEXCC2020_ValidacionRegistro())
        End Function
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_Layout_NotasCredAsync(ByVal intZona As Integer, ByVal dblNota As Double, ByVal Serie As String, ByVal intEstacion As Integer)
            Me.qryEXCC2020_Layout_NotasCredAsync(intZona, dblNota, Serie, intEstacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub qryEXCC2020_Layout_NotasCredAsync(ByVal intZona As Integer, ByVal dblNota As Double, ByVal Serie As String, ByVal intEstacion As Integer, ByVal userState As Object)
            If (Me.qryEXCC2020_Layout_NotasCredOperationCompleted Is Nothing) Then
                Me.qryEXCC2020_Layout_NotasCredOperationCompleted = AddressOf Me.OnqryEXCC2020_Layout_NotasCredOperationCompleted
            End If
            ' Completion goes through OnqryEXCC2020_Layout_NotasCredOperationCompleted, the last
            ' of the per-operation callbacks. A call made before any subscriber exists is still
            ' sent, but its result is discarded.
            Me.InvokeAsync("qryEXCC2020_Layout_NotasCred", New Object() {intZona, dblNota, Serie, intEstacion}, Me.qryEXCC2020_Layout_NotasCredOperationCompleted, userState)
        End Sub
        
        Private Sub OnqryEXCC2020_Layout_NotasCredOperationCompleted(ByVal arg As Object)
            If (Not (Me.qryEXCC2020_Layout_NotasCredCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the completion in qryEXCC2020_Layout_NotasCredCompletedEventArgs, in the
                ' same way as every other operation.
                RaiseEvent qryEXCC2020_Layout_NotasCredCompleted(Me, New qryEXCC2020_Layout_NotasCredCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending asynchronous call that was started with this userState, so that
            ' call's Completed event can report Cancelled. Calls started through the overloads
            ' that pass Nothing cannot be singled out this way.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL is a localhost endpoint on port 1024 or above. Both the
        ''' constructor and the Url setter use it for the default-credentials rule.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and String.Empty count as not local. This also keeps them away from the Uri
            ' constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri parses the string. A relative or malformed URL throws UriFormatException,
            ' which reaches whichever constructor or Url assignment asked.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions must hold. A host of LOCALHOST on port 8080 gives True, because the
            ' host comparison ignores case. Plain http localhost with no port has port 80, which
            ' is below 1024, so it gives False. A remote host on port 8080 gives False. A loopback
            ' address written as numbers does not equal the host string, so it also gives False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Reached by remote hosts, by localhost below port 1024, and by any host text that
            ' differs from localhost.
            Return false
        End Function
    End Class
    
End Namespace
