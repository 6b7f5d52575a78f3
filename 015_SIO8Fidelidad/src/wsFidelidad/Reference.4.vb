' Each class carries the outcome of one asynchronous web-service call to the handler that asked
' for it. The constructor takes the call's return values as an Object array and passes the error,
' cancel flag and caller state to AsyncCompletedEventArgs. The typed Result property first lets
' the base class throw if the call failed or was cancelled, then converts element 0 of that array
' to the declared type. Handlers should therefore test Error and Cancelled before reading Result,
' or be ready for it to throw. Option Strict Off makes those late-bound conversions legal without
' explicit narrowing casts.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsFidelidad
    
    ''' <summary>
    ''' DebuggerStepThrough makes the debugger step over this class's members, so breakpoints set
    ''' inside them are skipped by Step Into; the same three attributes repeat on every class below.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerPromocionesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the raw return values exactly as handed to the constructor; only index 0 is ever
        ''' read, so any further elements are kept but never exposed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in this assembly; outside handlers only receive and
        ''' read instances.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps these three values and exposes them as Error, Cancelled and
            ' UserState, which Result relies on through RaiseExceptionIfNecessary.
            MyBase.New(exception, cancelled, userState)
            ' The array reference is stored, not copied, so later changes to the caller's array
            ' show through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsPromociones()
            Get
                ' If Error is set this throws a TargetInvocationException wrapping it; otherwise,
                ' if Cancelled is True, it throws InvalidOperationException; only a clean
                ' completion reaches the cast.
                Me.RaiseExceptionIfNecessary
                ' Casting an Object to an array type is a reference conversion: Nothing comes back
                ' as Nothing, and an element of another type throws InvalidCastException rather
                ' than being converted.
                Return CType(Me.results(0),clsPromociones())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertaCanjeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as above; Result here reads element 0 as an Integer.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' A results array of length zero would make the later read of element 0 throw
        ''' IndexOutOfRangeException, and Nothing would throw NullReferenceException, but only once
        ''' Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Must run before the cast: after a failure the results array may not hold a
                ' usable value, and this check turns that into a clear exception instead.
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off, CType from Object uses the runtime conversion rules: a
                ' boxed 7 returns 7, a string "7" is parsed to 7, and Nothing yields 0, so a zero
                ' result cannot be told apart from a missing one.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertaCanje2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Storage for the call's return values, read only at index 0 by Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same argument order as the other classes: results first, then the three values forwarded
        ''' to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Reading Result on a cancelled call throws even when results holds a value.
                Me.RaiseExceptionIfNecessary
                ' Integer conversion of element 0; a Double such as 2.5 would be rounded by the
                ' runtime conversion to 2 (banker's rounding), and a non-numeric string throws
                ' InvalidCastException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertaAjusteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Result here is a String, read from element 0 of this array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' No validation happens at construction; bad or missing results only surface when Result
        ''' is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Gate shared with every Result getter in this file: errors and cancellation are
                ' reported as exceptions, not as a Nothing result.
                Me.RaiseExceptionIfNecessary
                ' CType to String returns Nothing for a Nothing element; a non-string value such
                ' as a boxed 12 is converted to its text form, here "12".
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertaPromocionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Return values whose element 0 is exposed as an Integer.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; the caller decides what goes into the results array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Throws before any conversion if the call ended with an error or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' A Nothing element gives 0 here, so callers that treat 0 as a meaningful result
                ' need Error and Cancelled to distinguish the cases.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActualizaExistenciaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 of this array is returned as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The userState passed here comes back unchanged through the inherited UserState property,
        ''' letting a handler match this completion to its request.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Error takes precedence over Cancelled when both are set, because the base check
                ' looks at Error first.
                Me.RaiseExceptionIfNecessary
                ' String conversion of element 0; Nothing stays Nothing, so callers should allow
                ' for a null result.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertaProveedorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same storage pattern; Result reads element 0 as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array reference without checking its length.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Required before the cast so failures are never reported as an ordinary string
                ' value.
                Me.RaiseExceptionIfNecessary
                ' A Boolean element True would come back as the text "True" through the runtime
                ' conversion instead of raising an error.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EnviarCorreoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values; Result exposes element 0 as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Arguments after results go straight to the base class in the order it expects: error,
        ''' cancelled, user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A handler that reads Result without checking Error gets a
                ' TargetInvocationException whose InnerException is the original failure.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 converted to String; extra elements are ignored.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Revision_TraspasoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is exposed as an Integer.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor shape as every other class in this file.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Failure and cancellation are raised here, before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                ' Integer conversion; a Long beyond the Integer range, for example 3000000000,
                ' would throw OverflowException.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReporteCanjeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the return values; element 0 is a single clsReporte, not an array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' No copy or check of the array is made at construction.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsReporte
            Get
                ' Throws on error or cancellation so the cast below only runs after a clean
                ' completion.
                Me.RaiseExceptionIfNecessary
                ' Reference cast to clsReporte; an element of another type throws
                ' InvalidCastException, Nothing returns Nothing.
                Return CType(Me.results(0),clsReporte)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReporteCompraCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be a clsCompra array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Forwards completion status to the base class and keeps the results for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsCompra()
            Get
                ' Any recorded error is rethrown wrapped, so the original exception is in
                ' InnerException.
                Me.RaiseExceptionIfNecessary
                ' Returns the array held in element 0 as is, so changes the handler makes to its
                ' items are visible to anyone else holding the same array.
                Return CType(Me.results(0),clsCompra())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReporteAjusteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a clsAjuste array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor; outside code only reads instances of this class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsAjuste()
            Get
                ' Check must come first: when Error is set the results array may be Nothing.
                Me.RaiseExceptionIfNecessary
                ' Reference cast: a Nothing element returns Nothing instead of an empty array, so
                ' callers should test for Nothing before looping.
                Return CType(Me.results(0),clsAjuste())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReporteTraspasoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a clsTrapasos array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the results reference; completion status lives in the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsTrapasos()
            Get
                ' Cancellation surfaces as InvalidOperationException here.
                Me.RaiseExceptionIfNecessary
                ' Cast of element 0 to clsTrapasos(); a mismatched type throws
                ' InvalidCastException.
                Return CType(Me.results(0),clsTrapasos())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ReportePromocionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same result type, clsPromociones(), as the first class in this file.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Constructor identical in shape to the others; nothing is validated.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsPromociones()
            Get
                ' Throws on failure or cancellation before reading the array.
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a clsPromociones array, Nothing if the element is Nothing.
                Return CType(Me.results(0),clsPromociones())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ListaClientesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be a clsCliente array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array reference for later reads of Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsCliente()
            Get
                ' Gate on Error and Cancelled, shared with every getter here.
                Me.RaiseExceptionIfNecessary
                ' Reference cast to clsCliente(); no copy is made.
                Return CType(Me.results(0),clsCliente())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ListaProveedorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a clsProveedor array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Results stored as given; errors are kept by the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsProveedor()
            Get
                ' Any failure is raised here rather than returned.
                Me.RaiseExceptionIfNecessary
                ' Cast of element 0; a wrong type throws InvalidCastException.
                Return CType(Me.results(0),clsProveedor())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertaCompraCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is exposed as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array; no bounds check until Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws first if the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                ' String conversion; Nothing stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertaCompraDetalleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is exposed as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor as its neighbours; status goes to the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Runs before the conversion so errors are never read as results.
                Me.RaiseExceptionIfNecessary
                ' Converts element 0 to String using the runtime rules.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertaCompraDetalleXMLCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is exposed as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Array reference is kept, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Raises the stored error, wrapped, or the cancellation.
                Me.RaiseExceptionIfNecessary
                ' Non-string elements are converted to their text; Nothing stays Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class spInsertaTransferenciaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is exposed as a String.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Constructor forwards status and stores the results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' Throws before the cast on error or cancellation.
                Me.RaiseExceptionIfNecessary
                ' String conversion of element 0.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GuardaPlantillaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores results; no validation at construction.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Must run first so a failed call is not read as False.
                Me.RaiseExceptionIfNecessary
                ' Boolean conversion: Nothing yields False, a non-zero number yields True, and the
                ' string "True" is parsed to True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerPlantillasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be a Plantilla array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor shape; results kept by reference.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Plantilla()
            Get
                ' Throws on failure or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Reference cast to Plantilla(); Nothing comes back as Nothing.
                Return CType(Me.results(0),Plantilla())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EditaPlantillaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Forwards status to the base class and keeps results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Check first; otherwise a failure could look like a False result.
                Me.RaiseExceptionIfNecessary
                ' Nothing converts to False, so False alone does not prove the call returned a
                ' value.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EliminaPlantillaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores the array reference for Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Raises stored errors or cancellation before conversion.
                Me.RaiseExceptionIfNecessary
                ' Boolean conversion of element 0 under the runtime rules.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerCategoriasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be a Categoria array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor as the others.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Categoria()
            Get
                ' Throws on failure or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Reference cast to Categoria(); a wrong type throws InvalidCastException.
                Return CType(Me.results(0),Categoria())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerCampñasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be a Campaña array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Stores results; status kept by the base class.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Campaña()
            Get
                ' Gate on Error and Cancelled.
                Me.RaiseExceptionIfNecessary
                ' Cast of element 0 to Campaña(); Nothing returns Nothing.
                Return CType(Me.results(0),Campaña())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GuardaEnvioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Keeps the array reference without copying.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Must precede the cast so errors are thrown, not hidden.
                Me.RaiseExceptionIfNecessary
                ' Nothing yields False here.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerRepeticionesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is expected to be a Repeticiones array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor shape; nothing validated.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Repeticiones()
            Get
                ' Throws on failure or cancellation.
                Me.RaiseExceptionIfNecessary
                ' Reference cast to Repeticiones(); no copy is made.
                Return CType(Me.results(0),Repeticiones())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EliminaRepeticionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is read as a Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Forwards completion status and stores results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Raises the stored error or cancellation first.
                Me.RaiseExceptionIfNecessary
                ' Boolean conversion; Nothing gives False, a non-numeric string throws
                ' InvalidCastException.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
End Namespace
