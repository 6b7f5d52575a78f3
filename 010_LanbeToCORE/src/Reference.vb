' Holds the types that carry the outcome of asynchronous calls. Each CompletedEventArgs class
' keeps the raw object array it was built with, passes the error, cancel flag and user state to
' AsyncCompletedEventArgs, and exposes element 0 of the array as a typed Result. The delegates
' pair each completion event with either one of these classes or, for operations with no value,
' the plain base class. Result checks Error and Cancelled before it reads the array, so a handler
' should test those two properties first or be ready for the getter to throw. The module enum and
' the wsLanbeTo enum share member names and numbers, so values can move between them through
' integer casts.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Members of a Public Module can be used without the module name, so code in LanbeTo.CORE can
''' write TiposDato directly. Inside LanbeTo.CORE.wsLanbeTo the same name resolves first to that
''' namespace's own enum.
''' </summary>
Public Module ModGral
    ''' <summary>
    ''' This enum and wsLanbeTo.TiposDato are different types with the same member names. Moving a
    ''' value between them needs an explicit conversion through Integer, which maps each member
    ''' to its namesake only while the numbers match.
    ''' </summary>
    Public Enum TiposDato
        ''' <summary>
        ''' Values must stay equal to the matching members of wsLanbeTo.TiposDato. That enum goes
        ''' to XML by member name, so on this side the numbers matter only for casts.
        ''' </summary>
        Texto = 0
        ''' <summary>
        ''' Fecha is 1 in both enums, so CType(CInt(ModGral.TiposDato.Fecha), wsLanbeTo.TiposDato)
        ''' yields wsLanbeTo.TiposDato.Fecha. Renumbering it here alone would make the same cast
        ''' land on whatever member holds the new number, or on no named member.
        ''' </summary>
        Fecha = 1
        ''' <summary>
        ''' Numerico is 2 on both sides, so a 2 cast from the service enum becomes this Numerico. A
        ''' member added here with a number the other enum lacks would cast to an unnamed value
        ''' there.
        ''' </summary>
        Numerico = 2
        ''' <summary>
        ''' Boleano = 3 ends the shared range 0 to 3. A wsLanbeTo value cast through Integer lands
        ''' on a named member here only while it falls in that range.
        ''' </summary>
        Boleano = 3
    End Enum
End Module

