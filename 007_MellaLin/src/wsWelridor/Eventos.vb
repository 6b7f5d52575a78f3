' Los argumentos y manejadores de las llamadas asíncronas de Service1 (la referencia web los nombra y no los trae).
Namespace wsWelridor

    ''' <summary>
    ''' Completion data for the asynchronous póliza query. The service client builds it from the raw
    ''' return array, any error, the cancel flag and the caller's state token, then passes it to
    ''' handlers of qryEXCC2130_Sel_PolizaCompletedEventHandler.
    ''' </summary>
    Public Class qryEXCC2130_Sel_PolizaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        ''' <summary>
        ''' Raw return values of the web call, held as received. Only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        ''' <summary>
        ''' Friend, so only code in this assembly can create it. Exception, cancelled and userState
        ''' go to AsyncCompletedEventArgs, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Reads element 0 of results as an array of póliza rows. If results is Nothing or empty
        ''' the index throws. If element 0 is another type, CType throws InvalidCastException. If
        ''' element 0 is Nothing, the result is Nothing rather than an empty array.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2130_Sel_Poliza()
            Get
                ' Must run before the read. If the call failed, the base class throws
                ' TargetInvocationException wrapping Error. If the call was cancelled, it throws
                ' InvalidOperationException. Handlers should therefore test Error and Cancelled
                ' before touching Result.
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2130_Sel_Poliza())
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Signature every completion handler of the póliza query must match. Sender is the object that
    ''' raised the event.
    ''' </summary>
    Public Delegate Sub qryEXCC2130_Sel_PolizaCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2130_Sel_PolizaCompletedEventArgs)

    ''' <summary>
    ''' Same pattern for the station's invoice-series query. Its Result is an array of
    ''' clsqryEXCC2020_LetraFolio.
    ''' </summary>
    Public Class qryEXCC2020_LetraFolioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Throws instead of returning when the call failed or was cancelled, then casts element 0
        ''' to the series array.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_LetraFolio()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_LetraFolio())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_LetraFolioCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_LetraFolioCompletedEventArgs)

    ''' <summary>
    ''' Completion of the validation query. Its element type, clsqryEXCC2020_ValidacionRegistro, is
    ''' also the result of the save, delete, update and layout operations further down. Handlers for
    ''' all of these read intRegistros and strMensaje the same way.
    ''' </summary>
    Public Class qryEXCC2020_ValidacionRegistroCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Checks Error and Cancelled through RaiseExceptionIfNecessary first, then returns element
        ''' 0 as the validation rows.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_ValidacionRegistro()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_ValidacionRegistro())
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Handler signature for the validation query's completion.
    ''' </summary>
    Public Delegate Sub qryEXCC2020_ValidacionRegistroCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_ValidacionRegistroCompletedEventArgs)

    ''' <summary>
    ''' Completion of the invoice-header query. Each element of Result is one
    ''' clsqryEXCC2020_FacturasEnc.
    ''' </summary>
    Public Class qryEXCC2020_FacturasEncCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Same guard-then-cast sequence. A mismatched element type surfaces here as
        ''' InvalidCastException, not at the point of the call.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_FacturasEnc()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_FacturasEnc())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_FacturasEncCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_FacturasEncCompletedEventArgs)

    ''' <summary>
    ''' Completion of the credit-note series and folio query. Result holds
    ''' clsqryEXCC2020_LetraFolio_NotaCredito rows, a separate type from the invoice series above.
    ''' </summary>
    Public Class qryEXCC2020_LetraFolio_NotaCreditoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Guarded read of element 0 as credit-note series rows.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_LetraFolio_NotaCredito()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_LetraFolio_NotaCredito())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_LetraFolio_NotaCreditoCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_LetraFolio_NotaCreditoCompletedEventArgs)

    ''' <summary>
    ''' Completion of qryEXCC2020_Consultacliente. The by-name variant below returns the same
    ''' element type.
    ''' </summary>
    Public Class qryEXCC2020_ConsultaclienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Throws on failure or cancellation, then casts element 0 to customer rows.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_Consultacliente()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_Consultacliente())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_ConsultaclienteCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_ConsultaclienteCompletedEventArgs)

    ''' <summary>
    ''' By-name variant of the customer lookup. Its Result has the same
    ''' clsqryEXCC2020_Consultacliente element type, so one routine can fill a list from either
    ''' event.
    ''' </summary>
    Public Class qryEXCC2020_ConsultaclienteXNombreCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Identical cast to the Consultacliente Result. Changing the customer class affects both
        ''' events.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_Consultacliente()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_Consultacliente())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_ConsultaclienteXNombreCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_ConsultaclienteXNombreCompletedEventArgs)

    ''' <summary>
    ''' Completion of the ConsultaFilial query, whose rows are clsqryEXCC2020_ConsultaFilial.
    ''' </summary>
    Public Class qryEXCC2020_ConsultaFilialCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Guarded read of element 0 as the filial rows.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_ConsultaFilial()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_ConsultaFilial())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_ConsultaFilialCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_ConsultaFilialCompletedEventArgs)

    ''' <summary>
    ''' Completion of the note-type query.
    ''' </summary>
    Public Class qryEXCC2020_ConsultaTipoNotaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Throws on failure or cancellation, otherwise returns element 0 as
        ''' clsqryEXCC2020_ConsultaTipoNota rows.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_ConsultaTipoNota()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_ConsultaTipoNota())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_ConsultaTipoNotaCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_ConsultaTipoNotaCompletedEventArgs)

    ''' <summary>
    ''' Completion of ConsultaNotas. Its element type is named clsqryEXCC2020_NotasCredito, not
    ''' after the operation, so look it up by that class name.
    ''' </summary>
    Public Class qryEXCC2020_ConsultaNotasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Guarded cast of element 0 to the credit-note rows.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_NotasCredito()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_NotasCredito())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_ConsultaNotasCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_ConsultaNotasCompletedEventArgs)

    ''' <summary>
    ''' Completion of GuardaEncabezado. It returns ValidacionRegistro rows, not the saved header, so
    ''' callers learn the outcome from intRegistros and strMensaje.
    ''' </summary>
    Public Class qryEXCC2020_GuardaEncabezadoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Same guarded read as the validation query.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_ValidacionRegistro()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_ValidacionRegistro())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_GuardaEncabezadoCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_GuardaEncabezadoCompletedEventArgs)

    ''' <summary>
    ''' Completion of EliminaDetalle, again reporting through ValidacionRegistro rows.
    ''' </summary>
    Public Class qryEXCC2020_EliminaDetalleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Throws on failure or cancellation before casting element 0.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_ValidacionRegistro()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_ValidacionRegistro())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_EliminaDetalleCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_EliminaDetalleCompletedEventArgs)

    ''' <summary>
    ''' Completion of GuardaDetalle. Its Result has the same shape as the header save.
    ''' </summary>
    Public Class qryEXCC2020_GuardaDetalleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Guarded read of the save outcome.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_ValidacionRegistro()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_ValidacionRegistro())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_GuardaDetalleCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_GuardaDetalleCompletedEventArgs)

    ''' <summary>
    ''' Completion of GuardaMovimientosDetalle. It uses the same ValidacionRegistro result as the
    ''' other writes.
    ''' </summary>
    Public Class qryEXCC2020_GuardaMovimientosDetalleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Throws when the call failed or was cancelled. Otherwise returns element 0.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_ValidacionRegistro()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_ValidacionRegistro())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_GuardaMovimientosDetalleCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_GuardaMovimientosDetalleCompletedEventArgs)

    ''' <summary>
    ''' Completion of UpdateMovimientosDetalle. It differs from the previous class only in its name.
    ''' </summary>
    Public Class qryEXCC2020_UpdateMovimientosDetalleCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Guarded cast to the validation rows.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_ValidacionRegistro()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_ValidacionRegistro())
            End Get
        End Property
    End Class
    Public Delegate Sub qryEXCC2020_UpdateMovimientosDetalleCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_UpdateMovimientosDetalleCompletedEventArgs)

    ''' <summary>
    ''' Completion of Layout_NotasCred. It also reports through ValidacionRegistro rows.
    ''' </summary>
    Public Class qryEXCC2020_Layout_NotasCredCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        ''' <summary>
        ''' Same guard-then-cast read of element 0.
        ''' </summary>
        Public ReadOnly Property Result() As clsqryEXCC2020_ValidacionRegistro()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), clsqryEXCC2020_ValidacionRegistro())
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Handler signature for the layout operation's completion.
    ''' </summary>
    Public Delegate Sub qryEXCC2020_Layout_NotasCredCompletedEventHandler(ByVal sender As Object, ByVal e As qryEXCC2020_Layout_NotasCredCompletedEventArgs)

End Namespace
