' Two event-argument types carry the outcome of asynchronous web service calls to their completion
' handlers. Each keeps the raw results array given to its constructor and exposes element 0, cast
' to an Estacion array, through Result. The base class holds the error, the cancellation flag and
' the caller's state.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsFactura
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.79.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ListaEstaciones_Desktop_EstadisticaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values of the call; Result reads only index 0.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Estacion()
            Get
                ' Throws if the base class recorded an error or a cancellation, before the array
                ' is touched.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element comes back as Nothing, and any other element type makes the
                ' cast throw.
                Return CType(Me.results(0),Estacion())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.79.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ListaZonas_Desktop_EstadisticaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Estacion()
            Get
                Me.RaiseExceptionIfNecessary
                ' This result is also cast to an Estacion array.
                Return CType(Me.results(0),Estacion())
            End Get
        End Property
    End Class
    
End Namespace