Namespace wsLanbeTo
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerModulosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw values of the finished call. Only element 0 is ever read, by Result, and the array
        ''' is kept as handed in rather than copied.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build these arguments. It receives the results
        ''' array together with the outcome flags that decide whether Result may be read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps exception, cancelled and userState and exposes them as Error,
            ' Cancelled and UserState, which RaiseExceptionIfNecessary consults.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Modulos()
            Get
                ' Throws before the array is touched: a TargetInvocationException whose
                ' InnerException is the stored exception when Error is set, otherwise an
                ' InvalidOperationException when Cancelled is True.
                Me.RaiseExceptionIfNecessary
                ' Casting the Object to Modulos() returns the stored array itself. Nothing stays
                ' Nothing, and any change a handler makes to the elements is seen by every later
                ' read of Result on this instance.
                Return CType(Me.results(0),Modulos())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerRolesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Arguments are taken as given, with no check that results holds at least one element. A
        ''' zero-length array only fails later, when Result reads index 0.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Rol()
            Get
                ' Error is tested before Cancelled, so a call that both failed and was cancelled
                ' surfaces the failure, wrapped in TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                ' Reads index 0 without a bounds check. An empty array raises
                ' IndexOutOfRangeException here, and a Nothing array raises NullReferenceException
                ' here, rather than in the constructor.
                Return CType(Me.results(0),Rol())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerUsuariosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' UserState later returns this object unchanged, so a handler can compare it with the
            ' token it supplied when several calls share one completion event.
            MyBase.New(exception, cancelled, userState)
            ' Only the reference is stored, so if the creator changes elements of the array
            ' afterwards, Result reflects those changes.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Usuario()
            Get
                ' This getter is the only place the stored exception turns into a throw. Reading
                ' Error, Cancelled or UserState never throws.
                Me.RaiseExceptionIfNecessary
                ' Fails with InvalidCastException when element 0 holds an object that is not a
                ' Usuario array.
                Return CType(Me.results(0),Usuario())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class BuscarUsuarioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Shares its element type, Usuario(), with two other argument classes, yet it is a
        ''' distinct type. A handler whose parameter is typed as one of them does not match the
        ''' others' delegates, while one typed as AsyncCompletedEventArgs matches all of them.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The exception argument is Nothing for a call that succeeded. In that case, with
        ''' cancelled False, Result returns the array value directly.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Usuario()
            Get
                ' Because the class carries DebuggerStepThrough, a debugger steps over this
                ' getter. An exception raised here appears at the line in the handler that read
                ' Result.
                Me.RaiseExceptionIfNecessary
                ' A zero-length Usuario() passes through the cast unchanged, just as Nothing does,
                ' so callers need to test both Nothing and Length.
                Return CType(Me.results(0),Usuario())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class BuscarRolesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Rol()
            Get
                ' When the call was cancelled and no error was stored, the
                ' InvalidOperationException thrown here means no result exists. Test Cancelled
                ' first to avoid it.
                Me.RaiseExceptionIfNecessary
                ' Same element type as ObtenerRolesCompletedEventArgs.Result, so code reading
                ' either can share one routine that takes a Rol().
                Return CType(Me.results(0),Rol())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerPermisosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' If one instance is passed to several handlers of a multicast delegate, they all read the
        ''' same array through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Permiso()
            Get
                ' Result can be read any number of times. Each read repeats the check and the
                ' cast, and nothing is cached beyond the array stored at construction.
                Me.RaiseExceptionIfNecessary
                ' Permiso() is returned as stored, so sorting or replacing elements in one handler
                ' changes what the next reader of Result gets.
                Return CType(Me.results(0),Permiso())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerUsuariosXRolCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor stores these three values behind get-only properties, so the
            ' recorded outcome cannot change after construction.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Usuario()
            Get
                ' A handler that catches the exception thrown here can reach the stored exception
                ' through InnerException, or through Error without any throw.
                Me.RaiseExceptionIfNecessary
                ' CType of an Object that is Nothing to Usuario() gives Nothing, so an unset
                ' element 0 reaches the caller as Nothing rather than as an empty array.
                Return CType(Me.results(0),Usuario())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CrearRolCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds a boxed Integer here rather than an array, unlike the list-returning
        ''' argument classes above.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' The check runs even though the value is a plain number, so a failed or cancelled
                ' call never yields a number through Result.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Integer follows runtime conversion rules: Nothing becomes
                ' 0, a boxed 7 becomes 7, and a String such as "12" is parsed to 12. An unset
                ' element 0 therefore reads the same as a real 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class CrearUsuarioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Same guard as in CrearRolCompletedEventArgs: an error or cancellation throws
                ' before any Integer is produced.
                Me.RaiseExceptionIfNecessary
                ' The result is a value type, so each read returns its own copy of the number.
                ' Element 0 holding Nothing yields 0, and holding a Double such as 2.5 rounds to
                ' even, giving 2.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerTodosModulosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same shape as ObtenerModulosCompletedEventArgs but a separate type, so each event keeps
        ''' its own delegate signature.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Modulos()
            Get
                ' Reading Result inside a handler without checking Error first turns a stored
                ' failure into an exception thrown in that handler.
                Me.RaiseExceptionIfNecessary
                ' Returns Modulos(), the same element type as the other module lists, so callers
                ' can process the results of these events with one routine.
                Return CType(Me.results(0),Modulos())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerTodosModulosLikeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Modulos()
            Get
                Me.RaiseExceptionIfNecessary
                ' If element 0 holds a Modulos(), the cast is a reference conversion with no
                ' copying. The array length is whatever the reply contained, including zero.
                Return CType(Me.results(0),Modulos())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class DatosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Unlike the list classes, element 0 here is a single Dato.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Dato
            Get
                Me.RaiseExceptionIfNecessary
                ' If element 0 holds an object of another type, InvalidCastException is thrown
                ' after the error check has already passed.
                Return CType(Me.results(0),Dato)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerLoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Usuario
            Get
                ' A call that ended with an exception never returns a Usuario here, because the
                ' stored exception is raised before element 0 is read.
                Me.RaiseExceptionIfNecessary
                ' Returns one Usuario rather than an array of them, unlike the three user-list
                ' classes above.
                Return CType(Me.results(0),Usuario)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerParametrosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' No validation happens at construction. An array whose element 0 is of the wrong type is
        ''' accepted here and only rejected when Result is read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Parametros()
            Get
                Me.RaiseExceptionIfNecessary
                ' To know whether any Parametros came back, a handler must check the returned
                ' reference for Nothing and its Length for 0.
                Return CType(Me.results(0),Parametros())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerConexionesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Arguments arrive in the order results, exception, cancelled, userState, while the base
        ''' constructor takes only the last three. The array is kept in its own field because the
        ''' base class has no slot for it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Conexiones()
            Get
                Me.RaiseExceptionIfNecessary
                ' Conexiones() comes back as the same array object on every read, so Result costs
                ' little to call repeatedly, but handlers share the array.
                Return CType(Me.results(0),Conexiones())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ActualizacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 is a single Actualizaciones object, not an array, despite the plural type
        ''' name.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Actualizaciones
            Get
                ' Cancelled without an error makes this throw InvalidOperationException. Only a
                ' set Error makes it throw TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Actualizaciones)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerPermisosEspecialesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As PermisosEspeciales
            Get
                ' Result is usable only after the outcome has been checked. Catching
                ' TargetInvocationException around the read is the alternative to testing Error
                ' first.
                Me.RaiseExceptionIfNecessary
                ' A single PermisosEspeciales is returned. Changing this Result type requires a
                ' matching object in element 0, or the cast throws at run time rather than failing
                ' at compile time.
                Return CType(Me.results(0),PermisosEspeciales)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ObtenerTiposPermisosEspecialesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoPermisoEspecial()
            Get
                Me.RaiseExceptionIfNecessary
                ' Yields TipoPermisoEspecial(), an array, while the neighbouring
                ' PermisosEspeciales result is a single object. Code handling both events cannot
                ' treat their Results alike.
                Return CType(Me.results(0),TipoPermisoEspecial())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ValidaModuloCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Element 0 holds a boxed Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' With exception Nothing and cancelled False, Result simply converts element 0. Any other
        ''' combination makes it throw.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' A failed or cancelled call throws here instead of answering False, so a False
                ' from Result always comes from element 0.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Boolean maps Nothing to False and a boxed True to True. A
                ' numeric value converts as nonzero to True, so 0 gives False and 5 gives True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ActualizaPermisosReportesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub Actualiza_PermisosCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ActualizacionCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizacionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AutentificarDominioLoginCompletedEventHandler(ByVal sender As Object, ByVal e As AutentificarDominioLoginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BorrarPermisosReportesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BuscarRolesCompletedEventHandler(ByVal sender As Object, ByVal e As BuscarRolesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BuscarUsuarioCompletedEventHandler(ByVal sender As Object, ByVal e As BuscarUsuarioCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CrearConexionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CrearModuloCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CrearReporteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CrearRolCompletedEventHandler(ByVal sender As Object, ByVal e As CrearRolCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CrearUsuarioCompletedEventHandler(ByVal sender As Object, ByVal e As CrearUsuarioCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub DatosCompletedEventHandler(ByVal sender As Object, ByVal e As DatosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EditarConexionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EditarModuloCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EditarReporteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EjecutarReporte2CompletedEventHandler(ByVal sender As Object, ByVal e As EjecutarReporte2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EjecutarReporteCompletedEventHandler(ByVal sender As Object, ByVal e As EjecutarReporteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EliminaRolCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EstaActivoCompletedEventHandler(ByVal sender As Object, ByVal e As EstaActivoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GuardarPermisosEspecialesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GuardarTiposPermisosEspecialesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub MarcarDescargadoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub MarcarErrorCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub MarcarInstaladoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub MarcarProcesandoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub MarcarReinstalarCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ModificaRolCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub Modifica_UsuarioCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerActualizacionesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerActualizacionesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerActualizacionesHistCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerActualizacionesHistCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerActualizacionesV2CompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerActualizacionesV2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerActualizacionesV3CompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerActualizacionesV3CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerConexionesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerConexionesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerLoginCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerLoginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerModulosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerModulosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerParametrosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerParametrosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerPermisosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPermisosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerPermisosEspecialesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPermisosEspecialesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerReportes2CompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerReportes2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerReportesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerReportesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerReportesXUsuarioCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerReportesXUsuarioCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerRolesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerRolesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerRutasActualizacionesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerRutasActualizacionesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerTiposPermisosEspecialesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerTiposPermisosEspecialesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerTodosModulosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerTodosModulosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerTodosModulosLikeCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerTodosModulosLikeCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerUsuariosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerUsuariosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerUsuariosXRolCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerUsuariosXRolCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub QuitarProcesandoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum TiposDato
        
        '''<remarks/>
        Texto = 0
        
        '''<remarks/>
        Fecha = 1
        
        '''<remarks/>
        Numerico = 2
        
        '''<remarks/>
        Boleano = 3
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ValidaModuloCompletedEventHandler(ByVal sender As Object, ByVal e As ValidaModuloCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ValidaProcesadoCompletedEventHandler(ByVal sender As Object, ByVal e As ValidaProcesadoCompletedEventArgs)
    
End Namespace
