' Defines the enums, completion-callback delegates and result-carrying event-args classes that
' code calling a SOAP web service asynchronously uses to pass values and report results. The three
' enums are exchanged as XML text in the namespace named by their XmlType attribute. When an
' asynchronous operation finishes, the code completing it builds an event-args object from the raw
' results array, any exception, a cancellation flag and the caller's state object, and passes it
' to the delegate matching that operation. A handler then reads Result, which first rethrows any
' failure and then casts element 0 of the results array to the operation's return type. Operations
' that return nothing use delegates whose argument is a plain AsyncCompletedEventArgs, with no
' Result to read.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsMonitorInternet
    
    ''' <summary>
    ''' XmlSerializer writes an enum by member name, not by number, so the names Server1 and Server2
    ''' are the values sent and accepted; renaming a member breaks agreement with the service even
    ''' though the numeric values stay the same.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum Servers
        
        ''' <summary>
        ''' Sent on the wire as the text Server1, not as its numeric value 0.
        ''' </summary>
        Server1
        
        Server2
    End Enum
    
    ''' <summary>
    ''' Same rule as Servers: the member names Cantidad and Facturas are the serialized values, so
    ''' their spelling must match what the service expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum Obtencion
        
        Cantidad
        
        Facturas
    End Enum
    
    ''' <summary>
    ''' Iniciado and Detenido go over the wire as text; a reply holding any other name makes
    ''' XmlSerializer throw during deserialization instead of producing a default value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum Estados
        
        Iniciado
        
        Detenido
    End Enum
    
    ''' <summary>
    ''' Each completion delegate takes the sender and a typed event-args object; handlers must read
    ''' e.Error or e.Cancelled, or call e.Result, which throws on failure, before using the data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ServiciosCompletedEventHandler(ByVal sender As Object, ByVal e As ServiciosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ServiciosV2CompletedEventHandler(ByVal sender As Object, ByVal e As ServiciosV2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BorrarArchivosCompletedEventHandler(ByVal sender As Object, ByVal e As BorrarArchivosCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BorrarTODOSARCHIVOSV2CompletedEventHandler(ByVal sender As Object, ByVal e As BorrarTODOSARCHIVOSV2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub DetenerServicioCompletedEventHandler(ByVal sender As Object, ByVal e As DetenerServicioCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub DetenerServicioV2CompletedEventHandler(ByVal sender As Object, ByVal e As DetenerServicioV2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EstadoServicioCompletedEventHandler(ByVal sender As Object, ByVal e As EstadoServicioCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EstadoServicioV2CompletedEventHandler(ByVal sender As Object, ByVal e As EstadoServicioV2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub IniciarServicioCompletedEventHandler(ByVal sender As Object, ByVal e As IniciarServicioCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub IniciarServicioV2CompletedEventHandler(ByVal sender As Object, ByVal e As IniciarServicioV2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub InsertaServicioCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaServicioCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ModificaServicioCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaServicioCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ArchivosLogCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivosLogCompletedEventArgs)
    
    ''' <summary>
    ''' Carries the completion of the ArchivosLog operation, whose return value is a String array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ArchivosLogCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values of the call; each Result property reads only index 0, so an array with
        ''' no elements would make Result throw IndexOutOfRangeException.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to the same assembly; the base constructor stores the
        ''' exception, cancellation flag and caller state, while the array reference is kept as
        ''' given rather than copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result either throws or returns the unpacked value, so handlers that can see a
        ''' failed or cancelled call should check Error and Cancelled first.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                ' Must run before the cast: if Error is set it throws a TargetInvocationException
                ' wrapping that error, and if the call was cancelled it throws
                ' InvalidOperationException, so a failed call never yields a misleading Nothing.
                Me.RaiseExceptionIfNecessary
                ' With results holding a two-element String array at index 0, this returns that
                ' same array instance; Nothing at index 0 returns Nothing, and any other type
                ' throws InvalidCastException.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ArchivosLogV2CompletedEventHandler(ByVal sender As Object, ByVal e As ArchivosLogV2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BorrarArchivoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BorrarArchivoV2CompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BorrarPDFCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerArchivoCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerArchivoCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ObtenerArchivo, whose single return value is a Byte array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerArchivoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Same order as the other Result properties: the failure check comes before the cast.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the byte array from index 0 as is; an empty array and Nothing are both
                ' passed through without error.
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerArchivoV2CompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerArchivoV2CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneDatosMonitorCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneDatosMonitorCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneErroresCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneErroresCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneFacturas8CompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneFacturas8CompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneFacturasGraficaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneFacturasGraficaCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ObtieneFacturasGrafica, which returns one clsDatosGraficas object rather
    ''' than an array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtieneFacturasGraficaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Handlers get one object; Nothing is possible if the reply carried no value.
        ''' </summary>
        Public ReadOnly Property Result() As clsDatosGraficas
            Get
                Me.RaiseExceptionIfNecessary
                ' A value at index 0 of any other type than clsDatosGraficas raises
                ' InvalidCastException here rather than when the handler later uses the object.
                Return CType(Me.results(0),clsDatosGraficas)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneFacturasRCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneFacturasRCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneFacturasXEmitirCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneFacturasXEmitirCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneFacturasXEnviarCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneFacturasXEnviarCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub FacturasXEmitirCompletedEventHandler(ByVal sender As Object, ByVal e As FacturasXEmitirCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for FacturasXEmitir, whose return value is an array of clsFacturas.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FacturasXEmitirCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The returned array is the one stored in results, so changes a handler makes to its
        ''' elements are seen by any other reader of the same event args.
        ''' </summary>
        Public ReadOnly Property Result() As clsFacturas()
            Get
                Me.RaiseExceptionIfNecessary
                ' For a reply with three clsFacturas items, index 0 holds a three-element array
                ' and this returns it; an empty reply gives a zero-length array or Nothing,
                ' depending on what the deserializer placed at index 0.
                Return CType(Me.results(0),clsFacturas())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Delegates typed with the base AsyncCompletedEventArgs belong to operations that return no
    ''' value; their handlers learn the outcome only from Error and Cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ReFacturarCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ReenviarErroresCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ReenviarFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ReprocesaFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CambiarEstatusA8CompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub MarcarFacturaEnviadaCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    ''' <summary>
    ''' Completion data for ReiniciarUnidadVirtual, whose return value is a single String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReiniciarUnidadVirtualCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Follows the same throw-then-cast order as the other Result properties.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' CType of Nothing to String yields Nothing, so a missing reply value reaches the
                ' handler as Nothing rather than an empty string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Declared after the class it refers to; Visual Basic resolves types across the whole
    ''' namespace, so declaration order here has no effect.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ReiniciarUnidadVirtualCompletedEventHandler(ByVal sender As Object, ByVal e As ReiniciarUnidadVirtualCompletedEventArgs)
    
End Namespace
