' Holds the typed completion results and handler delegates for asynchronous calls to the wsLanbeto
' web service. Each completion-args class takes the raw result array, the error, the cancellation
' flag and the caller's state object. It hands the last three to AsyncCompletedEventArgs and keeps
' the array. Its Result property first makes the base class throw if the call failed or was
' cancelled, and only then casts element 0 to the operation's return type. Each delegate matches
' one completion event: it is typed either with one of these classes or, where there is no value
' to return, with the plain base class.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsLanbeto

    ''' <summary>
    ''' DesignerCategory("code") makes Visual Studio open the class in the code editor instead of a
    ''' designer surface, and DebuggerStepThrough makes the debugger step over its members. The same
    ''' attribute set is repeated on every completion-args class below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class EjecutarReporte2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw values returned by the finished call. Only index 0 is ever read, so any further
        ''' elements are kept but ignored.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly can build these arguments. The
        ''' exception, cancelled and userState values go straight to the base class, which exposes
        ''' them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            ' Only the array reference is stored, so later changes to the caller's array are
            ' visible through Result.
            Me.results = results
        End Sub

        ''' <summary>
        ''' Read this only after checking Error and Cancelled, or be ready to catch. A failed or
        ''' cancelled call throws here instead of returning a value.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                ' AsyncCompletedEventArgs throws InvalidOperationException when Cancelled is True,
                ' and a TargetInvocationException wrapping Error when Error is set. Running it
                ' before the read means a failed call never reaches results(0). Such a call may
                ' have a null or empty array, which would otherwise raise a less useful
                ' NullReferenceException or IndexOutOfRangeException.
                Me.RaiseExceptionIfNecessary
                ' CType to String returns Nothing when element 0 is Nothing. A value of another
                ' type goes through Visual Basic string conversion, which can succeed for numbers
                ' or throw InvalidCastException for other objects.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Same pattern as the class above, but for an operation whose answer is an array of Reportes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerReportesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw result array; element 0 is expected to hold a Reportes array.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Forwards error, cancellation and state to the base class and keeps the result array for
        ''' Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The returned array may be Nothing if the service sent no value; callers should check
        ''' before looping over it.
        ''' </summary>
        Public ReadOnly Property Result() As Reportes()
            Get
                ' Must come before the cast so that an error or cancellation surfaces as the
                ' base-class exception rather than a cast or index failure.
                Me.RaiseExceptionIfNecessary
                ' An array cast does not convert elements. If element 0 holds an array of any
                ' other element type, InvalidCastException is thrown.
                Return CType(Me.results(0),Reportes())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for the second report-list call. Result has the same Reportes array
    ''' shape as the class above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerReportes2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Stores the array for Result after the base class takes the error, cancellation and state
        ''' values.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Reportes()
            Get
                ' Throws for failed or cancelled calls before element 0 is touched.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Reportes())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for the per-user report query. Result again yields a Reportes array
    ''' taken from element 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerReportesXUsuarioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Same constructor contract as the other classes: the base receives the status values,
        ''' this class keeps the results.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Reportes()
            Get
                ' Error and cancellation checks happen here, on each read of Result, not at
                ' construction time.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Reportes())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is an array of Modulos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerModulosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The results array is kept as-is for the Result getter.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Modulos()
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in element 0 comes back as a Nothing array, not an empty one.
                Return CType(Me.results(0),Modulos())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is an array of Rol.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerRolesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend constructor; userState lets the caller match this completion to the request that
        ''' started it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Rol()
            Get
                ' A cancelled call throws InvalidOperationException here even if results were
                ' supplied.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Rol())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for the user-list call; Result is an array of Usuario.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerUsuariosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Keeps the raw results; casting is deferred until Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Usuario()
            Get
                ' Throws before reading element 0 when the call failed or was cancelled.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Usuario())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for the user search. Result has the same Usuario array type as the
    ''' user-list call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class BuscarUsuarioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Same constructor shape as every other completion-args class in this namespace.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Usuario()
            Get
                Me.RaiseExceptionIfNecessary
                ' A search with no matches may yield either Nothing or an empty array, depending
                ' on what the service sent.
                Return CType(Me.results(0),Usuario())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for the role search; Result is a Rol array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class BuscarRolesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The base class receives the status values and this class keeps the result array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Rol()
            Get
                ' The error check is repeated on every access, so reading Result twice on a failed
                ' call throws twice.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Rol())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is an array of Permiso.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerPermisosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Stores the result array by reference for later reads.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Permiso()
            Get
                Me.RaiseExceptionIfNecessary
                ' The array cast throws InvalidCastException if element 0 is a different array
                ' type.
                Return CType(Me.results(0),Permiso())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for the users-by-role query; Result is a Usuario array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerUsuariosXRolCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend constructor; the base keeps exception, cancellation and state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Usuario()
            Get
                ' Throws instead of returning when Error is set or Cancelled is True.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Usuario())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for role creation, whose result is a single Integer rather than an
    ''' array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CrearRolCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Keeps the result array; element 0 should hold the Integer answer.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Because Integer is a value type, this property can never return Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CType(Nothing, Integer) yields 0. A call that returned no value therefore reads
                ' as 0 instead of failing, so 0 cannot be told apart from a missing answer.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for user creation, with an Integer Result read the same way as for role
    ''' creation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CrearUsuarioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Same constructor contract: the status goes to the base class and the values are kept
        ''' here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' As with role creation, a Nothing element becomes 0. A boxed Integer such as 15
                ' comes back as 15.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is the full Modulos array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerTodosModulosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The results array is stored for the Result getter.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Modulos()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a Modulos array after the status check.
                Return CType(Me.results(0),Modulos())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for the filtered module query; Result is a Modulos array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerTodosModulosLikeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Same constructor as the other classes; nothing is validated at construction time.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Modulos()
            Get
                ' Error and cancellation are checked here, before the cast.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Modulos())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is a single Dato object, not an array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class DatosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Keeps the raw array; element 0 should hold one Dato.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Dato
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference-type cast: Nothing stays Nothing, and another object type throws
                ' InvalidCastException.
                Return CType(Me.results(0),Dato)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments for the login lookup; Result is one Usuario or Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerLoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The base class receives the status values; the single-user answer stays in the results
        ''' array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Usuario
            Get
                Me.RaiseExceptionIfNecessary
                ' Callers must handle Nothing, which the cast passes through unchanged when no
                ' user object was returned.
                Return CType(Me.results(0),Usuario)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is an array of Parametros.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerParametrosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Stores results for deferred casting in Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Parametros()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a Parametros array once the status check passes.
                Return CType(Me.results(0),Parametros())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is an array of Conexiones.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerConexionesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Same constructor contract as the rest of the namespace.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Conexiones()
            Get
                Me.RaiseExceptionIfNecessary
                ' An array cast with no element conversion; a mismatched array type throws.
                Return CType(Me.results(0),Conexiones())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is a single Actualizaciones object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ActualizacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Keeps the raw results; the base class tracks the error and cancellation state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Actualizaciones
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing passes through as Nothing, and any other type throws
                ' InvalidCastException.
                Return CType(Me.results(0),Actualizaciones)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is a single PermisosEspeciales object rather than an
    ''' array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerPermisosEspecialesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend constructor; status goes to the base class and the results are stored here.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As PermisosEspeciales
            Get
                Me.RaiseExceptionIfNecessary
                ' A reference cast of element 0 after the error and cancellation check.
                Return CType(Me.results(0),PermisosEspeciales)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is an array of TipoPermisoEspecial.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerTiposPermisosEspecialesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Stores the result array for later reads.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As TipoPermisoEspecial()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns element 0 as a TipoPermisoEspecial array after the status check.
                Return CType(Me.results(0),TipoPermisoEspecial())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Completion arguments whose Result is a Boolean check result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ValidaModuloCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Keeps the results; element 0 should be a Boolean.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' CType(Nothing, Boolean) gives False, so a missing value reads as a negative
                ' answer rather than an error.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handlers typed with plain AsyncCompletedEventArgs belong to operations with no return value.
    ''' Subscribers must inspect Error and Cancelled themselves, because no Result property exists
    ''' to throw.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ActualizaPermisosReportesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' No-value completion handler, like the one above. Only Error, Cancelled and UserState are
    ''' available.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Actualiza_PermisosCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' The handler receives ActualizacionCompletedEventArgs, whose Result throws on failure before
    ''' returning the Actualizaciones object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ActualizacionCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizacionCompletedEventArgs)

    ''' <summary>
    ''' The handler is typed with AutentificarDominioLoginCompletedEventArgs, so its argument shape
    ''' comes from that class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub AutentificarDominioLoginCompletedEventHandler(ByVal sender As Object, ByVal e As AutentificarDominioLoginCompletedEventArgs)

    ''' <summary>
    ''' No-value completion handler: check e.Error, since nothing else reports a failure.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub BorrarPermisosReportesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' The handler receives BuscarRolesCompletedEventArgs, whose Result yields a Rol array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub BuscarRolesCompletedEventHandler(ByVal sender As Object, ByVal e As BuscarRolesCompletedEventArgs)

    ''' <summary>
    ''' The handler receives BuscarUsuarioCompletedEventArgs, whose Result yields a Usuario array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub BuscarUsuarioCompletedEventHandler(ByVal sender As Object, ByVal e As BuscarUsuarioCompletedEventArgs)

    ''' <summary>
    ''' No-value completion handler typed with the base AsyncCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub CrearConexionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' No-value completion handler; success is shown only by Error being Nothing and Cancelled
    ''' being False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub CrearModuloCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' No-value completion handler typed with the base AsyncCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub CrearReporteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' The handler receives CrearRolCompletedEventArgs, whose Result is an Integer that reads as 0
    ''' when no value came back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub CrearRolCompletedEventHandler(ByVal sender As Object, ByVal e As CrearRolCompletedEventArgs)

End Namespace
