' Runs a list of updates one after another in the background and shows their progress on the
' panel's labels. Iniciar resets the counters and starts the first BackgroundWorker. Each run
' handles the update at ActualizacionActual, and its completion moves that index on and starts the
' other worker until the list ends. For each update that ws does not report as already processed,
' a clsDescarga is built from a Parametros copy. Its events update the labels, record the update's
' stage on ws, and are passed to the host through Completa and MarcoError.
Imports RG.Functions

Public Class usrArchivo

    ''' <summary>
    ''' Carries one update's fields into a clsDescarga. Rutas takes the shared ListaRutas and
    ''' Maquina takes the computer name, not values from the update itself.
    ''' </summary>
    Structure Parametros
        Property Nombre As String
        Property RutaLocal As String
        Property MD5 As String
        Property Rutas As List(Of Archivos)
        Property Tipo As String
        Property Maquina As String
        Property Descargado As Boolean
        Property Instalado As Boolean
        Property ConError As Boolean
        Property Critica As Boolean
    End Structure

    ''' <summary>An update of the list installed, for the window that holds this panel.</summary>
    Public Event Completa(ByVal sender As Object)
    ''' <summary>An update of the list that failed, with the reason.</summary>
    Public Event MarcoError(ByVal sender As Object, ByVal err As String)

    ''' <summary>
    ''' Counts updates that ended through the completion or error event of clsDescarga. The end of
    ''' the list is decided by ActualizacionActual instead.
    ''' </summary>
    Private ActualizacionesProcesadas As Integer
    ''' <summary>
    ''' Counts updates that reached the Procesando stage and is the numerator shown in Label3.
    ''' </summary>
    Private ActualizacionesProcesando As Integer
    Private CantidadActualizaciones As Integer
    Property ListaActualizaciones As ServicioWeb.Actualizacion()
    ''' <summary>
    ''' Index into ListaActualizaciones of the update the next worker run handles; only
    ''' RunWorkerCompleted advances it.
    ''' </summary>
    Private ActualizacionActual As Integer
    Private Trabajando As Boolean
    ''' <summary>
    ''' Set only when an exception leaves a worker run, and it picks the final text of Label1.
    ''' </summary>
    Private HuboErrores As Boolean

    ''' <summary>
    ''' ListaActualizaciones must be set before this call. With an empty list no worker starts and
    ''' the finished message shows at once.
    ''' </summary>
    Public Sub Iniciar()
        Me.ProgressBar1.Visible = True
        Me.Label2.Text = ""
        Me.Label1.Text = ""
        Descargando = True
        ActualizacionActual = 0
        HuboErrores = False
        ActualizacionesProcesadas = 0
        ActualizacionesProcesando = 0
        CantidadActualizaciones = ListaActualizaciones.Length
        Me.Label3.Text = "Procesando 0/" & CantidadActualizaciones
        If ActualizacionesProcesadas < CantidadActualizaciones Then
            BackgroundWorker1.RunWorkerAsync()
        Else
            Descargando = False
            Me.ProgressBar1.Visible = False
            Me.Label3.Text = ""
            Me.Label2.Text = ""
            Me.Label1.Text = "Actualizaciones Listas"
        End If
    End Sub

    ''' <summary>
    ''' Both workers share this handler. If Trabajando is still set, the run does nothing, yet its
    ''' completion still advances the index.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork, BackgroundWorker2.DoWork
        If Not Trabajando Then
            Trabajando = True
            ConsultarActualizaciones()
        End If
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged, BackgroundWorker2.ProgressChanged
    End Sub

    ''' <summary>
    ''' Exceptions thrown during the run arrive here as e.Error. With three updates, worker 1
    ''' handles index 0, worker 2 index 1 and worker 1 index 2. Then the index is 3, not below 3, so
    ''' the panel shows the final message.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted, BackgroundWorker2.RunWorkerCompleted
        Trabajando = False
        If e.Error IsNot Nothing Then
            HuboErrores = True
            FLogs.Escribe("Error #600:" & e.Error.Message, FLogs.TipoLogEnum.Errores)
        End If
        ActualizacionActual += 1
        If ActualizacionActual < CantidadActualizaciones Then
            ' Starts the worker that did not just finish, so the two alternate.
            If sender Is BackgroundWorker2 Then
                BackgroundWorker1.RunWorkerAsync()
            Else
                BackgroundWorker2.RunWorkerAsync()
            End If
        Else
            Descargando = False
            Me.ProgressBar1.Visible = False
            Me.Label3.Text = ""
            Me.Label2.Text = ""
            If HuboErrores Then
                Me.Label1.Text = "Actualizaciones con errores"
            Else
                Me.Label1.Text = "Actualizaciones Listas"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Updates that ws.ValidaProcesado reports as processed for this machine and type are skipped,
    ''' and the index still advances.
    ''' </summary>
    Private Sub ConsultarActualizaciones()
        If ListaActualizaciones.Length > 0 Then
            With ListaActualizaciones(ActualizacionActual)
                If Not ws.ValidaProcesado(.MD5, My.Computer.Name, .Tipo) Then
                    Dim P As Parametros = Nothing
                    P.Nombre = .Nombre
                    P.RutaLocal = .RutaLocal
                    P.MD5 = .MD5
                    P.Rutas = ListaRutas
                    P.Maquina = My.Computer.Name
                    P.Tipo = .Tipo
                    P.Descargado = .Descargado
                    P.Instalado = .Instalado
                    P.ConError = .Errores
                    P.Critica = .Critico
                    ProcesaActualizacion(P)
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Handlers are attached before Iniciar runs so every event it raises reaches this panel.
    ''' </summary>
    Private Sub ProcesaActualizacion(ByVal P As Parametros)
        With New clsDescarga
            AddHandler .MarcoError, AddressOf ErrArchivo
            AddHandler .Completa, AddressOf ActCompleta
            AddHandler .EstadoProceso, AddressOf EstadoProceso
            AddHandler .Procesando, AddressOf ActProcesando
            AddHandler .Descargando, AddressOf ActDescargando
            AddHandler .Instalando, AddressOf ActInstalando
            .Nombre = P.Nombre
            .RutaLocal = P.RutaLocal
            .MD5 = P.MD5
            .RutasDescargas = P.Rutas
            .Tipo = P.Tipo
            .Maquina = P.Maquina
            .YaDescargado = P.Descargado
            .YaInstalado = P.Instalado
            .ConError = P.ConError
            .Critica = P.Critica
            .Iniciar()
        End With
    End Sub

    Delegate Sub SetTextCallback(ByVal o As Object, ByVal text As String)

    ''' <summary>
    ''' Events can arrive on a worker thread. When needed, the call goes back through Me.Invoke to
    ''' this method on the UI thread, which then sets Text.
    ''' </summary>
    Private Sub SetText(ByVal o As Object, ByVal [text] As String)
        ' Revisamos si tenemos que invocar el metodo
        ' Si estamos procesando en un thread diferente
        If (o.InvokeRequired) Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {o, [text]})
        Else
            o.Text = [text]
        End If
    End Sub

    ''' <summary>
    ''' The sender's md5, maquina and tipo are read late-bound. The failure is recorded on ws and
    ''' the processing mark removed. This does not set HuboErrores.
    ''' </summary>
    Private Sub ErrArchivo(sender As Object, err As String)
        ActualizacionesProcesadas += 1
        ws.MarcarError(sender.md5, sender.maquina, sender.tipo, err)
        ws.QuitarProcesando(sender.md5, sender.maquina, sender.tipo)
        FLogs.Escribe("Error #600:" & err, FLogs.TipoLogEnum.Errores)
        RaiseEvent MarcoError(sender, err)
    End Sub

    Private Sub ActCompleta(Sender As Object)
        ActualizacionesProcesadas += 1
        FLogs.Escribe("Actualizacion Correcta: " & Sender.nombre, FLogs.TipoLogEnum.Info)
        RaiseEvent Completa(Sender)
    End Sub

    ''' <summary>
    ''' With three updates, the second one to start shows "Procesando 2/3".
    ''' </summary>
    Private Sub ActProcesando(Sender As Object)
        SetText(Label1, Sender.nombre)
        SetText(Label2, "Iniciando")
        ActualizacionesProcesando += 1
        SetText(Label3, "Procesando " & ActualizacionesProcesando & "/" & CantidadActualizaciones)
        ws.MarcarProcesando(Sender.md5, Sender.maquina, Sender.tipo)
    End Sub

    ''' <summary>
    ''' Each stage is recorded on ws under the same md5, machine and type key that the other
    ''' handlers use.
    ''' </summary>
    Private Sub ActDescargando(Sender As Object)
        SetText(Label2, "Descargando")
        ws.MarcarDescargado(Sender.md5, Sender.maquina, Sender.tipo)
    End Sub

    Private Sub ActInstalando(Sender As Object)
        SetText(Label2, "Instalando")
        ws.MarcarInstalado(Sender.md5, Sender.maquina, Sender.tipo)
    End Sub

    Private Sub EstadoProceso(ByVal sender As System.Object, ByVal id As Integer, ByVal Descripcion As String)

    End Sub

End Class
