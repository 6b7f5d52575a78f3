' Runs start, restart and stop commands and log viewing for one monitored service on two servers,
' executing each web-service call on BackgroundWorker1 while the modal wait form frm blocks input.
' Button handlers set Server and Tipo and start the worker through Comando or UsrService_Logs.
' DoWork dispatches on Tipo and reports progress codes that ProgressChanged turns into wait-form
' text; after a state-changing command it queries the new state. RunWorkerCompleted closes or
' cancels the wait form, and callers use results only when it returns OK. Servicio must be set
' before any button is used.
Imports RG.Functions
Imports System.IO

Public Class frmComandos
    ' Eventos
    Public Event CambioEstado(ByVal Estado As wsMonitorInternet.Estados, ByVal Server As wsMonitorInternet.Servers)

    ' Objetos
    Dim frm As New frmWait
    ''' <summary>
    ''' Shared client for all calls; it gets its credentials in the Load handler, so commands depend
    ''' on Load having run first.
    ''' </summary>
    Dim ws As New wsMonitorInternet.Service1

    ' Variablles
    Dim Server As wsMonitorInternet.Servers
    ''' <summary>
    ''' Operation code read by DoWork: 1 start, 2 restart, 3 stop, 5 list logs, 6 download one log
    ''' file.
    ''' </summary>
    Dim Tipo As Integer
    ''' <summary>
    ''' Written by the worker after a state query and read on the UI thread once the wait dialog
    ''' returns OK.
    ''' </summary>
    Dim Estado_Temp As wsMonitorInternet.Estados

    ' Propiedades
    Public Property Servicio() As wsMonitorInternet.clsServicio
    Public WriteOnly Property Texto() As String
        Set(value As String)
            Me.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Any state other than Iniciado enables only Start for server 1. The stored value is checked
    ''' when starting on server 2.
    ''' </summary>
    Public WriteOnly Property Estado1() As wsMonitorInternet.Estados
        Set(value As wsMonitorInternet.Estados)
            _Estado1 = value
            If value = wsMonitorInternet.Estados.Iniciado Then
                Me.btnIniciar1.Enabled = False
                Me.btnReiniciar1.Enabled = True
                Me.btnDetener1.Enabled = True
                Me.btnLogs1.Enabled = True
            Else
                Me.btnIniciar1.Enabled = True
                Me.btnReiniciar1.Enabled = False
                Me.btnDetener1.Enabled = False
                Me.btnLogs1.Enabled = False
            End If
        End Set
    End Property
    Dim _Estado1 As wsMonitorInternet.Estados
    ''' <summary>
    ''' Same button rule as Estado1 but for server 2; _Estado2 is checked when starting on server 1.
    ''' </summary>
    Public WriteOnly Property Estado2() As wsMonitorInternet.Estados
        Set(value As wsMonitorInternet.Estados)
            _Estado2 = value
            If value = wsMonitorInternet.Estados.Iniciado Then
                Me.btnIniciar2.Enabled = False
                Me.btnReiniciar2.Enabled = True
                Me.btnDetener2.Enabled = True
                Me.btnLogs2.Enabled = True
            Else
                Me.btnIniciar2.Enabled = True
                Me.btnReiniciar2.Enabled = False
                Me.btnDetener2.Enabled = False
                Me.btnLogs2.Enabled = False
            End If
        End Set
    End Property
    Dim _Estado2 As wsMonitorInternet.Estados

    ''' <summary>
    ''' Builds the authentication value from application settings and attaches it to ws, so every
    ''' later call sends these credentials.
    ''' </summary>
    Private Sub frmComandos_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim auth As New wsMonitorInternet.Authentication
        auth.User = My.Settings.UsuarioServicio
        auth.Password = My.Settings.PasswordServicio
        ws.AuthenticationValue = auth
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Log operations (5 and 6) clear this so no state query or CambioEstado event follows
        ' them.
        Dim Cambio As Boolean = True
        Select Case Me.Tipo
            Case 1      ' Iniciar
                BackgroundWorker1.ReportProgress(10)
                ws.IniciarServicioV2(Me.Servicio, Me.Server)
            Case 2      ' Reiniciar
                ' Restart is stop then start. For Server2 the wait text shows "Deteniendo en
                ' Server" then "Iniciando en Server" with Servicio.Server2, then "Finalizando
                ' ...", and Comando finally assigns Estado2 from Estado_Temp.
                BackgroundWorker1.ReportProgress(20)
                ws.DetenerServicioV2(Me.Servicio, Me.Server)
                BackgroundWorker1.ReportProgress(10)
                ws.IniciarServicioV2(Me.Servicio, Me.Server)
            Case 3      ' Detener
                BackgroundWorker1.ReportProgress(20)
                ws.DetenerServicioV2(Me.Servicio, Me.Server)
            Case 5      ' Obtener Archivos de Log
                Cambio = False
                listaLogs = ws.ArchivosLogV2(Me.Servicio, Me.Server)
            Case 6
                Cambio = False
                Archivo = ws.ObtenerArchivoV2(Rutafilen, Me.Servicio, Me.Server)
                ' The file is written to the RutaTemporal folder and read back as lines;
                ' UsrService_Logs creates that folder before queuing this job.
                ConstruyeArchivo(My.Settings.RutaTemporal, Rutafilen, Archivo)
                Dim FB As New FArchivos
                listaLineas = FB.Leer_Archivo(My.Settings.RutaTemporal & Rutafilen)
        End Select

        If Cambio Then
            BackgroundWorker1.ReportProgress(30)
            ' State is re-read from the service instead of inferred from the command, so the
            ' buttons reflect the actual result.
            Estado_Temp = ws.EstadoServicioV2(Me.Servicio, Me.Server)
            RaiseEvent CambioEstado(Me.Estado_Temp, Me.Server)
        End If
    End Sub
    Private Sub BackgroundWorker1_ProgressChanged(sender As System.Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' Codes 10, 20 and 30 are progress markers from DoWork, not percentages; other values
        ' change nothing.
        Select Case e.ProgressPercentage
            Case 10
                If Me.Server = wsMonitorInternet.Servers.Server1 Then
                    frm.Texto = "Iniciando en Server " & Me.Servicio.Server1
                Else
                    frm.Texto = "Iniciando en Server " & Me.Servicio.Server2
                End If
            Case 20
                If Me.Server = wsMonitorInternet.Servers.Server1 Then
                    frm.Texto = "Deteniendo en Server " & Me.Servicio.Server1
                Else
                    frm.Texto = "Deteniendo en Server " & Me.Servicio.Server2
                End If
            Case 30
                frm.Texto = "Finalizando ..."
        End Select
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Setting Cancel on the modal wait form closes it, so the caller's ShowDialog check fails
        ' and the stored state is left as it was.
        If e.Error IsNot Nothing Then
            frm.DialogResult = Windows.Forms.DialogResult.Cancel
            MessageBox.Show(e.Error.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            frm.Cerrar()
        End If
    End Sub

    Private Sub btnIniciar1_Click(sender As System.Object, e As System.EventArgs) Handles btnIniciar1.Click
        ' Iniciar
        If Me._Estado2 = wsMonitorInternet.Estados.Iniciado Then
            If MessageBox.Show("Ya esta iniciado este servicio en otro servidor desea iniciarlo de todos modos?", "Iniciar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Comando(Monitor_Servicios.wsMonitorInternet.Servers.Server1, 1)
            End If
        Else
            Comando(Monitor_Servicios.wsMonitorInternet.Servers.Server1, 1)
        End If
    End Sub
    Private Sub btnLogs1_Click(sender As System.Object, e As System.EventArgs) Handles btnLogs1.Click
        Me.Server = wsMonitorInternet.Servers.Server1
        UsrService_Logs()
    End Sub
    Private Sub btnLogs2_Click(sender As System.Object, e As System.EventArgs) Handles btnLogs2.Click
        Me.Server = wsMonitorInternet.Servers.Server2
        UsrService_Logs()
    End Sub
    Private Sub btnReiniciar1_Click(sender As System.Object, e As System.EventArgs) Handles btnReiniciar1.Click
        ' Reiniciar
        Comando(Monitor_Servicios.wsMonitorInternet.Servers.Server1, 2)
    End Sub
    Private Sub btnDetener1_Click(sender As System.Object, e As System.EventArgs) Handles btnDetener1.Click
        ' Detener
        Comando(Monitor_Servicios.wsMonitorInternet.Servers.Server1, 3)
    End Sub
    Private Sub btnIniciar2_Click(sender As System.Object, e As System.EventArgs) Handles btnIniciar2.Click
        ' Iniciar
        If Me._Estado1 = wsMonitorInternet.Estados.Iniciado Then
            If MessageBox.Show("Ya esta iniciado este servicio en otro servidor desea iniciarlo de todos modos?", "Iniciar", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Comando(Monitor_Servicios.wsMonitorInternet.Servers.Server2, 1)
            End If
        Else
            Comando(Monitor_Servicios.wsMonitorInternet.Servers.Server2, 1)
        End If
    End Sub
    Private Sub btnReiniciar2_Click(sender As System.Object, e As System.EventArgs) Handles btnReiniciar2.Click
        ' Reiniciar
        Comando(Monitor_Servicios.wsMonitorInternet.Servers.Server2, 2)
    End Sub
    Private Sub btnDetener2_Click(sender As System.Object, e As System.EventArgs) Handles btnDetener2.Click
        ' Detener
        Comando(Monitor_Servicios.wsMonitorInternet.Servers.Server2, 3)
    End Sub

    ''' <summary>
    ''' Runs two worker jobs in sequence: the log list (Tipo 5), then, if a file is chosen, its
    ''' download (Tipo 6). Each job's results are read only after its wait dialog returns OK.
    ''' </summary>
    Private Sub UsrService_Logs()
        Dim fr As New frmlogs
        frm.Texto = "Consultando..."
        Me.Tipo = 5
        Me.BackgroundWorker1.RunWorkerAsync()
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            fr.ListaLogs = listaLogs
            Dim resp As DialogResult = fr.ShowDialog
            Dim Nomarchivo As String = fr.Filename
            If resp = Windows.Forms.DialogResult.OK Then
                ' An empty name means no file was chosen, so nothing is downloaded.
                If Not Nomarchivo = "" Then
                    If Not Directory.Exists(My.Settings.RutaTemporal) Then
                        Directory.CreateDirectory(My.Settings.RutaTemporal)
                    End If
                    Rutafilen = Nomarchivo
                    Me.Tipo = 6
                    Me.BackgroundWorker1.RunWorkerAsync()
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim f As New frmLector
                        f.NombreArchivo = My.Settings.RutaTemporal & Nomarchivo
                        f.Archivo = listaLineas
                        f.StartPosition = FormStartPosition.CenterParent
                        f.Show(Me)
                        ' The viewer already holds the lines in listaLineas, so the temporary copy
                        ' is deleted right after it opens.
                        IO.File.Delete(My.Settings.RutaTemporal & Nomarchivo)
                    End If
                End If
            End If
            ' Cancel in the log list asks the service to delete the named file on the selected
            ' server.
            If resp = Windows.Forms.DialogResult.Cancel Then
                ws.BorrarArchivoV2(Nomarchivo, Me.Servicio, Server)
            End If
        End If
        fr.Dispose()
    End Sub
    ''' <summary>
    ''' Result fields filled by DoWork and read by UsrService_Logs after the matching wait dialog
    ''' returns.
    ''' </summary>
    Dim listaLogs() As String
    Dim listaLineas As ArrayList
    Dim Archivo() As Byte
    Dim Rutafilen As String
    ''' <summary>
    ''' RutaGuardado and FileName are joined by plain concatenation, so the folder setting needs its
    ''' own trailing separator. FileMode.Create overwrites any existing file with the same name.
    ''' </summary>
    Private Sub ConstruyeArchivo(RutaGuardado As String, FileName As String, bytes As Byte())
        ' Crea un stream para ir escribiendo el archivo en disco
        Dim rutaarch As String = RutaGuardado & FileName
        Dim size As Integer = bytes.Length
        Using fs As New FileStream(rutaarch, FileMode.Create, FileAccess.Write)
            fs.Write(bytes, 0, size)
        End Using
    End Sub

    ''' <summary>
    ''' Svr picks the server and Tip the operation code; the matching Estado property is updated
    ''' only when the wait dialog returns OK.
    ''' </summary>
    Private Sub Comando(ByVal Svr As wsMonitorInternet.Servers, ByVal Tip As Integer)
        frm.Texto = "Espere un momento..."
        Me.Server = Svr                     ' Pone al server que se hara accion
        Tipo = Tip
        BackgroundWorker1.RunWorkerAsync()
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Me.Server = wsMonitorInternet.Servers.Server1 Then
                Estado1 = Estado_Temp
            Else
                Estado2 = Estado_Temp
            End If
        End If
    End Sub


    Private Sub btnEditar_Click(sender As System.Object, e As System.EventArgs) Handles btnEditar.Click
        ' Setting DialogResult closes this form when it is shown modally and returns OK to its
        ' caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
