Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsFidelidad
    
    ''' <summary>
    ''' Client proxy for the loyalty web service. Every operation has a blocking method, two
    ''' XxxAsync overloads and an XxxCompleted event. The address and the Windows credential
    ''' handling are set in the constructor and the two shadowed properties below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="wsFidelidadSoap", [Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class wsFidelidad
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One cached completion callback per operation. Each stays Nothing until the first
        ''' XxxAsync call of its operation fills it, and is reused afterwards.
        ''' </summary>
        Private EstaActivoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Read and written only by DatosCiudadAsync. Keeping the delegate in a field means each
        ''' later asynchronous call reuses one object instead of binding a new one.
        ''' </summary>
        Private DatosCiudadOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Paired with OnEditaClienteOperationCompleted. No other method in this class reads it.
        ''' </summary>
        Private EditaClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays Nothing for the life of an instance that never calls ListaEstadosAsync.
        ''' </summary>
        Private ListaEstadosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListaCiudadesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Filled by the three-argument ObtenerClienteAsync overload. The two-argument overload
        ''' reaches it only by forwarding.
        ''' </summary>
        Private ObtenerClienteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerClienteXNombreOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerUsuarioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UltimoTraspasoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UltimaPromocionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lower-case spelling follows the operation name ultimoajuste. The field name is never
        ''' sent to the service, so only this class depends on it.
        ''' </summary>
        Private ultimoajusteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private VerificarUUIDOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the callback for the one operation here whose name mixes a capitalised word with
        ''' an underscore. Its handler name follows the same spelling.
        ''' </summary>
        Private VerificarExistencia_TransferenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerEmpresasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerAlmacenesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerAlmacenesCentralesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerProductosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerTiposCanjeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerCanjesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerComprasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerContactoPromocionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerTiposEstatusTraspasosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerTraspasosOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerExistenciasMinimasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerPromocionesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaCanjeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Separate from the InsertaCanje field, so completions of the two operations go to two
        ''' different events.
        ''' </summary>
        Private InsertaCanje2OperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaAjusteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaPromocionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ActualizaExistenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaProveedorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EnviarCorreoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private Revision_TraspasoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReporteCanjeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReporteCompraOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReporteAjusteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReporteTraspasoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ReportePromocionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Holds the same kind of callback as the others, even though Bitacora's handler raises a
        ''' plain AsyncCompletedEventArgs.
        ''' </summary>
        Private BitacoraOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListaClientesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ListaProveedorOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaCompraOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaCompraDetalleOperationCompleted As System.Threading.SendOrPostCallback
        
        Private InsertaCompraDetalleXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The lower-case prefix is part of the operation name and is kept in every member built
        ''' from it.
        ''' </summary>
        Private spInsertaTransferenciaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GuardaPlantillaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerPlantillasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EditaPlantillaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private EliminaPlantillaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerCategoriasOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Spelled with ñ like its operation. A change to the spelling has to be made in the field,
        ''' the Async method and the handler together.
        ''' </summary>
        Private ObtenerCampñasOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GuardaEnvioOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ObtenerRepeticionesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Last of the per-operation callbacks. Each one is independent, so a pending call of one
        ''' operation never touches another operation's field.
        ''' </summary>
        Private EliminaRepeticionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials was set from outside. The Url setter may turn
        ''' default credentials off only while this is False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The configured address is read once, when the instance is built. Proxies created earlier
        ''' keep the address they already hold.
        ''' </summary>
        Public Sub New()
            ' Visual Basic requires the base constructor first. The shadowed Url setter then finds
            ' MyBase.Url readable, empty or Nothing, so its first check returns False and no
            ' credential reset happens on this first assignment.
            MyBase.New
            ' The address comes from the application settings. Assigning Me.Url goes through the
            ' shadowed setter below, not straight to the base property.
            Me.Url = My.MySettings.Default.SIO8Fidelidad_wsFidelidad_wsFidelidad
            ' A service on localhost at port 1024 or above gets the current user's Windows
            ' credentials automatically. The flag stays False so that pointing Url at another host
            ' later drops those credentials again.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed UseDefaultCredentials property, whose
                ' setter also sets the flag to True as a side effect.
                Me.UseDefaultCredentials = true
                ' Must run after the property assignment above, which has just set the flag to
                ' True. If the two lines were swapped, the flag would stay True and the Url setter
                ' could never drop the credentials again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other address the flag is set as if the caller had chosen. Later Url
                ' changes then leave UseDefaultCredentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' This property is declared Shadows, not Overrides. Code that holds this object through a
        ''' SoapHttpClientProtocol or WebClientProtocol reference sets the base Url directly and
        ''' skips the credential handling here.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' Only the setter adds behaviour. Reading goes straight to the base value.
                Return MyBase.Url
            End Get
            Set
                ' Only one case turns default credentials off: the old address was local, the
                ' caller never set UseDefaultCredentials, and the new address is not local. The
                ' check reads MyBase.Url before the next assignment replaces it. If the two steps
                ' were swapped, the new URL would be compared with itself and the reset could
                ' never happen.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' MyBase is written here, not Me, so the flag stays False. Trace: an instance
                    ' built with a local address has the flag False and credentials True. Setting
                    ' Url to a remote host makes them False. Setting it back to the local address
                    ' leaves them False, because the old address is now remote.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Reached whether or not the credentials changed.
                ' IsLocalFileSystemWebService(value) is evaluated only when the first two
                ' conditions hold, so a relative value can throw there only in that case, and then
                ' the old address is kept.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment marks the credentials as chosen by the caller, even one that repeats the
        ''' current value. From then on the Url setter never changes them.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' May report a value changed by the constructor or the Url setter, which write the
                ' base property without going through this one.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base property is written before the flag, so the flag never claims a choice
                ' the base does not yet hold.
                MyBase.UseDefaultCredentials = value
                ' Only the constructor's local branch ever sets the flag back to False, and that
                ' runs once per instance. After this line, later Url changes leave the credentials
                ' as the caller chose them.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' These events fire only for calls started through the matching XxxAsync method. The
        ''' blocking methods never raise them.
        ''' </summary>
        Public Event EstaActivoCompleted As EstaActivoCompletedEventHandler
        
        ''' <summary>
        ''' Handlers run on the context captured when DatosCiudadAsync was called. An exception
        ''' thrown by a handler is not caught here.
        ''' </summary>
        Public Event DatosCiudadCompleted As DatosCiudadCompletedEventHandler
        
        ''' <summary>
        ''' Raised once per EditaClienteAsync call, whether the call succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Public Event EditaClienteCompleted As EditaClienteCompletedEventHandler
        
        Public Event ListaEstadosCompleted As ListaEstadosCompletedEventHandler
        
        Public Event ListaCiudadesCompleted As ListaCiudadesCompletedEventHandler
        
        ''' <summary>
        ''' One event serves all pending ObtenerClienteAsync calls. Handlers tell them apart only by
        ''' the userState each call carried.
        ''' </summary>
        Public Event ObtenerClienteCompleted As ObtenerClienteCompletedEventHandler
        
        Public Event ObtenerClienteXNombreCompleted As ObtenerClienteXNombreCompletedEventHandler
        
        Public Event ObtenerUsuarioCompleted As ObtenerUsuarioCompletedEventHandler
        
        Public Event UltimoTraspasoCompleted As UltimoTraspasoCompletedEventHandler
        
        Public Event UltimaPromocionCompleted As UltimaPromocionCompletedEventHandler
        
        ''' <summary>
        ''' Named with the same lower-case spelling as its operation and delegate type.
        ''' </summary>
        Public Event ultimoajusteCompleted As ultimoajusteCompletedEventHandler
        
        Public Event VerificarUUIDCompleted As VerificarUUIDCompletedEventHandler
        
        Public Event VerificarExistencia_TransferenciaCompleted As VerificarExistencia_TransferenciaCompletedEventHandler
        
        Public Event ObtenerEmpresasCompleted As ObtenerEmpresasCompletedEventHandler
        
        Public Event ObtenerAlmacenesCompleted As ObtenerAlmacenesCompletedEventHandler
        
        Public Event ObtenerAlmacenesCentralesCompleted As ObtenerAlmacenesCentralesCompletedEventHandler
        
        Public Event ObtenerProductosCompleted As ObtenerProductosCompletedEventHandler
        
        Public Event ObtenerTiposCanjeCompleted As ObtenerTiposCanjeCompletedEventHandler
        
        Public Event ObtenerCanjesCompleted As ObtenerCanjesCompletedEventHandler
        
        Public Event ObtenerComprasCompleted As ObtenerComprasCompletedEventHandler
        
        Public Event ObtenerContactoPromocionCompleted As ObtenerContactoPromocionCompletedEventHandler
        
        Public Event ObtenerTiposEstatusTraspasosCompleted As ObtenerTiposEstatusTraspasosCompletedEventHandler
        
        Public Event ObtenerTraspasosCompleted As ObtenerTraspasosCompletedEventHandler
        
        Public Event ObtenerExistenciasMinimasCompleted As ObtenerExistenciasMinimasCompletedEventHandler
        
        Public Event ObtenerPromocionesCompleted As ObtenerPromocionesCompletedEventHandler
        
        ''' <summary>
        ''' InsertaCanje and InsertaCanje2 have separate events. A handler attached to one never
        ''' sees completions of the other.
        ''' </summary>
        Public Event InsertaCanjeCompleted As InsertaCanjeCompletedEventHandler
        
        Public Event InsertaCanje2Completed As InsertaCanje2CompletedEventHandler
        
        Public Event InsertaAjusteCompleted As InsertaAjusteCompletedEventHandler
        
        Public Event InsertaPromocionCompleted As InsertaPromocionCompletedEventHandler
        
        Public Event ActualizaExistenciaCompleted As ActualizaExistenciaCompletedEventHandler
        
        Public Event InsertaProveedorCompleted As InsertaProveedorCompletedEventHandler
        
        Public Event EnviarCorreoCompleted As EnviarCorreoCompletedEventHandler
        
        Public Event Revision_TraspasoCompleted As Revision_TraspasoCompletedEventHandler
        
        Public Event ReporteCanjeCompleted As ReporteCanjeCompletedEventHandler
        
        Public Event ReporteCompraCompleted As ReporteCompraCompletedEventHandler
        
        Public Event ReporteAjusteCompleted As ReporteAjusteCompletedEventHandler
        
        Public Event ReporteTraspasoCompleted As ReporteTraspasoCompletedEventHandler
        
        Public Event ReportePromocionCompleted As ReportePromocionCompletedEventHandler
        
        ''' <summary>
        ''' Carries only error, cancellation and user state, because Bitacora has no result.
        ''' </summary>
        Public Event BitacoraCompleted As BitacoraCompletedEventHandler
        
        Public Event ListaClientesCompleted As ListaClientesCompletedEventHandler
        
        Public Event ListaProveedorCompleted As ListaProveedorCompletedEventHandler
        
        Public Event InsertaCompraCompleted As InsertaCompraCompletedEventHandler
        
        Public Event InsertaCompraDetalleCompleted As InsertaCompraDetalleCompletedEventHandler
        
        Public Event InsertaCompraDetalleXMLCompleted As InsertaCompraDetalleXMLCompletedEventHandler
        
        Public Event spInsertaTransferenciaCompleted As spInsertaTransferenciaCompletedEventHandler
        
        Public Event GuardaPlantillaCompleted As GuardaPlantillaCompletedEventHandler
        
        Public Event ObtenerPlantillasCompleted As ObtenerPlantillasCompletedEventHandler
        
        Public Event EditaPlantillaCompleted As EditaPlantillaCompletedEventHandler
        
        Public Event EliminaPlantillaCompleted As EliminaPlantillaCompletedEventHandler
        
        Public Event ObtenerCategoriasCompleted As ObtenerCategoriasCompletedEventHandler
        
        ''' <summary>
        ''' The ñ in the event name matches the operation and must be kept when wiring handlers by
        ''' name.
        ''' </summary>
        Public Event ObtenerCampñasCompleted As ObtenerCampñasCompletedEventHandler
        
        Public Event GuardaEnvioCompleted As GuardaEnvioCompletedEventHandler
        
        Public Event ObtenerRepeticionesCompleted As ObtenerRepeticionesCompletedEventHandler
        
        ''' <summary>
        ''' Last event of the set. Like every other event here, it fires only through its own
        ''' completion handler.
        ''' </summary>
        Public Event EliminaRepeticionCompleted As EliminaRepeticionCompletedEventHandler
        
        ''' <summary>
        ''' The SOAP action and both namespaces must match the service's description exactly. In the
        ''' wrapped literal style the parameters travel inside one element named after the
        ''' operation. Parameter names and their order are therefore part of the contract with the
        ''' service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/EstaActivo", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EstaActivo() As Boolean
            ' Invoke looks up this method's SOAP settings by the name in the string, so the string
            ' must stay equal to the function name. Renaming one without the other fails only at
            ' run time. New Object(-1) {} is a zero-length array because this operation sends no
            ' parameters. results(0) holds the return value. A fault from the service is thrown
            ' here as a SoapException.
            Dim results() As Object = Me.Invoke("EstaActivo", New Object(-1) {})
            ' CType unboxes the Boolean the serializer produced. Under Visual Basic conversion
            ' rules, a results(0) of Nothing would give False.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState means this call cannot be told apart from another pending
        ''' call of this instance when cancelling.
        ''' </summary>
        Public Overloads Sub EstaActivoAsync()
            ' Both overloads end in the same InvokeAsync call. The caller's thread returns as soon
            ' as the request has been started.
            Me.EstaActivoAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion delegate is created on the first asynchronous call and reused for every
        ''' later call of this operation. InvokeAsync captures the caller's synchronization context.
        ''' When called from the Windows Forms UI thread, the completion therefore runs back on that
        ''' thread. userState identifies this call to CancelAsync.
        ''' </summary>
        Public Overloads Sub EstaActivoAsync(ByVal userState As Object)
            ' After the first call this is never Nothing again, because nothing in the class
            ' assigns Nothing back.
            If (Me.EstaActivoOperationCompleted Is Nothing) Then
                ' AddressOf Me binds the delegate to this instance, so completions arrive at this
                ' proxy's own event and not another instance's.
                Me.EstaActivoOperationCompleted = AddressOf Me.OnEstaActivoOperationCompleted
            End If
            ' Does not wait for the reply. Network errors and service faults are reported later
            ' through Error instead of being thrown here.
            Me.InvokeAsync("EstaActivo", New Object(-1) {}, Me.EstaActivoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the call finishes, fails or is cancelled. EstaActivoCompletedEvent is the
        ''' backing field Visual Basic declares for the EstaActivoCompleted event. When nothing has
        ''' subscribed, the outcome is dropped without notice, and that includes any error.
        ''' </summary>
        Private Sub OnEstaActivoOperationCompleted(ByVal arg As Object)
            ' Reading the backing field first skips building the event arguments when no handler
            ' is attached. RaiseEvent alone would also do nothing in that case.
            If (Not (Me.EstaActivoCompletedEvent) Is Nothing) Then
                ' InvokeAsync hands this callback an InvokeCompletedEventArgs, so the cast holds.
                ' Error carries any exception from the call, and Cancelled is set after
                ' CancelAsync for the same userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers run synchronously inside this call. The whole Results array is passed
                ' on, not only its first element.
                RaiseEvent EstaActivoCompleted(Me, New EstaActivoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' In wrapped style the child element takes the parameter's name, so renaming Ciudad would
        ''' change the XML the service receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/DatosCiudad", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DatosCiudad(ByVal Ciudad As Integer) As clsCiudad
            ' The argument array must follow the declaration order, because Invoke maps values to
            ' parameters by position. Ciudad is boxed into the array at call time, so later
            ' changes to the caller's variable do not affect the request.
            Dim results() As Object = Me.Invoke("DatosCiudad", New Object() {Ciudad})
            ' If the deserializer produced Nothing, this cast returns Nothing. An object of
            ' another type would raise InvalidCastException here.
            Return CType(results(0),clsCiudad)
        End Function
        
        ''' <summary>
        ''' The Nothing passed on becomes the userState reported in DatosCiudadCompleted.
        ''' </summary>
        Public Overloads Sub DatosCiudadAsync(ByVal Ciudad As Integer)
            Me.DatosCiudadAsync(Ciudad, Nothing)
        End Sub
        
        ''' <summary>
        ''' Takes the same Integer as DatosCiudad. Passing Nothing for it sends 0, the default
        ''' Integer.
        ''' </summary>
        Public Overloads Sub DatosCiudadAsync(ByVal Ciudad As Integer, ByVal userState As Object)
            If (Me.DatosCiudadOperationCompleted Is Nothing) Then
                Me.DatosCiudadOperationCompleted = AddressOf Me.OnDatosCiudadOperationCompleted
            End If
            ' Must use the same operation name and argument order as the blocking DatosCiudad. If
            ' the parameters change, both calls need the same edit.
            Me.InvokeAsync("DatosCiudad", New Object() {Ciudad}, Me.DatosCiudadOperationCompleted, userState)
        End Sub
        
        Private Sub OnDatosCiudadOperationCompleted(ByVal arg As Object)
            If (Not (Me.DatosCiudadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' DatosCiudadCompletedEventArgs receives the full results array. How the city
                ' object is exposed is up to that class.
                RaiseEvent DatosCiudadCompleted(Me, New DatosCiudadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The single element is named Cliente after the parameter, and the clsCliente object is
        ''' serialized inside it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/EditaCliente", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EditaCliente(ByVal Cliente As clsCliente) As clsRespuesta
            ' Cliente is placed in the array by reference. Its members are read when the request
            ' is serialized, so changing the object before then can change what is sent.
            Dim results() As Object = Me.Invoke("EditaCliente", New Object() {Cliente})
            ' Returns the clsRespuesta object as deserialized, or Nothing when the response
            ' carried none.
            Return CType(results(0),clsRespuesta)
        End Function
        
        Public Overloads Sub EditaClienteAsync(ByVal Cliente As clsCliente)
            Me.EditaClienteAsync(Cliente, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same clsCliente reference is held until the request is written. Changing the object
        ''' right after this call returns can still affect the request.
        ''' </summary>
        Public Overloads Sub EditaClienteAsync(ByVal Cliente As clsCliente, ByVal userState As Object)
            If (Me.EditaClienteOperationCompleted Is Nothing) Then
                Me.EditaClienteOperationCompleted = AddressOf Me.OnEditaClienteOperationCompleted
            End If
            ' Starts the request and returns at once. The reply reaches
            ' OnEditaClienteOperationCompleted.
            Me.InvokeAsync("EditaCliente", New Object() {Cliente}, Me.EditaClienteOperationCompleted, userState)
        End Sub
        
        Private Sub OnEditaClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.EditaClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Runs only when at least one handler is attached. Otherwise the clsRespuesta
                ' result is dropped.
                RaiseEvent EditaClienteCompleted(Me, New EditaClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No parameters, so the request wrapper element ListaEstados is empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ListaEstados", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListaEstados() As clsEstado()
            Dim results() As Object = Me.Invoke("ListaEstados", New Object(-1) {})
            ' The cast does not create an array. Whatever the deserializer produced for the
            ' response is returned as is, Nothing included.
            Return CType(results(0),clsEstado())
        End Function
        
        ''' <summary>
        ''' Convenience overload for callers that never cancel this operation.
        ''' </summary>
        Public Overloads Sub ListaEstadosAsync()
            Me.ListaEstadosAsync(Nothing)
        End Sub
        
        Public Overloads Sub ListaEstadosAsync(ByVal userState As Object)
            If (Me.ListaEstadosOperationCompleted Is Nothing) Then
                Me.ListaEstadosOperationCompleted = AddressOf Me.OnListaEstadosOperationCompleted
            End If
            ' New Object(-1) {} sends no values, matching the blocking method.
            Me.InvokeAsync("ListaEstados", New Object(-1) {}, Me.ListaEstadosOperationCompleted, userState)
        End Sub
        
        Private Sub OnListaEstadosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListaEstadosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' ListaEstadosCompletedEventArgs gets Results even when Error is set. Callers
                ' should check Error and Cancelled before using the result.
                RaiseEvent ListaEstadosCompleted(Me, New ListaEstadosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The single argument is named Estado in the request, after the parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ListaCiudades", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListaCiudades(ByVal Estado As Integer) As clsCiudad()
            Dim results() As Object = Me.Invoke("ListaCiudades", New Object() {Estado})
            ' The clsCiudad elements come back in the order the deserializer read them. Nothing
            ' here sorts or filters them.
            Return CType(results(0),clsCiudad())
        End Function
        
        ''' <summary>
        ''' Passing Nothing as Estado gives 0, which is sent as is.
        ''' </summary>
        Public Overloads Sub ListaCiudadesAsync(ByVal Estado As Integer)
            Me.ListaCiudadesAsync(Estado, Nothing)
        End Sub
        
        Public Overloads Sub ListaCiudadesAsync(ByVal Estado As Integer, ByVal userState As Object)
            If (Me.ListaCiudadesOperationCompleted Is Nothing) Then
                Me.ListaCiudadesOperationCompleted = AddressOf Me.OnListaCiudadesOperationCompleted
            End If
            ' Same array shape as the blocking ListaCiudades: one boxed Integer.
            Me.InvokeAsync("ListaCiudades", New Object() {Estado}, Me.ListaCiudadesOperationCompleted, userState)
        End Sub
        
        Private Sub OnListaCiudadesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListaCiudadesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Runs on the context captured by ListaCiudadesAsync, after the request completes,
                ' fails or is cancelled.
                RaiseEvent ListaCiudadesCompleted(Me, New ListaCiudadesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Two Integer parameters travel as elements Clave and Zona, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerCliente", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerCliente(ByVal Clave As Integer, ByVal Zona As Integer) As clsCliente
            ' Clave comes before Zona. Both are Integer, so a swap compiles but queries a
            ' different record.
            Dim results() As Object = Me.Invoke("ObtenerCliente", New Object() {Clave, Zona})
            ' One clsCliente or Nothing. No array is involved, unlike ObtenerClienteXNombre.
            Return CType(results(0),clsCliente)
        End Function
        
        Public Overloads Sub ObtenerClienteAsync(ByVal Clave As Integer, ByVal Zona As Integer)
            Me.ObtenerClienteAsync(Clave, Zona, Nothing)
        End Sub
        
        ''' <summary>
        ''' Clave and Zona are boxed into a fresh array here, so changing the caller's variables
        ''' later does not affect this pending call.
        ''' </summary>
        Public Overloads Sub ObtenerClienteAsync(ByVal Clave As Integer, ByVal Zona As Integer, ByVal userState As Object)
            If (Me.ObtenerClienteOperationCompleted Is Nothing) Then
                Me.ObtenerClienteOperationCompleted = AddressOf Me.OnObtenerClienteOperationCompleted
            End If
            ' The order Clave, Zona must match the blocking call exactly.
            Me.InvokeAsync("ObtenerCliente", New Object() {Clave, Zona}, Me.ObtenerClienteOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised once for each call started through ObtenerClienteAsync.
                RaiseEvent ObtenerClienteCompleted(Me, New ObtenerClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an array of clsCliente, where ObtenerCliente returns a single one.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerClienteXNombre", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerClienteXNombre(ByVal Nombre As String) As clsCliente()
            ' Nombre is sent as it is given. Nothing here trims it, changes its case or checks it
            ' for empty.
            Dim results() As Object = Me.Invoke("ObtenerClienteXNombre", New Object() {Nombre})
            ' A response with several matches yields an array with several elements. The cast does
            ' not limit the count.
            Return CType(results(0),clsCliente())
        End Function
        
        Public Overloads Sub ObtenerClienteXNombreAsync(ByVal Nombre As String)
            Me.ObtenerClienteXNombreAsync(Nombre, Nothing)
        End Sub
        
        ''' <summary>
        ''' The string reference is captured in the array now. Strings are immutable, so nothing the
        ''' caller does later can alter the request.
        ''' </summary>
        Public Overloads Sub ObtenerClienteXNombreAsync(ByVal Nombre As String, ByVal userState As Object)
            If (Me.ObtenerClienteXNombreOperationCompleted Is Nothing) Then
                Me.ObtenerClienteXNombreOperationCompleted = AddressOf Me.OnObtenerClienteXNombreOperationCompleted
            End If
            Me.InvokeAsync("ObtenerClienteXNombre", New Object() {Nombre}, Me.ObtenerClienteXNombreOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerClienteXNombreOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerClienteXNombreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The array result reaches handlers through
                ' ObtenerClienteXNombreCompletedEventArgs.
                RaiseEvent ObtenerClienteXNombreCompleted(Me, New ObtenerClienteXNombreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a String and returns an Integer, unlike most lookups here, which take Integer
        ''' keys.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerUsuario", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerUsuario(ByVal Usuario As String) As Integer
            ' Usuario is boxed as a String reference. The service's reply is expected as an
            ' Integer element.
            Dim results() As Object = Me.Invoke("ObtenerUsuario", New Object() {Usuario})
            ' Unboxes the Integer from results(0). Under Visual Basic conversion rules, a
            ' results(0) of Nothing would give 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ObtenerUsuarioAsync(ByVal Usuario As String)
            Me.ObtenerUsuarioAsync(Usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' With Option Strict Off, any argument that converts to String is accepted here. Passing
        ''' 42, for example, sends the text "42".
        ''' </summary>
        Public Overloads Sub ObtenerUsuarioAsync(ByVal Usuario As String, ByVal userState As Object)
            If (Me.ObtenerUsuarioOperationCompleted Is Nothing) Then
                Me.ObtenerUsuarioOperationCompleted = AddressOf Me.OnObtenerUsuarioOperationCompleted
            End If
            Me.InvokeAsync("ObtenerUsuario", New Object() {Usuario}, Me.ObtenerUsuarioOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerUsuarioOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerUsuarioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Delivers the Integer result wrapped in ObtenerUsuarioCompletedEventArgs.
                RaiseEvent ObtenerUsuarioCompleted(Me, New ObtenerUsuarioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless operation returning an Integer. The wrapper element carries no children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/UltimoTraspaso", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UltimoTraspaso() As Integer
            Dim results() As Object = Me.Invoke("UltimoTraspaso", New Object(-1) {})
            ' The Integer in results(0) is returned as is, and no range check is applied.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UltimoTraspasoAsync()
            Me.UltimoTraspasoAsync(Nothing)
        End Sub
        
        Public Overloads Sub UltimoTraspasoAsync(ByVal userState As Object)
            If (Me.UltimoTraspasoOperationCompleted Is Nothing) Then
                Me.UltimoTraspasoOperationCompleted = AddressOf Me.OnUltimoTraspasoOperationCompleted
            End If
            ' Sends the same empty array as UltimoTraspaso.
            Me.InvokeAsync("UltimoTraspaso", New Object(-1) {}, Me.UltimoTraspasoOperationCompleted, userState)
        End Sub
        
        Private Sub OnUltimoTraspasoOperationCompleted(ByVal arg As Object)
            If (Not (Me.UltimoTraspasoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UltimoTraspasoCompleted(Me, New UltimoTraspasoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as UltimoTraspaso: no input, Integer output, but a different SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/UltimaPromocion", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UltimaPromocion() As Integer
            Dim results() As Object = Me.Invoke("UltimaPromocion", New Object(-1) {})
            ' Unboxed the same way as UltimoTraspaso's result.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub UltimaPromocionAsync()
            Me.UltimaPromocionAsync(Nothing)
        End Sub
        
        Public Overloads Sub UltimaPromocionAsync(ByVal userState As Object)
            If (Me.UltimaPromocionOperationCompleted Is Nothing) Then
                Me.UltimaPromocionOperationCompleted = AddressOf Me.OnUltimaPromocionOperationCompleted
            End If
            ' The operation name string is the only thing that tells this call apart from
            ' UltimoTraspasoAsync.
            Me.InvokeAsync("UltimaPromocion", New Object(-1) {}, Me.UltimaPromocionOperationCompleted, userState)
        End Sub
        
        Private Sub OnUltimaPromocionOperationCompleted(ByVal arg As Object)
            If (Not (Me.UltimaPromocionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UltimaPromocionCompleted(Me, New UltimaPromocionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The lower-case operation name appears in the SOAP action and the Invoke string, and both
        ''' must keep that exact case.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ultimoajuste", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ultimoajuste() As Integer
            ' Invoke matches this string against the method name. "UltimoAjuste" with different
            ' case would not be the same name to the service.
            Dim results() As Object = Me.Invoke("ultimoajuste", New Object(-1) {})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ultimoajusteAsync()
            Me.ultimoajusteAsync(Nothing)
        End Sub
        
        Public Overloads Sub ultimoajusteAsync(ByVal userState As Object)
            If (Me.ultimoajusteOperationCompleted Is Nothing) Then
                Me.ultimoajusteOperationCompleted = AddressOf Me.OnultimoajusteOperationCompleted
            End If
            ' Uses the same lower-case name as the blocking call.
            Me.InvokeAsync("ultimoajuste", New Object(-1) {}, Me.ultimoajusteOperationCompleted, userState)
        End Sub
        
        Private Sub OnultimoajusteOperationCompleted(ByVal arg As Object)
            If (Not (Me.ultimoajusteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' ultimoajusteCompletedEventArgs gets the same four values as every other handler
                ' here.
                RaiseEvent ultimoajusteCompleted(Me, New ultimoajusteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String in, String out. The reply text is returned unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/VerificarUUID", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificarUUID(ByVal UUID As String) As String
            ' UUID is sent exactly as given. Nothing here checks its format.
            Dim results() As Object = Me.Invoke("VerificarUUID", New Object() {UUID})
            ' The reply string may be Nothing or any text. This method does not interpret it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub VerificarUUIDAsync(ByVal UUID As String)
            Me.VerificarUUIDAsync(UUID, Nothing)
        End Sub
        
        Public Overloads Sub VerificarUUIDAsync(ByVal UUID As String, ByVal userState As Object)
            If (Me.VerificarUUIDOperationCompleted Is Nothing) Then
                Me.VerificarUUIDOperationCompleted = AddressOf Me.OnVerificarUUIDOperationCompleted
            End If
            ' The text for UUID is captured when the call starts.
            Me.InvokeAsync("VerificarUUID", New Object() {UUID}, Me.VerificarUUIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerificarUUIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.VerificarUUIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerificarUUIDCompleted(Me, New VerificarUUIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three Integer elements named intAlmacen, intproducto and intCantidad, in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/VerificarExistencia_Transferencia", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VerificarExistencia_Transferencia(ByVal intAlmacen As Integer, ByVal intproducto As Integer, ByVal intCantidad As Integer) As String
            ' All three values are Integer, so no type check catches a reordered array.
            Dim results() As Object = Me.Invoke("VerificarExistencia_Transferencia", New Object() {intAlmacen, intproducto, intCantidad})
            ' The service's answer arrives as text, and no conversion is applied to it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState. Two such calls pending at once cannot be cancelled
        ''' one at a time.
        ''' </summary>
        Public Overloads Sub VerificarExistencia_TransferenciaAsync(ByVal intAlmacen As Integer, ByVal intproducto As Integer, ByVal intCantidad As Integer)
            Me.VerificarExistencia_TransferenciaAsync(intAlmacen, intproducto, intCantidad, Nothing)
        End Sub
        
        Public Overloads Sub VerificarExistencia_TransferenciaAsync(ByVal intAlmacen As Integer, ByVal intproducto As Integer, ByVal intCantidad As Integer, ByVal userState As Object)
            If (Me.VerificarExistencia_TransferenciaOperationCompleted Is Nothing) Then
                Me.VerificarExistencia_TransferenciaOperationCompleted = AddressOf Me.OnVerificarExistencia_TransferenciaOperationCompleted
            End If
            ' Identical argument order to VerificarExistencia_Transferencia.
            Me.InvokeAsync("VerificarExistencia_Transferencia", New Object() {intAlmacen, intproducto, intCantidad}, Me.VerificarExistencia_TransferenciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnVerificarExistencia_TransferenciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.VerificarExistencia_TransferenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VerificarExistencia_TransferenciaCompleted(Me, New VerificarExistencia_TransferenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The one parameter travels as an element named IDUsuario.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerEmpresas", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerEmpresas(ByVal IDUsuario As Integer) As clsEmpresa()
            Dim results() As Object = Me.Invoke("ObtenerEmpresas", New Object() {IDUsuario})
            ' Returns the clsEmpresa array from results(0) unchanged.
            Return CType(results(0),clsEmpresa())
        End Function
        
        Public Overloads Sub ObtenerEmpresasAsync(ByVal IDUsuario As Integer)
            Me.ObtenerEmpresasAsync(IDUsuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' IDUsuario is boxed at this call, so later changes by the caller have no effect.
        ''' </summary>
        Public Overloads Sub ObtenerEmpresasAsync(ByVal IDUsuario As Integer, ByVal userState As Object)
            If (Me.ObtenerEmpresasOperationCompleted Is Nothing) Then
                Me.ObtenerEmpresasOperationCompleted = AddressOf Me.OnObtenerEmpresasOperationCompleted
            End If
            Me.InvokeAsync("ObtenerEmpresas", New Object() {IDUsuario}, Me.ObtenerEmpresasOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerEmpresasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerEmpresasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the captured synchronization context, as for every other operation.
                RaiseEvent ObtenerEmpresasCompleted(Me, New ObtenerEmpresasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same parameters and return type as ObtenerAlmacenesCentrales. Only the operation name
        ''' tells the two apart.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerAlmacenes", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAlmacenes(ByVal Zona As Integer, ByVal Usuario As Integer) As clsAlmacen()
            ' Zona comes first, then Usuario. Both are Integer, so only the order keeps them
            ' apart.
            Dim results() As Object = Me.Invoke("ObtenerAlmacenes", New Object() {Zona, Usuario})
            ' The clsAlmacen array comes back in the order the service sent it.
            Return CType(results(0),clsAlmacen())
        End Function
        
        Public Overloads Sub ObtenerAlmacenesAsync(ByVal Zona As Integer, ByVal Usuario As Integer)
            Me.ObtenerAlmacenesAsync(Zona, Usuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' Copying code between this method and ObtenerAlmacenesCentralesAsync needs care. Only the
        ''' name string and the delegate field differ.
        ''' </summary>
        Public Overloads Sub ObtenerAlmacenesAsync(ByVal Zona As Integer, ByVal Usuario As Integer, ByVal userState As Object)
            If (Me.ObtenerAlmacenesOperationCompleted Is Nothing) Then
                Me.ObtenerAlmacenesOperationCompleted = AddressOf Me.OnObtenerAlmacenesOperationCompleted
            End If
            ' The operation name string here is what routes the request. Changing it to
            ' "ObtenerAlmacenesCentrales" would call the other operation silently.
            Me.InvokeAsync("ObtenerAlmacenes", New Object() {Zona, Usuario}, Me.ObtenerAlmacenesOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerAlmacenesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerAlmacenesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerAlmacenesCompleted(Me, New ObtenerAlmacenesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Twin of ObtenerAlmacenes: the same two Integer inputs and the same clsAlmacen array
        ''' output.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerAlmacenesCentrales", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerAlmacenesCentrales(ByVal Zona As Integer, ByVal Usuario As Integer) As clsAlmacen()
            ' The string "ObtenerAlmacenesCentrales" both selects this method's SOAP settings and
            ' sets the action sent.
            Dim results() As Object = Me.Invoke("ObtenerAlmacenesCentrales", New Object() {Zona, Usuario})
            Return CType(results(0),clsAlmacen())
        End Function
        
        Public Overloads Sub ObtenerAlmacenesCentralesAsync(ByVal Zona As Integer, ByVal Usuario As Integer)
            Me.ObtenerAlmacenesCentralesAsync(Zona, Usuario, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerAlmacenesCentralesAsync(ByVal Zona As Integer, ByVal Usuario As Integer, ByVal userState As Object)
            If (Me.ObtenerAlmacenesCentralesOperationCompleted Is Nothing) Then
                Me.ObtenerAlmacenesCentralesOperationCompleted = AddressOf Me.OnObtenerAlmacenesCentralesOperationCompleted
            End If
            ' Pairs with its own delegate field, so completions never reach the ObtenerAlmacenes
            ' event.
            Me.InvokeAsync("ObtenerAlmacenesCentrales", New Object() {Zona, Usuario}, Me.ObtenerAlmacenesCentralesOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerAlmacenesCentralesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerAlmacenesCentralesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerAlmacenesCentralesCompleted(Me, New ObtenerAlmacenesCentralesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single Integer element named Zona.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerProductos", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerProductos(ByVal Zona As Integer) As clsProducto()
            Dim results() As Object = Me.Invoke("ObtenerProductos", New Object() {Zona})
            ' The clsProducto array as deserialized.
            Return CType(results(0),clsProducto())
        End Function
        
        Public Overloads Sub ObtenerProductosAsync(ByVal Zona As Integer)
            Me.ObtenerProductosAsync(Zona, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerProductosAsync(ByVal Zona As Integer, ByVal userState As Object)
            If (Me.ObtenerProductosOperationCompleted Is Nothing) Then
                Me.ObtenerProductosOperationCompleted = AddressOf Me.OnObtenerProductosOperationCompleted
            End If
            ' Starts the same request as ObtenerProductos on a background path.
            Me.InvokeAsync("ObtenerProductos", New Object() {Zona}, Me.ObtenerProductosOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerProductosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerProductosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerProductosCompleted(Me, New ObtenerProductosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a product key as Producto and returns clsTiposCanje elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerTiposCanje", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerTiposCanje(ByVal Producto As Integer) As clsTiposCanje()
            Dim results() As Object = Me.Invoke("ObtenerTiposCanje", New Object() {Producto})
            ' The cast accepts only a clsTiposCanje array or Nothing.
            Return CType(results(0),clsTiposCanje())
        End Function
        
        Public Overloads Sub ObtenerTiposCanjeAsync(ByVal Producto As Integer)
            Me.ObtenerTiposCanjeAsync(Producto, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerTiposCanjeAsync(ByVal Producto As Integer, ByVal userState As Object)
            If (Me.ObtenerTiposCanjeOperationCompleted Is Nothing) Then
                Me.ObtenerTiposCanjeOperationCompleted = AddressOf Me.OnObtenerTiposCanjeOperationCompleted
            End If
            ' Producto is boxed here. A Nothing argument would have become 0 before reaching this
            ' line.
            Me.InvokeAsync("ObtenerTiposCanje", New Object() {Producto}, Me.ObtenerTiposCanjeOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerTiposCanjeOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerTiposCanjeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerTiposCanjeCompleted(Me, New ObtenerTiposCanjeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' FechaI and FechaF are Date values, which cannot be Nothing. Every call therefore sends
        ''' both bounds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerCanjes", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerCanjes(ByVal Zona As Integer, ByVal Almacen As Integer, ByVal Tarjeta As Integer, ByVal Nombre As String, ByVal FechaI As Date, ByVal FechaF As Date) As clsCanje()
            ' Six values are sent in declaration order. Swapping Zona, Almacen or Tarjeta would
            ' still compile, since all three are Integer, but the service would receive them in
            ' the wrong fields.
            Dim results() As Object = Me.Invoke("ObtenerCanjes", New Object() {Zona, Almacen, Tarjeta, Nombre, FechaI, FechaF})
            ' Passing Nothing for FechaI or FechaF turns into Date.MinValue before the call, and
            ' that value is what the service receives.
            Return CType(results(0),clsCanje())
        End Function
        
        ''' <summary>
        ''' All six inputs are forwarded in the same order, with Nothing added as userState.
        ''' </summary>
        Public Overloads Sub ObtenerCanjesAsync(ByVal Zona As Integer, ByVal Almacen As Integer, ByVal Tarjeta As Integer, ByVal Nombre As String, ByVal FechaI As Date, ByVal FechaF As Date)
            Me.ObtenerCanjesAsync(Zona, Almacen, Tarjeta, Nombre, FechaI, FechaF, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerCanjesAsync(ByVal Zona As Integer, ByVal Almacen As Integer, ByVal Tarjeta As Integer, ByVal Nombre As String, ByVal FechaI As Date, ByVal FechaF As Date, ByVal userState As Object)
            If (Me.ObtenerCanjesOperationCompleted Is Nothing) Then
                Me.ObtenerCanjesOperationCompleted = AddressOf Me.OnObtenerCanjesOperationCompleted
            End If
            ' Must match the blocking ObtenerCanjes array element for element.
            Me.InvokeAsync("ObtenerCanjes", New Object() {Zona, Almacen, Tarjeta, Nombre, FechaI, FechaF}, Me.ObtenerCanjesOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerCanjesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerCanjesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers receive the clsCanje array inside ObtenerCanjesCompletedEventArgs.
                RaiseEvent ObtenerCanjesCompleted(Me, New ObtenerCanjesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five elements: Zona, Almacen, FechaI, FechaF, intProveedor.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerCompras", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerCompras(ByVal Zona As Integer, ByVal Almacen As Integer, ByVal FechaI As Date, ByVal FechaF As Date, ByVal intProveedor As Integer) As clsCompras()
            ' intProveedor comes last, after the two dates. Its position in the array must match
            ' the declaration.
            Dim results() As Object = Me.Invoke("ObtenerCompras", New Object() {Zona, Almacen, FechaI, FechaF, intProveedor})
            ' Element type clsCompras here, distinct from clsCompra, which ReporteCompra returns.
            Return CType(results(0),clsCompras())
        End Function
        
        ''' <summary>
        ''' The dates are Date values, so the caller always supplies both bounds.
        ''' </summary>
        Public Overloads Sub ObtenerComprasAsync(ByVal Zona As Integer, ByVal Almacen As Integer, ByVal FechaI As Date, ByVal FechaF As Date, ByVal intProveedor As Integer)
            Me.ObtenerComprasAsync(Zona, Almacen, FechaI, FechaF, intProveedor, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerComprasAsync(ByVal Zona As Integer, ByVal Almacen As Integer, ByVal FechaI As Date, ByVal FechaF As Date, ByVal intProveedor As Integer, ByVal userState As Object)
            If (Me.ObtenerComprasOperationCompleted Is Nothing) Then
                Me.ObtenerComprasOperationCompleted = AddressOf Me.OnObtenerComprasOperationCompleted
            End If
            ' Keeps intProveedor last, as in the blocking method.
            Me.InvokeAsync("ObtenerCompras", New Object() {Zona, Almacen, FechaI, FechaF, intProveedor}, Me.ObtenerComprasOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerComprasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerComprasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The clsCompras array reaches handlers through ObtenerComprasCompletedEventArgs.
                RaiseEvent ObtenerComprasCompleted(Me, New ObtenerComprasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the same element type as ObtenerTiposEstatusTraspasos.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerContactoPromocion", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerContactoPromocion() As clsEstatusTraspasos()
            ' No parameters are sent. The reply is read as clsEstatusTraspasos elements.
            Dim results() As Object = Me.Invoke("ObtenerContactoPromocion", New Object(-1) {})
            ' The cast uses clsEstatusTraspasos(), so a change to the reply type on the service
            ' side would need a change here as well.
            Return CType(results(0),clsEstatusTraspasos())
        End Function
        
        Public Overloads Sub ObtenerContactoPromocionAsync()
            Me.ObtenerContactoPromocionAsync(Nothing)
        End Sub
        
        Public Overloads Sub ObtenerContactoPromocionAsync(ByVal userState As Object)
            If (Me.ObtenerContactoPromocionOperationCompleted Is Nothing) Then
                Me.ObtenerContactoPromocionOperationCompleted = AddressOf Me.OnObtenerContactoPromocionOperationCompleted
            End If
            ' Empty argument array, as in ObtenerContactoPromocion.
            Me.InvokeAsync("ObtenerContactoPromocion", New Object(-1) {}, Me.ObtenerContactoPromocionOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerContactoPromocionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerContactoPromocionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Its event arguments class is separate from ObtenerTiposEstatusTraspasos', though
                ' both wrap the same element type.
                RaiseEvent ObtenerContactoPromocionCompleted(Me, New ObtenerContactoPromocionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless, with the same return element type as ObtenerContactoPromocion.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerTiposEstatusTraspasos", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerTiposEstatusTraspasos() As clsEstatusTraspasos()
            Dim results() As Object = Me.Invoke("ObtenerTiposEstatusTraspasos", New Object(-1) {})
            ' Returned as is. An empty reply array stays empty, and an absent one stays Nothing.
            Return CType(results(0),clsEstatusTraspasos())
        End Function
        
        Public Overloads Sub ObtenerTiposEstatusTraspasosAsync()
            Me.ObtenerTiposEstatusTraspasosAsync(Nothing)
        End Sub
        
        Public Overloads Sub ObtenerTiposEstatusTraspasosAsync(ByVal userState As Object)
            If (Me.ObtenerTiposEstatusTraspasosOperationCompleted Is Nothing) Then
                Me.ObtenerTiposEstatusTraspasosOperationCompleted = AddressOf Me.OnObtenerTiposEstatusTraspasosOperationCompleted
            End If
            ' Shares no state with ObtenerContactoPromocionAsync apart from the base class
            ' machinery.
            Me.InvokeAsync("ObtenerTiposEstatusTraspasos", New Object(-1) {}, Me.ObtenerTiposEstatusTraspasosOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerTiposEstatusTraspasosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerTiposEstatusTraspasosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerTiposEstatusTraspasosCompleted(Me, New ObtenerTiposEstatusTraspasosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Elements AlmacenDe and AlmacenA come first, and Estatus comes last after the two dates.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerTraspasos", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerTraspasos(ByVal AlmacenDe As Integer, ByVal AlmacenA As Integer, ByVal FechaI As Date, ByVal FechaF As Date, ByVal Estatus As Integer) As clsTrapasos()
            ' AlmacenDe, AlmacenA and Estatus are all Integer. The compiler cannot catch a
            ' mixed-up order, so the array order is the only safeguard.
            Dim results() As Object = Me.Invoke("ObtenerTraspasos", New Object() {AlmacenDe, AlmacenA, FechaI, FechaF, Estatus})
            ' The clsTrapasos element type is spelled without the s. The cast must use that
            ' spelling exactly.
            Return CType(results(0),clsTrapasos())
        End Function
        
        ''' <summary>
        ''' Forwards all five values unchanged, plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub ObtenerTraspasosAsync(ByVal AlmacenDe As Integer, ByVal AlmacenA As Integer, ByVal FechaI As Date, ByVal FechaF As Date, ByVal Estatus As Integer)
            Me.ObtenerTraspasosAsync(AlmacenDe, AlmacenA, FechaI, FechaF, Estatus, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerTraspasosAsync(ByVal AlmacenDe As Integer, ByVal AlmacenA As Integer, ByVal FechaI As Date, ByVal FechaF As Date, ByVal Estatus As Integer, ByVal userState As Object)
            If (Me.ObtenerTraspasosOperationCompleted Is Nothing) Then
                Me.ObtenerTraspasosOperationCompleted = AddressOf Me.OnObtenerTraspasosOperationCompleted
            End If
            ' Keeps the AlmacenDe, AlmacenA order. Swapping them would query the opposite
            ' direction.
            Me.InvokeAsync("ObtenerTraspasos", New Object() {AlmacenDe, AlmacenA, FechaI, FechaF, Estatus}, Me.ObtenerTraspasosOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerTraspasosOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerTraspasosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' ObtenerTraspasosCompletedEventArgs carries the clsTrapasos array.
                RaiseEvent ObtenerTraspasosCompleted(Me, New ObtenerTraspasosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five elements, with Accion as the only String among four Integers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerExistenciasMinimas", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerExistenciasMinimas(ByVal intzona As Integer, ByVal intalmacen As Integer, ByVal Accion As String, ByVal intProducto As Integer, ByVal minimo As Integer) As clsExistenciasMinimas()
            ' Accion is sent as given. This method neither checks nor maps its value.
            Dim results() As Object = Me.Invoke("ObtenerExistenciasMinimas", New Object() {intzona, intalmacen, Accion, intProducto, minimo})
            ' The clsExistenciasMinimas array as deserialized.
            Return CType(results(0),clsExistenciasMinimas())
        End Function
        
        Public Overloads Sub ObtenerExistenciasMinimasAsync(ByVal intzona As Integer, ByVal intalmacen As Integer, ByVal Accion As String, ByVal intProducto As Integer, ByVal minimo As Integer)
            Me.ObtenerExistenciasMinimasAsync(intzona, intalmacen, Accion, intProducto, minimo, Nothing)
        End Sub
        
        ''' <summary>
        ''' With Option Strict Off, a numeric argument for Accion converts to its text form.
        ''' </summary>
        Public Overloads Sub ObtenerExistenciasMinimasAsync(ByVal intzona As Integer, ByVal intalmacen As Integer, ByVal Accion As String, ByVal intProducto As Integer, ByVal minimo As Integer, ByVal userState As Object)
            If (Me.ObtenerExistenciasMinimasOperationCompleted Is Nothing) Then
                Me.ObtenerExistenciasMinimasOperationCompleted = AddressOf Me.OnObtenerExistenciasMinimasOperationCompleted
            End If
            ' Same order as ObtenerExistenciasMinimas: intzona, intalmacen, Accion, intProducto,
            ' minimo.
            Me.InvokeAsync("ObtenerExistenciasMinimas", New Object() {intzona, intalmacen, Accion, intProducto, minimo}, Me.ObtenerExistenciasMinimasOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerExistenciasMinimasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerExistenciasMinimasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerExistenciasMinimasCompleted(Me, New ObtenerExistenciasMinimasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' intAlmacen, the two dates, Tipo and intmerma travel in that order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerPromociones", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPromociones(ByVal intAlmacen As Integer, ByVal FechaI As Date, ByVal FechaF As Date, ByVal Tipo As String, ByVal intmerma As Integer) As clsPromociones()
            ' Tipo is the only String. An Integer passed there would convert to its text under
            ' Option Strict Off.
            Dim results() As Object = Me.Invoke("ObtenerPromociones", New Object() {intAlmacen, FechaI, FechaF, Tipo, intmerma})
            ' Same clsPromociones element type that ReportePromocion returns.
            Return CType(results(0),clsPromociones())
        End Function
        
        Public Overloads Sub ObtenerPromocionesAsync(ByVal intAlmacen As Integer, ByVal FechaI As Date, ByVal FechaF As Date, ByVal Tipo As String, ByVal intmerma As Integer)
            Me.ObtenerPromocionesAsync(intAlmacen, FechaI, FechaF, Tipo, intmerma, Nothing)
        End Sub
        
        Public Overloads Sub ObtenerPromocionesAsync(ByVal intAlmacen As Integer, ByVal FechaI As Date, ByVal FechaF As Date, ByVal Tipo As String, ByVal intmerma As Integer, ByVal userState As Object)
            If (Me.ObtenerPromocionesOperationCompleted Is Nothing) Then
                Me.ObtenerPromocionesOperationCompleted = AddressOf Me.OnObtenerPromocionesOperationCompleted
            End If
            ' Array order must stay in step with ObtenerPromociones.
            Me.InvokeAsync("ObtenerPromociones", New Object() {intAlmacen, FechaI, FechaF, Tipo, intmerma}, Me.ObtenerPromocionesOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerPromocionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerPromocionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerPromocionesCompleted(Me, New ObtenerPromocionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven Integer elements, Cliente first and usuario last.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/InsertaCanje", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaCanje(ByVal Cliente As Integer, ByVal Almacen As Integer, ByVal Producto As Integer, ByVal Cantidad As Integer, ByVal Puntos As Integer, ByVal Pesos As Integer, ByVal usuario As Integer) As Integer
            ' Seven Integer parameters travel by position. Any reordering of the array compiles
            ' but sends values to the wrong fields.
            Dim results() As Object = Me.Invoke("InsertaCanje", New Object() {Cliente, Almacen, Producto, Cantidad, Puntos, Pesos, usuario})
            ' The Integer reply is returned as is. This method gives it no meaning and checks no
            ' range.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' An argument above 2,147,483,647, such as a Long of 3,000,000,000, throws
        ''' OverflowException when converted at this call, before anything is sent.
        ''' </summary>
        Public Overloads Sub InsertaCanjeAsync(ByVal Cliente As Integer, ByVal Almacen As Integer, ByVal Producto As Integer, ByVal Cantidad As Integer, ByVal Puntos As Integer, ByVal Pesos As Integer, ByVal usuario As Integer)
            Me.InsertaCanjeAsync(Cliente, Almacen, Producto, Cantidad, Puntos, Pesos, usuario, Nothing)
        End Sub
        
        Public Overloads Sub InsertaCanjeAsync(ByVal Cliente As Integer, ByVal Almacen As Integer, ByVal Producto As Integer, ByVal Cantidad As Integer, ByVal Puntos As Integer, ByVal Pesos As Integer, ByVal usuario As Integer, ByVal userState As Object)
            If (Me.InsertaCanjeOperationCompleted Is Nothing) Then
                Me.InsertaCanjeOperationCompleted = AddressOf Me.OnInsertaCanjeOperationCompleted
            End If
            ' Each call sends its own request. Calling it twice sends two requests, and this class
            ' does nothing to remove duplicates.
            Me.InvokeAsync("InsertaCanje", New Object() {Cliente, Almacen, Producto, Cantidad, Puntos, Pesos, usuario}, Me.InsertaCanjeOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaCanjeOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertaCanjeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised once for each InsertaCanjeAsync call.
                RaiseEvent InsertaCanjeCompleted(Me, New InsertaCanjeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Eight elements: the seven of InsertaCanje, then strComentarios.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/InsertaCanje2", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaCanje2(ByVal Cliente As Integer, ByVal Almacen As Integer, ByVal Producto As Integer, ByVal Cantidad As Integer, ByVal Puntos As Integer, ByVal Pesos As Integer, ByVal usuario As Integer, ByVal strComentarios As String) As Integer
            ' Same parameters as InsertaCanje plus strComentarios at the end. Both are separate
            ' operations on the service.
            Dim results() As Object = Me.Invoke("InsertaCanje2", New Object() {Cliente, Almacen, Producto, Cantidad, Puntos, Pesos, usuario, strComentarios})
            ' Returns an Integer, just as InsertaCanje does.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub InsertaCanje2Async(ByVal Cliente As Integer, ByVal Almacen As Integer, ByVal Producto As Integer, ByVal Cantidad As Integer, ByVal Puntos As Integer, ByVal Pesos As Integer, ByVal usuario As Integer, ByVal strComentarios As String)
            Me.InsertaCanje2Async(Cliente, Almacen, Producto, Cantidad, Puntos, Pesos, usuario, strComentarios, Nothing)
        End Sub
        
        ''' <summary>
        ''' strComentarios must stay last in the array, after usuario.
        ''' </summary>
        Public Overloads Sub InsertaCanje2Async(ByVal Cliente As Integer, ByVal Almacen As Integer, ByVal Producto As Integer, ByVal Cantidad As Integer, ByVal Puntos As Integer, ByVal Pesos As Integer, ByVal usuario As Integer, ByVal strComentarios As String, ByVal userState As Object)
            If (Me.InsertaCanje2OperationCompleted Is Nothing) Then
                Me.InsertaCanje2OperationCompleted = AddressOf Me.OnInsertaCanje2OperationCompleted
            End If
            ' Same eight values, in the same order, as the blocking InsertaCanje2.
            Me.InvokeAsync("InsertaCanje2", New Object() {Cliente, Almacen, Producto, Cantidad, Puntos, Pesos, usuario, strComentarios}, Me.InsertaCanje2OperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaCanje2OperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertaCanje2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertaCanje2Completed(Me, New InsertaCanje2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five Integer elements, and a String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/InsertaAjuste", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaAjuste(ByVal intAlmacen As Integer, ByVal Producto As Integer, ByVal Cantidad As Integer, ByVal intUsuario As Integer, ByVal intID As Integer) As String
            ' intID is last. Like the other four values, it is Integer and unchecked here.
            Dim results() As Object = Me.Invoke("InsertaAjuste", New Object() {intAlmacen, Producto, Cantidad, intUsuario, intID})
            ' The reply text is returned without interpretation.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InsertaAjusteAsync(ByVal intAlmacen As Integer, ByVal Producto As Integer, ByVal Cantidad As Integer, ByVal intUsuario As Integer, ByVal intID As Integer)
            Me.InsertaAjusteAsync(intAlmacen, Producto, Cantidad, intUsuario, intID, Nothing)
        End Sub
        
        Public Overloads Sub InsertaAjusteAsync(ByVal intAlmacen As Integer, ByVal Producto As Integer, ByVal Cantidad As Integer, ByVal intUsuario As Integer, ByVal intID As Integer, ByVal userState As Object)
            If (Me.InsertaAjusteOperationCompleted Is Nothing) Then
                Me.InsertaAjusteOperationCompleted = AddressOf Me.OnInsertaAjusteOperationCompleted
            End If
            ' Must list intAlmacen, Producto, Cantidad, intUsuario, intID in that order.
            Me.InvokeAsync("InsertaAjuste", New Object() {intAlmacen, Producto, Cantidad, intUsuario, intID}, Me.InsertaAjusteOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaAjusteOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertaAjusteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertaAjusteCompleted(Me, New InsertaAjusteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The longest Integer-returning call here: ten elements of four types.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/InsertaPromocion", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaPromocion(ByVal intAlmacen As Integer, ByVal Producto As Integer, ByVal Cantidad As Integer, ByVal intUsuario As Integer, ByVal Comentarios As String, ByVal datFecha As Date, ByVal strContacto As String, ByVal Promocion As Integer, ByVal strUsuario As String, ByVal intMerma As Integer) As Integer
            ' Ten values of mixed types go in declaration order. With Option Strict Off, a wrongly
            ' placed argument may convert implicitly instead of failing to compile.
            Dim results() As Object = Me.Invoke("InsertaPromocion", New Object() {intAlmacen, Producto, Cantidad, intUsuario, Comentarios, datFecha, strContacto, Promocion, strUsuario, intMerma})
            ' Unboxes the Integer reply. Nothing here checks its value.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub InsertaPromocionAsync(ByVal intAlmacen As Integer, ByVal Producto As Integer, ByVal Cantidad As Integer, ByVal intUsuario As Integer, ByVal Comentarios As String, ByVal datFecha As Date, ByVal strContacto As String, ByVal Promocion As Integer, ByVal strUsuario As String, ByVal intMerma As Integer)
            Me.InsertaPromocionAsync(intAlmacen, Producto, Cantidad, intUsuario, Comentarios, datFecha, strContacto, Promocion, strUsuario, intMerma, Nothing)
        End Sub
        
        ''' <summary>
        ''' datFecha sits sixth, between Comentarios and strContacto. A Nothing passed for it
        ''' becomes Date.MinValue.
        ''' </summary>
        Public Overloads Sub InsertaPromocionAsync(ByVal intAlmacen As Integer, ByVal Producto As Integer, ByVal Cantidad As Integer, ByVal intUsuario As Integer, ByVal Comentarios As String, ByVal datFecha As Date, ByVal strContacto As String, ByVal Promocion As Integer, ByVal strUsuario As String, ByVal intMerma As Integer, ByVal userState As Object)
            If (Me.InsertaPromocionOperationCompleted Is Nothing) Then
                Me.InsertaPromocionOperationCompleted = AddressOf Me.OnInsertaPromocionOperationCompleted
            End If
            ' Ten values in the declaration order of InsertaPromocion.
            Me.InvokeAsync("InsertaPromocion", New Object() {intAlmacen, Producto, Cantidad, intUsuario, Comentarios, datFecha, strContacto, Promocion, strUsuario, intMerma}, Me.InsertaPromocionOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaPromocionOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertaPromocionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised for every InsertaPromocionAsync call, including failed ones.
                RaiseEvent InsertaPromocionCompleted(Me, New InsertaPromocionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three Integer elements, ending with intExistenciaMinima.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ActualizaExistencia", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaExistencia(ByVal intAlmacen As Integer, ByVal intProducto As Integer, ByVal intExistenciaMinima As Integer) As String
            Dim results() As Object = Me.Invoke("ActualizaExistencia", New Object() {intAlmacen, intProducto, intExistenciaMinima})
            ' The reply text is passed back unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ActualizaExistenciaAsync(ByVal intAlmacen As Integer, ByVal intProducto As Integer, ByVal intExistenciaMinima As Integer)
            Me.ActualizaExistenciaAsync(intAlmacen, intProducto, intExistenciaMinima, Nothing)
        End Sub
        
        ''' <summary>
        ''' A Double argument such as 2.5 converts to Integer with banker's rounding and is sent as
        ''' 2.
        ''' </summary>
        Public Overloads Sub ActualizaExistenciaAsync(ByVal intAlmacen As Integer, ByVal intProducto As Integer, ByVal intExistenciaMinima As Integer, ByVal userState As Object)
            If (Me.ActualizaExistenciaOperationCompleted Is Nothing) Then
                Me.ActualizaExistenciaOperationCompleted = AddressOf Me.OnActualizaExistenciaOperationCompleted
            End If
            ' Same order as ActualizaExistencia.
            Me.InvokeAsync("ActualizaExistencia", New Object() {intAlmacen, intProducto, intExistenciaMinima}, Me.ActualizaExistenciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaExistenciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaExistenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaExistenciaCompleted(Me, New ActualizaExistenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fifteen elements: two Integers first, ten Strings, intActivo, then two more Strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/InsertaProveedor", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaProveedor(ByVal intProveedor As Integer, ByVal intZona As Integer, ByVal strProveedor As String, ByVal strRFC As String, ByVal strDireccion As String, ByVal strNoInterior As String, ByVal strNoExterior As String, ByVal strColonia As String, ByVal strMunicipio As String, ByVal strEstado As String, ByVal strTelefono As String, ByVal strTelefono2 As String, ByVal intActivo As Integer, ByVal strUsuario As String, ByVal strmaquina As String) As String
            ' Fifteen values are sent by position, and most are String. A swap between two String
            ' fields compiles and reaches the service unnoticed.
            Dim results() As Object = Me.Invoke("InsertaProveedor", New Object() {intProveedor, intZona, strProveedor, strRFC, strDireccion, strNoInterior, strNoExterior, strColonia, strMunicipio, strEstado, strTelefono, strTelefono2, intActivo, strUsuario, strmaquina})
            ' The reply text is returned without interpretation.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards all fifteen values plus Nothing as userState. Their order must match the
        ''' overload below.
        ''' </summary>
        Public Overloads Sub InsertaProveedorAsync(ByVal intProveedor As Integer, ByVal intZona As Integer, ByVal strProveedor As String, ByVal strRFC As String, ByVal strDireccion As String, ByVal strNoInterior As String, ByVal strNoExterior As String, ByVal strColonia As String, ByVal strMunicipio As String, ByVal strEstado As String, ByVal strTelefono As String, ByVal strTelefono2 As String, ByVal intActivo As Integer, ByVal strUsuario As String, ByVal strmaquina As String)
            Me.InsertaProveedorAsync(intProveedor, intZona, strProveedor, strRFC, strDireccion, strNoInterior, strNoExterior, strColonia, strMunicipio, strEstado, strTelefono, strTelefono2, intActivo, strUsuario, strmaquina, Nothing)
        End Sub
        
        Public Overloads Sub InsertaProveedorAsync(ByVal intProveedor As Integer, ByVal intZona As Integer, ByVal strProveedor As String, ByVal strRFC As String, ByVal strDireccion As String, ByVal strNoInterior As String, ByVal strNoExterior As String, ByVal strColonia As String, ByVal strMunicipio As String, ByVal strEstado As String, ByVal strTelefono As String, ByVal strTelefono2 As String, ByVal intActivo As Integer, ByVal strUsuario As String, ByVal strmaquina As String, ByVal userState As Object)
            If (Me.InsertaProveedorOperationCompleted Is Nothing) Then
                Me.InsertaProveedorOperationCompleted = AddressOf Me.OnInsertaProveedorOperationCompleted
            End If
            ' strTelefono and strTelefono2 sit side by side and are both String, so the array
            ' order alone keeps them apart.
            Me.InvokeAsync("InsertaProveedor", New Object() {intProveedor, intZona, strProveedor, strRFC, strDireccion, strNoInterior, strNoExterior, strColonia, strMunicipio, strEstado, strTelefono, strTelefono2, intActivo, strUsuario, strmaquina}, Me.InsertaProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaProveedorOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertaProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' InsertaProveedorCompletedEventArgs receives the String reply inside the results
                ' array.
                RaiseEvent InsertaProveedorCompleted(Me, New InsertaProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' datfechaRecibido is a String, unlike the Date parameters of the other operations. Its
        ''' format is whatever text the caller builds, and no date serialization is applied to it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/EnviarCorreo", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EnviarCorreo(ByVal intTransferencia As Integer, ByVal strUsuario As String, ByVal strMaquina As String, ByVal datfechaRecibido As String, ByVal strComentarioFinal As String, ByVal strTipoMensaje As String) As String
            ' intTransferencia is the only Integer. The five text values follow in declaration
            ' order.
            Dim results() As Object = Me.Invoke("EnviarCorreo", New Object() {intTransferencia, strUsuario, strMaquina, datfechaRecibido, strComentarioFinal, strTipoMensaje})
            ' The reply is whatever text the service returns, Nothing included.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub EnviarCorreoAsync(ByVal intTransferencia As Integer, ByVal strUsuario As String, ByVal strMaquina As String, ByVal datfechaRecibido As String, ByVal strComentarioFinal As String, ByVal strTipoMensaje As String)
            Me.EnviarCorreoAsync(intTransferencia, strUsuario, strMaquina, datfechaRecibido, strComentarioFinal, strTipoMensaje, Nothing)
        End Sub
        
        ''' <summary>
        ''' datfechaRecibido is passed on as text, so date formatting is the caller's job in both
        ''' the blocking and the asynchronous path.
        ''' </summary>
        Public Overloads Sub EnviarCorreoAsync(ByVal intTransferencia As Integer, ByVal strUsuario As String, ByVal strMaquina As String, ByVal datfechaRecibido As String, ByVal strComentarioFinal As String, ByVal strTipoMensaje As String, ByVal userState As Object)
            If (Me.EnviarCorreoOperationCompleted Is Nothing) Then
                Me.EnviarCorreoOperationCompleted = AddressOf Me.OnEnviarCorreoOperationCompleted
            End If
            ' Same six values as EnviarCorreo, in the same order.
            Me.InvokeAsync("EnviarCorreo", New Object() {intTransferencia, strUsuario, strMaquina, datfechaRecibido, strComentarioFinal, strTipoMensaje}, Me.EnviarCorreoOperationCompleted, userState)
        End Sub
        
        Private Sub OnEnviarCorreoOperationCompleted(ByVal arg As Object)
            If (Not (Me.EnviarCorreoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EnviarCorreoCompleted(Me, New EnviarCorreoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven elements mixing Integer, String and Date, with intEntregaCompleta as an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/Revision_Traspaso", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Revision_Traspaso(ByVal intTransferencia As Integer, ByVal intUsuario As Integer, ByVal strUsuario As String, ByVal strMaquina As String, ByVal datFecha As Date, ByVal intEntregaCompleta As Integer, ByVal strComentario As String) As Integer
            ' The array order must match the declaration exactly, because Invoke maps by position.
            Dim results() As Object = Me.Invoke("Revision_Traspaso", New Object() {intTransferencia, intUsuario, strUsuario, strMaquina, datFecha, intEntregaCompleta, strComentario})
            ' The Integer reply is returned as is.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub Revision_TraspasoAsync(ByVal intTransferencia As Integer, ByVal intUsuario As Integer, ByVal strUsuario As String, ByVal strMaquina As String, ByVal datFecha As Date, ByVal intEntregaCompleta As Integer, ByVal strComentario As String)
            Me.Revision_TraspasoAsync(intTransferencia, intUsuario, strUsuario, strMaquina, datFecha, intEntregaCompleta, strComentario, Nothing)
        End Sub
        
        ''' <summary>
        ''' intEntregaCompleta is an Integer, not a Boolean. Passing True converts to -1 under
        ''' Visual Basic rules.
        ''' </summary>
        Public Overloads Sub Revision_TraspasoAsync(ByVal intTransferencia As Integer, ByVal intUsuario As Integer, ByVal strUsuario As String, ByVal strMaquina As String, ByVal datFecha As Date, ByVal intEntregaCompleta As Integer, ByVal strComentario As String, ByVal userState As Object)
            If (Me.Revision_TraspasoOperationCompleted Is Nothing) Then
                Me.Revision_TraspasoOperationCompleted = AddressOf Me.OnRevision_TraspasoOperationCompleted
            End If
            ' Order must match Revision_Traspaso: intTransferencia, intUsuario, strUsuario,
            ' strMaquina, datFecha, intEntregaCompleta, strComentario.
            Me.InvokeAsync("Revision_Traspaso", New Object() {intTransferencia, intUsuario, strUsuario, strMaquina, datFecha, intEntregaCompleta, strComentario}, Me.Revision_TraspasoOperationCompleted, userState)
        End Sub
        
        Private Sub OnRevision_TraspasoOperationCompleted(ByVal arg As Object)
            If (Not (Me.Revision_TraspasoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent Revision_TraspasoCompleted(Me, New Revision_TraspasoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One Integer element, NoCanje, and a single clsReporte reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ReporteCanje", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReporteCanje(ByVal NoCanje As Integer) As clsReporte
            Dim results() As Object = Me.Invoke("ReporteCanje", New Object() {NoCanje})
            ' A single object, not an array. Nothing passes through the cast as Nothing.
            Return CType(results(0),clsReporte)
        End Function
        
        Public Overloads Sub ReporteCanjeAsync(ByVal NoCanje As Integer)
            Me.ReporteCanjeAsync(NoCanje, Nothing)
        End Sub
        
        Public Overloads Sub ReporteCanjeAsync(ByVal NoCanje As Integer, ByVal userState As Object)
            If (Me.ReporteCanjeOperationCompleted Is Nothing) Then
                Me.ReporteCanjeOperationCompleted = AddressOf Me.OnReporteCanjeOperationCompleted
            End If
            ' NoCanje is boxed at this call.
            Me.InvokeAsync("ReporteCanje", New Object() {NoCanje}, Me.ReporteCanjeOperationCompleted, userState)
        End Sub
        
        Private Sub OnReporteCanjeOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReporteCanjeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the clsReporte inside ReporteCanjeCompletedEventArgs.
                RaiseEvent ReporteCanjeCompleted(Me, New ReporteCanjeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns clsCompra elements, a different type from the clsCompras array of
        ''' ObtenerCompras.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ReporteCompra", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReporteCompra(ByVal NoCompra As Integer) As clsCompra()
            ' A single purchase number yields an array, and the array is returned exactly as
            ' deserialized.
            Dim results() As Object = Me.Invoke("ReporteCompra", New Object() {NoCompra})
            Return CType(results(0),clsCompra())
        End Function
        
        ''' <summary>
        ''' Forwards NoCompra with Nothing as userState.
        ''' </summary>
        Public Overloads Sub ReporteCompraAsync(ByVal NoCompra As Integer)
            Me.ReporteCompraAsync(NoCompra, Nothing)
        End Sub
        
        Public Overloads Sub ReporteCompraAsync(ByVal NoCompra As Integer, ByVal userState As Object)
            If (Me.ReporteCompraOperationCompleted Is Nothing) Then
                Me.ReporteCompraOperationCompleted = AddressOf Me.OnReporteCompraOperationCompleted
            End If
            ' Same single-element array as ReporteCompra.
            Me.InvokeAsync("ReporteCompra", New Object() {NoCompra}, Me.ReporteCompraOperationCompleted, userState)
        End Sub
        
        Private Sub OnReporteCompraOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReporteCompraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReporteCompraCompleted(Me, New ReporteCompraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fecha comes first, then maquina, then intalmacen.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ReporteAjuste", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReporteAjuste(ByVal Fecha As Date, ByVal maquina As String, ByVal intalmacen As Integer) As clsAjuste()
            Dim results() As Object = Me.Invoke("ReporteAjuste", New Object() {Fecha, maquina, intalmacen})
            ' The clsAjuste array is returned as deserialized.
            Return CType(results(0),clsAjuste())
        End Function
        
        Public Overloads Sub ReporteAjusteAsync(ByVal Fecha As Date, ByVal maquina As String, ByVal intalmacen As Integer)
            Me.ReporteAjusteAsync(Fecha, maquina, intalmacen, Nothing)
        End Sub
        
        ''' <summary>
        ''' A Nothing Fecha becomes Date.MinValue before it is boxed below.
        ''' </summary>
        Public Overloads Sub ReporteAjusteAsync(ByVal Fecha As Date, ByVal maquina As String, ByVal intalmacen As Integer, ByVal userState As Object)
            If (Me.ReporteAjusteOperationCompleted Is Nothing) Then
                Me.ReporteAjusteOperationCompleted = AddressOf Me.OnReporteAjusteOperationCompleted
            End If
            ' Order must match ReporteAjuste: Fecha, maquina, intalmacen.
            Me.InvokeAsync("ReporteAjuste", New Object() {Fecha, maquina, intalmacen}, Me.ReporteAjusteOperationCompleted, userState)
        End Sub
        
        Private Sub OnReporteAjusteOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReporteAjusteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReporteAjusteCompleted(Me, New ReporteAjusteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' NoTraspaso is the only element sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ReporteTraspaso", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReporteTraspaso(ByVal NoTraspaso As Integer) As clsTrapasos()
            ' A single transfer number yields an array of the same type that ObtenerTraspasos
            ' returns.
            Dim results() As Object = Me.Invoke("ReporteTraspaso", New Object() {NoTraspaso})
            ' The same clsTrapasos cast as ObtenerTraspasos, so both calls share the element type.
            Return CType(results(0),clsTrapasos())
        End Function
        
        Public Overloads Sub ReporteTraspasoAsync(ByVal NoTraspaso As Integer)
            Me.ReporteTraspasoAsync(NoTraspaso, Nothing)
        End Sub
        
        Public Overloads Sub ReporteTraspasoAsync(ByVal NoTraspaso As Integer, ByVal userState As Object)
            If (Me.ReporteTraspasoOperationCompleted Is Nothing) Then
                Me.ReporteTraspasoOperationCompleted = AddressOf Me.OnReporteTraspasoOperationCompleted
            End If
            ' One boxed Integer, as in the blocking ReporteTraspaso.
            Me.InvokeAsync("ReporteTraspaso", New Object() {NoTraspaso}, Me.ReporteTraspasoOperationCompleted, userState)
        End Sub
        
        Private Sub OnReporteTraspasoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReporteTraspasoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReporteTraspasoCompleted(Me, New ReporteTraspasoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Promocion is a single Integer key here, not a range like ObtenerPromociones.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ReportePromocion", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReportePromocion(ByVal Promocion As Integer) As clsPromociones()
            ' Returns the same element type as ObtenerPromociones.
            Dim results() As Object = Me.Invoke("ReportePromocion", New Object() {Promocion})
            ' The clsPromociones array as deserialized.
            Return CType(results(0),clsPromociones())
        End Function
        
        Public Overloads Sub ReportePromocionAsync(ByVal Promocion As Integer)
            Me.ReportePromocionAsync(Promocion, Nothing)
        End Sub
        
        Public Overloads Sub ReportePromocionAsync(ByVal Promocion As Integer, ByVal userState As Object)
            If (Me.ReportePromocionOperationCompleted Is Nothing) Then
                Me.ReportePromocionOperationCompleted = AddressOf Me.OnReportePromocionOperationCompleted
            End If
            ' Same array shape as ReportePromocion.
            Me.InvokeAsync("ReportePromocion", New Object() {Promocion}, Me.ReportePromocionOperationCompleted, userState)
        End Sub
        
        Private Sub OnReportePromocionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ReportePromocionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ReportePromocionCompleted(Me, New ReportePromocionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Sub, so the response wrapper carries no return element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/Bitacora", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Bitacora(ByVal FolioCanje As Integer, ByVal Usuario As String, ByVal Puerto As Boolean)
            ' The result array is ignored because the operation returns nothing.
            Me.Invoke("Bitacora", New Object() {FolioCanje, Usuario, Puerto})
        End Sub
        
        ''' <summary>
        ''' Puerto is a Boolean, serialized as the XML text true or false.
        ''' </summary>
        Public Overloads Sub BitacoraAsync(ByVal FolioCanje As Integer, ByVal Usuario As String, ByVal Puerto As Boolean)
            Me.BitacoraAsync(FolioCanje, Usuario, Puerto, Nothing)
        End Sub
        
        ''' <summary>
        ''' Like the other operations, Bitacora caches its callback in a field on the first
        ''' asynchronous call.
        ''' </summary>
        Public Overloads Sub BitacoraAsync(ByVal FolioCanje As Integer, ByVal Usuario As String, ByVal Puerto As Boolean, ByVal userState As Object)
            If (Me.BitacoraOperationCompleted Is Nothing) Then
                Me.BitacoraOperationCompleted = AddressOf Me.OnBitacoraOperationCompleted
            End If
            ' Same three values as Bitacora: FolioCanje, Usuario, Puerto.
            Me.InvokeAsync("Bitacora", New Object() {FolioCanje, Usuario, Puerto}, Me.BitacoraOperationCompleted, userState)
        End Sub
        
        Private Sub OnBitacoraOperationCompleted(ByVal arg As Object)
            ' Even with no result, an error from Bitacora is lost when no handler is attached.
            If (Not (Me.BitacoraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Bitacora returns nothing, so its completion carries only Error, Cancelled and
                ' UserState, in a plain AsyncCompletedEventArgs.
                RaiseEvent BitacoraCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five elements: Zona, Tarjeta, Nombre, then the two Date values.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ListaClientes", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListaClientes(ByVal Zona As Integer, ByVal Tarjeta As Integer, ByVal Nombre As String, ByVal De As Date, ByVal A As Date) As clsCliente()
            ' Zona and Tarjeta are both Integer, so a swap compiles but filters on the wrong
            ' field.
            Dim results() As Object = Me.Invoke("ListaClientes", New Object() {Zona, Tarjeta, Nombre, De, A})
            ' De and A are Date values and are always sent. Nombre is sent as given, Nothing
            ' included.
            Return CType(results(0),clsCliente())
        End Function
        
        ''' <summary>
        ''' Forwards all five filters plus Nothing as userState.
        ''' </summary>
        Public Overloads Sub ListaClientesAsync(ByVal Zona As Integer, ByVal Tarjeta As Integer, ByVal Nombre As String, ByVal De As Date, ByVal A As Date)
            Me.ListaClientesAsync(Zona, Tarjeta, Nombre, De, A, Nothing)
        End Sub
        
        Public Overloads Sub ListaClientesAsync(ByVal Zona As Integer, ByVal Tarjeta As Integer, ByVal Nombre As String, ByVal De As Date, ByVal A As Date, ByVal userState As Object)
            If (Me.ListaClientesOperationCompleted Is Nothing) Then
                Me.ListaClientesOperationCompleted = AddressOf Me.OnListaClientesOperationCompleted
            End If
            ' Order must match ListaClientes exactly.
            Me.InvokeAsync("ListaClientes", New Object() {Zona, Tarjeta, Nombre, De, A}, Me.ListaClientesOperationCompleted, userState)
        End Sub
        
        Private Sub OnListaClientesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListaClientesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The clsCliente array reaches handlers through ListaClientesCompletedEventArgs.
                RaiseEvent ListaClientesCompleted(Me, New ListaClientesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' intZona, then two String filters, strNombre and strRFc.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ListaProveedor", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ListaProveedor(ByVal intZona As Integer, ByVal strNombre As String, ByVal strRFc As String) As clsProveedor()
            ' strNombre and strRFc are both String, so reordering them compiles but swaps the
            ' filters.
            Dim results() As Object = Me.Invoke("ListaProveedor", New Object() {intZona, strNombre, strRFc})
            ' The clsProveedor array as deserialized.
            Return CType(results(0),clsProveedor())
        End Function
        
        Public Overloads Sub ListaProveedorAsync(ByVal intZona As Integer, ByVal strNombre As String, ByVal strRFc As String)
            Me.ListaProveedorAsync(intZona, strNombre, strRFc, Nothing)
        End Sub
        
        Public Overloads Sub ListaProveedorAsync(ByVal intZona As Integer, ByVal strNombre As String, ByVal strRFc As String, ByVal userState As Object)
            If (Me.ListaProveedorOperationCompleted Is Nothing) Then
                Me.ListaProveedorOperationCompleted = AddressOf Me.OnListaProveedorOperationCompleted
            End If
            ' Same three values as the blocking ListaProveedor.
            Me.InvokeAsync("ListaProveedor", New Object() {intZona, strNombre, strRFc}, Me.ListaProveedorOperationCompleted, userState)
        End Sub
        
        Private Sub OnListaProveedorOperationCompleted(ByVal arg As Object)
            If (Not (Me.ListaProveedorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ListaProveedorCompleted(Me, New ListaProveedorCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Ten elements. XML and UUID come eighth and ninth, and intProveedor closes the list.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/InsertaCompra", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaCompra(ByVal Zona As Integer, ByVal strproveedor As String, ByVal strcomprobante As String, ByVal datfecha As Date, ByVal intusuario As Integer, ByVal intalmacen As Integer, ByVal strComentario As String, ByVal XML As String, ByVal UUID As String, ByVal intProveedor As Integer) As String
            ' XML and UUID are sent as plain strings inside the SOAP body. The serializer escapes
            ' any markup in them as text.
            Dim results() As Object = Me.Invoke("InsertaCompra", New Object() {Zona, strproveedor, strcomprobante, datfecha, intusuario, intalmacen, strComentario, XML, UUID, intProveedor})
            ' The reply text is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InsertaCompraAsync(ByVal Zona As Integer, ByVal strproveedor As String, ByVal strcomprobante As String, ByVal datfecha As Date, ByVal intusuario As Integer, ByVal intalmacen As Integer, ByVal strComentario As String, ByVal XML As String, ByVal UUID As String, ByVal intProveedor As Integer)
            Me.InsertaCompraAsync(Zona, strproveedor, strcomprobante, datfecha, intusuario, intalmacen, strComentario, XML, UUID, intProveedor, Nothing)
        End Sub
        
        ''' <summary>
        ''' strproveedor, a String, and intProveedor, an Integer, both travel, at the second and the
        ''' last positions.
        ''' </summary>
        Public Overloads Sub InsertaCompraAsync(ByVal Zona As Integer, ByVal strproveedor As String, ByVal strcomprobante As String, ByVal datfecha As Date, ByVal intusuario As Integer, ByVal intalmacen As Integer, ByVal strComentario As String, ByVal XML As String, ByVal UUID As String, ByVal intProveedor As Integer, ByVal userState As Object)
            If (Me.InsertaCompraOperationCompleted Is Nothing) Then
                Me.InsertaCompraOperationCompleted = AddressOf Me.OnInsertaCompraOperationCompleted
            End If
            ' Must follow InsertaCompra's order exactly, including the XML and UUID strings.
            Me.InvokeAsync("InsertaCompra", New Object() {Zona, strproveedor, strcomprobante, datfecha, intusuario, intalmacen, strComentario, XML, UUID, intProveedor}, Me.InsertaCompraOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaCompraOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertaCompraCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised once for each InsertaCompraAsync call.
                RaiseEvent InsertaCompraCompleted(Me, New InsertaCompraCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Price and quantity are Double here. InsertaCompraDetalleXML declares parameters with the
        ''' same names as Integer, so fractional amounts can only be sent through this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/InsertaCompraDetalle", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaCompraDetalle(ByVal Zona As Integer, ByVal intCompras As Integer, ByVal intProducto As Integer, ByVal intPrecio As Double, ByVal intCantidad As Double, ByVal intAlmacen As Integer, ByVal strReferencia As String, ByVal intusuario As Integer) As String
            ' intPrecio and intCantidad are Double despite their prefix. They are sent in
            ' invariant XML number format, so 12.5 goes as "12.5" whatever the machine's culture.
            Dim results() As Object = Me.Invoke("InsertaCompraDetalle", New Object() {Zona, intCompras, intProducto, intPrecio, intCantidad, intAlmacen, strReferencia, intusuario})
            ' The reply text is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InsertaCompraDetalleAsync(ByVal Zona As Integer, ByVal intCompras As Integer, ByVal intProducto As Integer, ByVal intPrecio As Double, ByVal intCantidad As Double, ByVal intAlmacen As Integer, ByVal strReferencia As String, ByVal intusuario As Integer)
            Me.InsertaCompraDetalleAsync(Zona, intCompras, intProducto, intPrecio, intCantidad, intAlmacen, strReferencia, intusuario, Nothing)
        End Sub
        
        ''' <summary>
        ''' An Integer argument for intPrecio or intCantidad widens to Double exactly, so 7 is sent
        ''' as 7.
        ''' </summary>
        Public Overloads Sub InsertaCompraDetalleAsync(ByVal Zona As Integer, ByVal intCompras As Integer, ByVal intProducto As Integer, ByVal intPrecio As Double, ByVal intCantidad As Double, ByVal intAlmacen As Integer, ByVal strReferencia As String, ByVal intusuario As Integer, ByVal userState As Object)
            If (Me.InsertaCompraDetalleOperationCompleted Is Nothing) Then
                Me.InsertaCompraDetalleOperationCompleted = AddressOf Me.OnInsertaCompraDetalleOperationCompleted
            End If
            ' Same eight values as InsertaCompraDetalle, with the two Doubles in positions four
            ' and five.
            Me.InvokeAsync("InsertaCompraDetalle", New Object() {Zona, intCompras, intProducto, intPrecio, intCantidad, intAlmacen, strReferencia, intusuario}, Me.InsertaCompraDetalleOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaCompraDetalleOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertaCompraDetalleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertaCompraDetalleCompleted(Me, New InsertaCompraDetalleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Price and quantity are Integer here. With Option Strict Off, a Double argument converts
        ''' implicitly using banker's rounding: 2.5 becomes 2 and 3.5 becomes 4. The three totals
        ''' stay Double.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/InsertaCompraDetalleXML", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaCompraDetalleXML(ByVal Zona As Integer, ByVal intCompras As Integer, ByVal strProducto As String, ByVal intPrecio As Integer, ByVal intCantidad As Integer, ByVal intAlmacen As Integer, ByVal strReferencia As String, ByVal intusuario As Integer, ByVal dblSubtotal As Double, ByVal dblIVA As Double, ByVal dblTotal As Double) As String
            ' Eleven elements. strProducto is a String here, where InsertaCompraDetalle sends
            ' intProducto as an Integer.
            Dim results() As Object = Me.Invoke("InsertaCompraDetalleXML", New Object() {Zona, intCompras, strProducto, intPrecio, intCantidad, intAlmacen, strReferencia, intusuario, dblSubtotal, dblIVA, dblTotal})
            ' The reply text is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub InsertaCompraDetalleXMLAsync(ByVal Zona As Integer, ByVal intCompras As Integer, ByVal strProducto As String, ByVal intPrecio As Integer, ByVal intCantidad As Integer, ByVal intAlmacen As Integer, ByVal strReferencia As String, ByVal intusuario As Integer, ByVal dblSubtotal As Double, ByVal dblIVA As Double, ByVal dblTotal As Double)
            Me.InsertaCompraDetalleXMLAsync(Zona, intCompras, strProducto, intPrecio, intCantidad, intAlmacen, strReferencia, intusuario, dblSubtotal, dblIVA, dblTotal, Nothing)
        End Sub
        
        ''' <summary>
        ''' dblSubtotal, dblIVA and dblTotal are sent as given. Nothing here checks that they add
        ''' up.
        ''' </summary>
        Public Overloads Sub InsertaCompraDetalleXMLAsync(ByVal Zona As Integer, ByVal intCompras As Integer, ByVal strProducto As String, ByVal intPrecio As Integer, ByVal intCantidad As Integer, ByVal intAlmacen As Integer, ByVal strReferencia As String, ByVal intusuario As Integer, ByVal dblSubtotal As Double, ByVal dblIVA As Double, ByVal dblTotal As Double, ByVal userState As Object)
            If (Me.InsertaCompraDetalleXMLOperationCompleted Is Nothing) Then
                Me.InsertaCompraDetalleXMLOperationCompleted = AddressOf Me.OnInsertaCompraDetalleXMLOperationCompleted
            End If
            ' Order must match InsertaCompraDetalleXML: the eight detail values first, then the
            ' three Doubles.
            Me.InvokeAsync("InsertaCompraDetalleXML", New Object() {Zona, intCompras, strProducto, intPrecio, intCantidad, intAlmacen, strReferencia, intusuario, dblSubtotal, dblIVA, dblTotal}, Me.InsertaCompraDetalleXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaCompraDetalleXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertaCompraDetalleXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers get the String reply inside InsertaCompraDetalleXMLCompletedEventArgs.
                RaiseEvent InsertaCompraDetalleXMLCompleted(Me, New InsertaCompraDetalleXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The lower-case sp prefix is part of the operation name and of the SOAP action.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/spInsertaTransferencia", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function spInsertaTransferencia(ByVal intAlmacenDe As Integer, ByVal intAlmacenA As Integer, ByVal intProducto As Integer, ByVal Cantidad As Integer, ByVal usuario As Integer, ByVal datfecha As Date, ByVal strUsuario As String, ByVal strMaquina As String, ByVal Comentarios As String, ByVal intTransferencia As Integer) As String
            ' Ten values go by position. intAlmacenDe and intAlmacenA are both Integer, so
            ' swapping them compiles but reverses the transfer.
            Dim results() As Object = Me.Invoke("spInsertaTransferencia", New Object() {intAlmacenDe, intAlmacenA, intProducto, Cantidad, usuario, datfecha, strUsuario, strMaquina, Comentarios, intTransferencia})
            ' The reply text is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub spInsertaTransferenciaAsync(ByVal intAlmacenDe As Integer, ByVal intAlmacenA As Integer, ByVal intProducto As Integer, ByVal Cantidad As Integer, ByVal usuario As Integer, ByVal datfecha As Date, ByVal strUsuario As String, ByVal strMaquina As String, ByVal Comentarios As String, ByVal intTransferencia As Integer)
            Me.spInsertaTransferenciaAsync(intAlmacenDe, intAlmacenA, intProducto, Cantidad, usuario, datfecha, strUsuario, strMaquina, Comentarios, intTransferencia, Nothing)
        End Sub
        
        ''' <summary>
        ''' datfecha is sixth. A Nothing passed for it arrives as Date.MinValue.
        ''' </summary>
        Public Overloads Sub spInsertaTransferenciaAsync(ByVal intAlmacenDe As Integer, ByVal intAlmacenA As Integer, ByVal intProducto As Integer, ByVal Cantidad As Integer, ByVal usuario As Integer, ByVal datfecha As Date, ByVal strUsuario As String, ByVal strMaquina As String, ByVal Comentarios As String, ByVal intTransferencia As Integer, ByVal userState As Object)
            If (Me.spInsertaTransferenciaOperationCompleted Is Nothing) Then
                Me.spInsertaTransferenciaOperationCompleted = AddressOf Me.OnspInsertaTransferenciaOperationCompleted
            End If
            ' Same order as spInsertaTransferencia, starting with intAlmacenDe and intAlmacenA.
            Me.InvokeAsync("spInsertaTransferencia", New Object() {intAlmacenDe, intAlmacenA, intProducto, Cantidad, usuario, datfecha, strUsuario, strMaquina, Comentarios, intTransferencia}, Me.spInsertaTransferenciaOperationCompleted, userState)
        End Sub
        
        Private Sub OnspInsertaTransferenciaOperationCompleted(ByVal arg As Object)
            If (Not (Me.spInsertaTransferenciaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised after the transfer request finishes, fails or is cancelled.
                RaiseEvent spInsertaTransferenciaCompleted(Me, New spInsertaTransferenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The parameter shares its name with its type Plantilla. Inside the method the name means
        ''' the parameter.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/GuardaPlantilla", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GuardaPlantilla(ByVal Plantilla As Plantilla) As Boolean
            ' Plantilla is serialized to XML when the request is written. Only its serializable
            ' public members reach the service.
            Dim results() As Object = Me.Invoke("GuardaPlantilla", New Object() {Plantilla})
            ' The Boolean reply is unboxed. Under Visual Basic conversion rules, a results(0) of
            ' Nothing would give False.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GuardaPlantillaAsync(ByVal Plantilla As Plantilla)
            Me.GuardaPlantillaAsync(Plantilla, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Plantilla reference is held until the request is written, so changes made to it
        ''' meanwhile can reach the service.
        ''' </summary>
        Public Overloads Sub GuardaPlantillaAsync(ByVal Plantilla As Plantilla, ByVal userState As Object)
            If (Me.GuardaPlantillaOperationCompleted Is Nothing) Then
                Me.GuardaPlantillaOperationCompleted = AddressOf Me.OnGuardaPlantillaOperationCompleted
            End If
            ' One-element array holding the Plantilla object.
            Me.InvokeAsync("GuardaPlantilla", New Object() {Plantilla}, Me.GuardaPlantillaOperationCompleted, userState)
        End Sub
        
        Private Sub OnGuardaPlantillaOperationCompleted(ByVal arg As Object)
            If (Not (Me.GuardaPlantillaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' GuardaPlantillaCompletedEventArgs carries the Boolean reply.
                RaiseEvent GuardaPlantillaCompleted(Me, New GuardaPlantillaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' No input. The reply is read as an array of Plantilla.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerPlantillas", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerPlantillas() As Plantilla()
            Dim results() As Object = Me.Invoke("ObtenerPlantillas", New Object(-1) {})
            ' The same Plantilla type that GuardaPlantilla and EditaPlantilla send.
            Return CType(results(0),Plantilla())
        End Function
        
        Public Overloads Sub ObtenerPlantillasAsync()
            Me.ObtenerPlantillasAsync(Nothing)
        End Sub
        
        Public Overloads Sub ObtenerPlantillasAsync(ByVal userState As Object)
            If (Me.ObtenerPlantillasOperationCompleted Is Nothing) Then
                Me.ObtenerPlantillasOperationCompleted = AddressOf Me.OnObtenerPlantillasOperationCompleted
            End If
            ' Empty argument array, matching ObtenerPlantillas.
            Me.InvokeAsync("ObtenerPlantillas", New Object(-1) {}, Me.ObtenerPlantillasOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerPlantillasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerPlantillasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerPlantillasCompleted(Me, New ObtenerPlantillasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same signature as GuardaPlantilla. Only the operation name differs, so the name string
        ''' decides which one runs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/EditaPlantilla", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EditaPlantilla(ByVal Plantilla As Plantilla) As Boolean
            Dim results() As Object = Me.Invoke("EditaPlantilla", New Object() {Plantilla})
            ' The Boolean reply is returned as is.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub EditaPlantillaAsync(ByVal Plantilla As Plantilla)
            Me.EditaPlantillaAsync(Plantilla, Nothing)
        End Sub
        
        Public Overloads Sub EditaPlantillaAsync(ByVal Plantilla As Plantilla, ByVal userState As Object)
            If (Me.EditaPlantillaOperationCompleted Is Nothing) Then
                Me.EditaPlantillaOperationCompleted = AddressOf Me.OnEditaPlantillaOperationCompleted
            End If
            ' Passing the wrong name string here would call GuardaPlantilla instead, since the
            ' payload is identical.
            Me.InvokeAsync("EditaPlantilla", New Object() {Plantilla}, Me.EditaPlantillaOperationCompleted, userState)
        End Sub
        
        Private Sub OnEditaPlantillaOperationCompleted(ByVal arg As Object)
            If (Not (Me.EditaPlantillaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EditaPlantillaCompleted(Me, New EditaPlantillaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes an Integer key, IDPlantilla, not a whole Plantilla object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/EliminaPlantilla", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminaPlantilla(ByVal IDPlantilla As Integer) As Boolean
            Dim results() As Object = Me.Invoke("EliminaPlantilla", New Object() {IDPlantilla})
            ' The Boolean reply is returned unchanged.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub EliminaPlantillaAsync(ByVal IDPlantilla As Integer)
            Me.EliminaPlantillaAsync(IDPlantilla, Nothing)
        End Sub
        
        Public Overloads Sub EliminaPlantillaAsync(ByVal IDPlantilla As Integer, ByVal userState As Object)
            If (Me.EliminaPlantillaOperationCompleted Is Nothing) Then
                Me.EliminaPlantillaOperationCompleted = AddressOf Me.OnEliminaPlantillaOperationCompleted
            End If
            ' IDPlantilla is boxed into a one-element array.
            Me.InvokeAsync("EliminaPlantilla", New Object() {IDPlantilla}, Me.EliminaPlantillaOperationCompleted, userState)
        End Sub
        
        Private Sub OnEliminaPlantillaOperationCompleted(ByVal arg As Object)
            If (Not (Me.EliminaPlantillaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EliminaPlantillaCompleted(Me, New EliminaPlantillaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless call returning Categoria elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerCategorias", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerCategorias() As Categoria()
            Dim results() As Object = Me.Invoke("ObtenerCategorias", New Object(-1) {})
            ' The Categoria array is returned as deserialized.
            Return CType(results(0),Categoria())
        End Function
        
        Public Overloads Sub ObtenerCategoriasAsync()
            Me.ObtenerCategoriasAsync(Nothing)
        End Sub
        
        Public Overloads Sub ObtenerCategoriasAsync(ByVal userState As Object)
            If (Me.ObtenerCategoriasOperationCompleted Is Nothing) Then
                Me.ObtenerCategoriasOperationCompleted = AddressOf Me.OnObtenerCategoriasOperationCompleted
            End If
            ' Same empty array as ObtenerCategorias.
            Me.InvokeAsync("ObtenerCategorias", New Object(-1) {}, Me.ObtenerCategoriasOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerCategoriasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerCategoriasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerCategoriasCompleted(Me, New ObtenerCategoriasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation name contains an ñ. The method name, both Invoke strings and the SOAP
        ''' action must keep it character for character, because the service matches the name
        ''' literally.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerCampñas", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerCampñas() As Campaña()
            ' The name passed here must equal the function name exactly, ñ included, or the method
            ' lookup fails at run time.
            Dim results() As Object = Me.Invoke("ObtenerCampñas", New Object(-1) {})
            ' Campaña also carries an ñ, and the cast must name the type exactly as declared.
            Return CType(results(0),Campaña())
        End Function
        
        ''' <summary>
        ''' The method name keeps the ñ, so callers must use it too.
        ''' </summary>
        Public Overloads Sub ObtenerCampñasAsync()
            Me.ObtenerCampñasAsync(Nothing)
        End Sub
        
        Public Overloads Sub ObtenerCampñasAsync(ByVal userState As Object)
            If (Me.ObtenerCampñasOperationCompleted Is Nothing) Then
                Me.ObtenerCampñasOperationCompleted = AddressOf Me.OnObtenerCampñasOperationCompleted
            End If
            ' The name string keeps the ñ, as in the blocking call.
            Me.InvokeAsync("ObtenerCampñas", New Object(-1) {}, Me.ObtenerCampñasOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerCampñasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerCampñasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' ObtenerCampñasCompletedEventArgs also keeps the ñ in its name.
                RaiseEvent ObtenerCampñasCompleted(Me, New ObtenerCampñasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Envio parameter shares its name with its type, as Plantilla does in GuardaPlantilla.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/GuardaEnvio", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GuardaEnvio(ByVal Envio As Envio) As Boolean
            ' Envio is serialized the same way as Plantilla in GuardaPlantilla. The Boolean result
            ' comes back in results(0).
            Dim results() As Object = Me.Invoke("GuardaEnvio", New Object() {Envio})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub GuardaEnvioAsync(ByVal Envio As Envio)
            Me.GuardaEnvioAsync(Envio, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Envio reference is held until the request is written.
        ''' </summary>
        Public Overloads Sub GuardaEnvioAsync(ByVal Envio As Envio, ByVal userState As Object)
            If (Me.GuardaEnvioOperationCompleted Is Nothing) Then
                Me.GuardaEnvioOperationCompleted = AddressOf Me.OnGuardaEnvioOperationCompleted
            End If
            ' One-element array holding the Envio object.
            Me.InvokeAsync("GuardaEnvio", New Object() {Envio}, Me.GuardaEnvioOperationCompleted, userState)
        End Sub
        
        Private Sub OnGuardaEnvioOperationCompleted(ByVal arg As Object)
            If (Not (Me.GuardaEnvioCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Boolean reply reaches handlers inside GuardaEnvioCompletedEventArgs.
                RaiseEvent GuardaEnvioCompleted(Me, New GuardaEnvioCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/ObtenerRepeticiones", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ObtenerRepeticiones(ByVal IDPlantilla As Integer) As Repeticiones()
            ' Repetitions are looked up by template ID. The result array is returned as
            ' deserialized, Nothing included.
            Dim results() As Object = Me.Invoke("ObtenerRepeticiones", New Object() {IDPlantilla})
            Return CType(results(0),Repeticiones())
        End Function
        
        Public Overloads Sub ObtenerRepeticionesAsync(ByVal IDPlantilla As Integer)
            Me.ObtenerRepeticionesAsync(IDPlantilla, Nothing)
        End Sub
        
        ''' <summary>
        ''' IDPlantilla is boxed at this call, so later changes by the caller do not affect it.
        ''' </summary>
        Public Overloads Sub ObtenerRepeticionesAsync(ByVal IDPlantilla As Integer, ByVal userState As Object)
            If (Me.ObtenerRepeticionesOperationCompleted Is Nothing) Then
                Me.ObtenerRepeticionesOperationCompleted = AddressOf Me.OnObtenerRepeticionesOperationCompleted
            End If
            ' Same one-element array as ObtenerRepeticiones.
            Me.InvokeAsync("ObtenerRepeticiones", New Object() {IDPlantilla}, Me.ObtenerRepeticionesOperationCompleted, userState)
        End Sub
        
        Private Sub OnObtenerRepeticionesOperationCompleted(ByVal arg As Object)
            If (Not (Me.ObtenerRepeticionesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ObtenerRepeticionesCompleted(Me, New ObtenerRepeticionesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' IDRepeticion is the only element sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://Galnodor.com.mx/Fidelidad/EliminaRepeticion", RequestNamespace:="http://Galnodor.com.mx/Fidelidad", ResponseNamespace:="http://Galnodor.com.mx/Fidelidad", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminaRepeticion(ByVal IDRepeticion As Integer) As Boolean
            Dim results() As Object = Me.Invoke("EliminaRepeticion", New Object() {IDRepeticion})
            ' The Boolean reply is returned as is.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub EliminaRepeticionAsync(ByVal IDRepeticion As Integer)
            Me.EliminaRepeticionAsync(IDRepeticion, Nothing)
        End Sub
        
        Public Overloads Sub EliminaRepeticionAsync(ByVal IDRepeticion As Integer, ByVal userState As Object)
            If (Me.EliminaRepeticionOperationCompleted Is Nothing) Then
                Me.EliminaRepeticionOperationCompleted = AddressOf Me.OnEliminaRepeticionOperationCompleted
            End If
            ' One boxed Integer, as in the blocking EliminaRepeticion.
            Me.InvokeAsync("EliminaRepeticion", New Object() {IDRepeticion}, Me.EliminaRepeticionOperationCompleted, userState)
        End Sub
        
        Private Sub OnEliminaRepeticionOperationCompleted(ByVal arg As Object)
            If (Not (Me.EliminaRepeticionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Last completion handler. Like the others, it raises its event only when a
                ' handler is attached.
                RaiseEvent EliminaRepeticionCompleted(Me, New EliminaRepeticionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class. Pass the same userState object that was given to the
        ''' XxxAsync call. The cancelled call then completes with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' With Shadows, a reference typed as the base class calls MyBase.CancelAsync directly.
            ' Here that gives the same result, since this method only forwards.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address counts as local by its port and its host name only. No
        ''' network lookup is done.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing returns False here before New Uri is reached, since New Uri would throw on
            ' it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' The check uses Is, a reference comparison, so it matches Nothing and
                ' String.Empty itself.
                Return false
            End If
            ' A relative or malformed URL makes this constructor throw UriFormatException. That
            ' exception escapes from the class constructor or from the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port gives the scheme default when the URL names none, for example 80 for http. So a
            ' localhost URL without a port is treated as non-local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Both conditions hold. For example, an http address on host localhost with port
                ' 8080 gives True, and one on port 1023 gives False.
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Handler signature for the XxxCompleted events. sender is the proxy instance that started the
    ''' call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub EstaActivoCompletedEventHandler(ByVal sender As Object, ByVal e As EstaActivoCompletedEventArgs)
    
    ''' <summary>
    ''' Each handler type pairs with one event. Its second argument is the matching
    ''' CompletedEventArgs class, built from the four values in the completion handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub DatosCiudadCompletedEventHandler(ByVal sender As Object, ByVal e As DatosCiudadCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub EditaClienteCompletedEventHandler(ByVal sender As Object, ByVal e As EditaClienteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ListaEstadosCompletedEventHandler(ByVal sender As Object, ByVal e As ListaEstadosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ListaCiudadesCompletedEventHandler(ByVal sender As Object, ByVal e As ListaCiudadesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerClienteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerClienteXNombreCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerClienteXNombreCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerUsuarioCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerUsuarioCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub UltimoTraspasoCompletedEventHandler(ByVal sender As Object, ByVal e As UltimoTraspasoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub UltimaPromocionCompletedEventHandler(ByVal sender As Object, ByVal e As UltimaPromocionCompletedEventArgs)
    
    ''' <summary>
    ''' Keeps the lower-case spelling of its operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ultimoajusteCompletedEventHandler(ByVal sender As Object, ByVal e As ultimoajusteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VerificarUUIDCompletedEventHandler(ByVal sender As Object, ByVal e As VerificarUUIDCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VerificarExistencia_TransferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As VerificarExistencia_TransferenciaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerEmpresasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerEmpresasCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerAlmacenesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAlmacenesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerAlmacenesCentralesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAlmacenesCentralesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerProductosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerProductosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerTiposCanjeCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerTiposCanjeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerCanjesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerCanjesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerComprasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerComprasCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerContactoPromocionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerContactoPromocionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerTiposEstatusTraspasosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerTiposEstatusTraspasosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerTraspasosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerTraspasosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerExistenciasMinimasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerExistenciasMinimasCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerPromocionesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPromocionesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaCanjeCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaCanjeCompletedEventArgs)
    
    ''' <summary>
    ''' Separate from InsertaCanjeCompletedEventHandler. A method written for one cannot be attached
    ''' to the other's event without a matching argument type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaCanje2CompletedEventHandler(ByVal sender As Object, ByVal e As InsertaCanje2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaAjusteCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaAjusteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaPromocionCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaPromocionCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ActualizaExistenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaExistenciaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaProveedorCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaProveedorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub EnviarCorreoCompletedEventHandler(ByVal sender As Object, ByVal e As EnviarCorreoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Revision_TraspasoCompletedEventHandler(ByVal sender As Object, ByVal e As Revision_TraspasoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReporteCanjeCompletedEventHandler(ByVal sender As Object, ByVal e As ReporteCanjeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReporteCompraCompletedEventHandler(ByVal sender As Object, ByVal e As ReporteCompraCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReporteAjusteCompletedEventHandler(ByVal sender As Object, ByVal e As ReporteAjusteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReporteTraspasoCompletedEventHandler(ByVal sender As Object, ByVal e As ReporteTraspasoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReportePromocionCompletedEventHandler(ByVal sender As Object, ByVal e As ReportePromocionCompletedEventArgs)
    
    ''' <summary>
    ''' Uses the base AsyncCompletedEventArgs because Bitacora returns no value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub BitacoraCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Second argument is ListaClientesCompletedEventArgs, which wraps a clsCliente array like
    ''' ObtenerClienteXNombre's.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ListaClientesCompletedEventHandler(ByVal sender As Object, ByVal e As ListaClientesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ListaProveedorCompletedEventHandler(ByVal sender As Object, ByVal e As ListaProveedorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaCompraCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaCompraCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaCompraDetalleCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaCompraDetalleCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaCompraDetalleXMLCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaCompraDetalleXMLCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub spInsertaTransferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As spInsertaTransferenciaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GuardaPlantillaCompletedEventHandler(ByVal sender As Object, ByVal e As GuardaPlantillaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerPlantillasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPlantillasCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub EditaPlantillaCompletedEventHandler(ByVal sender As Object, ByVal e As EditaPlantillaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub EliminaPlantillaCompletedEventHandler(ByVal sender As Object, ByVal e As EliminaPlantillaCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerCategoriasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerCategoriasCompletedEventArgs)
    
    ''' <summary>
    ''' The ñ appears in this type name as well. References to it must keep that character.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerCampñasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerCampñasCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GuardaEnvioCompletedEventHandler(ByVal sender As Object, ByVal e As GuardaEnvioCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerRepeticionesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerRepeticionesCompletedEventArgs)
    
    ''' <summary>
    ''' Last handler type. Its argument class is built in OnEliminaRepeticionOperationCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub EliminaRepeticionCompletedEventHandler(ByVal sender As Object, ByVal e As EliminaRepeticionCompletedEventArgs)
End Namespace
