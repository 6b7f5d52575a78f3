' User control that shows one monitored service, with a status light for each of its two servers,
' polled through the wsMonitorInternet web service. Servicio must be set first: the setter
' supplies credentials, fills the labels, marks both servers stopped and starts Timer1. Each tick
' stops the timer and runs a BackgroundWorker that queries both servers. The completion handler
' paints green or red lights and restarts the timer, so polls never overlap. Clicking anywhere on
' the tile opens frmComandos, whose CambioEstado events update the lights directly.
Imports System.ComponentModel
Public Class usrServiceV2
    ''' <summary>
    ''' A single proxy is shared by every poll; its credentials are set when Servicio is assigned.
    ''' </summary>
    Dim ws As New wsMonitorInternet.Service1
    Private _Servicio As wsMonitorInternet.clsServicio
    ''' <summary>
    ''' Last known states of the two servers. They are written by the worker thread, the completion
    ''' handler and CambioEstado, and read when painting lights or opening the command form.
    ''' </summary>
    Private _Estado1 As wsMonitorInternet.Estados
    Private _Estado2 As wsMonitorInternet.Estados

    Public Property Servicio() As wsMonitorInternet.clsServicio
        Get
            Return _Servicio
        End Get
        Set(ByVal value As wsMonitorInternet.clsServicio)
            Dim Authentication As New wsMonitorInternet.Authentication
            Authentication.User = My.Settings.UsuarioServicio
            Authentication.Password = My.Settings.PasswordServicio
            ws.AuthenticationValue = Authentication
            _Servicio = value
            lblServicio.Text = _Servicio.Servicio
            lblServer1.Text = _Servicio.Server1
            lblserver2.Text = _Servicio.Server2
            ' Both servers start as stopped, so the lights show red until the first poll
            ' completes.
            _Estado1 = wsMonitorInternet.Estados.Detenido
            _Estado2 = wsMonitorInternet.Estados.Detenido
            Timer1.Enabled = True
        End Set
    End Property

    ''' <summary>
    ''' The same handlers are wired to every child control, so the whole tile behaves as one button.
    ''' </summary>
    Private Sub lblServer1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblServer1.MouseDown, TableLayoutPanel1.MouseDown, PictureBox1.MouseDown, PictureBox2.MouseDown, lblServicio.MouseDown, lblserver2.MouseDown
        TableLayoutPanel1.BackColor = Color.LightGray
    End Sub


    Private Sub lblServer1_MouseEnter(sender As Object, e As System.EventArgs) Handles lblServer1.MouseEnter, TableLayoutPanel1.MouseEnter, PictureBox1.MouseEnter, PictureBox2.MouseEnter, lblServicio.MouseEnter, lblserver2.MouseEnter
        TableLayoutPanel1.BackColor = Color.SteelBlue
    End Sub

    Private Sub lblServer1_MouseLeave(sender As Object, e As System.EventArgs) Handles lblServer1.MouseLeave, TableLayoutPanel1.MouseLeave, PictureBox1.MouseLeave, PictureBox2.MouseLeave, lblServicio.MouseLeave, lblserver2.MouseLeave
        TableLayoutPanel1.BackColor = Color.DodgerBlue
    End Sub

    Private Sub lblServer1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lblServer1.MouseUp, TableLayoutPanel1.MouseUp, PictureBox1.MouseUp, PictureBox2.MouseUp, lblServicio.MouseUp, lblserver2.MouseUp
        ' Releasing the button restores the normal colour and opens the command dialog.
        TableLayoutPanel1.BackColor = Color.DodgerBlue
        Servicio_Click()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' This runs off the UI thread, so it only sets the state fields and the lights are painted
        ' in RunWorkerCompleted. An exception here skips the second query and arrives as e.Error.
        _Estado1 = ws.EstadoServicioV2(Servicio, wsMonitorInternet.Servers.Server1)
        _Estado2 = ws.EstadoServicioV2(Servicio, wsMonitorInternet.Servers.Server2)
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first keeps another tick from calling RunWorkerAsync while the
        ' worker is still busy.
        Timer1.Enabled = False
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' A failed poll leaves the state unknown, so both lights show red.
        If e.Error IsNot Nothing Then
            _Estado1 = wsMonitorInternet.Estados.Detenido
            _Estado2 = wsMonitorInternet.Estados.Detenido
        End If
        ' Only Iniciado shows green. Any other value shows red, including Detenido after an error.
        If _Estado1 = wsMonitorInternet.Estados.Iniciado Then
            PictureBox1.Image = My.Resources.circle_green
        Else
            PictureBox1.Image = My.Resources.circle_red
        End If
        If _Estado2 = wsMonitorInternet.Estados.Iniciado Then
            PictureBox2.Image = My.Resources.circle_green
        Else
            PictureBox2.Image = My.Resources.circle_red
        End If
        ' The next poll is scheduled only once this one has finished.
        Timer1.Enabled = True
    End Sub

    Private Sub Servicio_Click()
        ' Polling pauses while the modal dialog is open.
        Timer1.Enabled = False
        Dim cmd As New frmComandos
        ' The dialog reports state changes through this event, so the lights update without
        ' waiting for a poll.
        AddHandler cmd.CambioEstado, AddressOf CambioEstado
        cmd.Servicio = Servicio
        ' The dialog starts from the last known states of both servers.
        cmd.Estado1 = _Estado1
        cmd.Estado2 = _Estado2
        cmd.Texto = Servicio.Servicio
        If cmd.ShowDialog() = Windows.Forms.DialogResult.OK Then
        End If
        ' A poll still running re-enables the timer itself in RunWorkerCompleted.
        If Not BackgroundWorker1.IsBusy Then Timer1.Enabled = True
        ' A form shown with ShowDialog is not disposed on close, so it is released here.
        cmd.Dispose()
    End Sub

    Private Sub CambioEstado(Estado As wsMonitorInternet.Estados, Server As wsMonitorInternet.Servers)
        ' The event may be raised off the UI thread. The call is marshalled back and re-entered so
        ' controls are touched only on the UI thread.
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of wsMonitorInternet.Estados, wsMonitorInternet.Servers)(AddressOf CambioEstado), Estado, Server)
            Exit Sub
        End If
        ' Any Server value other than Server1 updates the second state.
        If Server = wsMonitorInternet.Servers.Server1 Then
            _Estado1 = Estado
        Else
            _Estado2 = Estado
        End If
        If _Estado1 = wsMonitorInternet.Estados.Iniciado Then
            PictureBox1.Image = My.Resources.circle_green
        Else
            PictureBox1.Image = My.Resources.circle_red
        End If
        If _Estado2 = wsMonitorInternet.Estados.Iniciado Then
            PictureBox2.Image = My.Resources.circle_green
        Else
            PictureBox2.Image = My.Resources.circle_red
        End If
    End Sub
End Class
