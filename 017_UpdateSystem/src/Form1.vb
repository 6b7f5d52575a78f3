' Checks that the update source answers, reads the download routes into ListaRutas, then creates
' and starts one usrArchivo per pending update inside panelArchivos. Each control's Completa event
' raises ActualizacionesProcesadas, and Timer1 compares it with TotalActualizaciones; when they
' match, Continua starts LanbeTo.exe and closes the form. A failure while building the list is
' logged and also ends in Continua. Label1 serves as a drag handle for moving the window.
Imports System.Threading
Imports RG.Functions

Public Class Form1

    ''' <summary>
    ''' Counts the rows created in Form1_Load; Timer1_Tick compares it with
    ''' ActualizacionesProcesadas.
    ''' </summary>
    Private TotalActualizaciones As Integer
    ''' <summary>
    ''' Raised only by ActCompleta, once per Completa event.
    ''' </summary>
    Private ActualizacionesProcesadas As Integer

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try
            ' The primary URL is tried first; if EstaActivo throws, the backup URL is tried, and
            ' if that also throws, the new exception ends Form1_Load before any rows are built.
            ws.Url = My.Settings.UpdateSystem_ServicioWeb_wsLanbeTo
            ws.EstaActivo()
        Catch ex As Exception
            Try
                ws.Url = My.Settings.UpdateSystem_ServicioWeb_wsLanbeTo_Respaldo
                ws.EstaActivo()
            Catch ex1 As Exception
                Throw New Exception("No se pudo conectar con el servicio web")
            End Try

        End Try

        Try
            ' The panel stays hidden while it is filled, and DoEvents lets that repaint happen
            ' before the blocking loop below.
            panelArchivos.Visible = False
            Application.DoEvents()
            Dim rutas As New List(Of Archivos)
            Dim archivo As Archivos
            ' Each route is copied into an Archivos object before the list is stored in
            ' ListaRutas.
            For Each ruta As ServicioWeb.RutasDescarga In ws.ObtenerRutasActualizaciones
                archivo = New Archivos
                archivo.Ruta = ruta.Ruta
                archivo.Internet = ruta.Internet
                rutas.Add(archivo)
            Next
            ListaRutas = rutas

            Dim i As Integer = 0
            ' Each pending update adds one auto-sized row, with a usrArchivo that installs it, and
            ' one to TotalActualizaciones, and holds the UI thread for 500 ms, so 4 updates delay
            ' the panel by 2 seconds.
            For Each act As ServicioWeb.Actualizacion In ws.ObtenerActualizaciones
                panelArchivos.RowStyles.Add(New RowStyle(SizeType.AutoSize))
                Dim usr As New usrArchivo
                usr.ListaActualizaciones = New ServicioWeb.Actualizacion() {act}
                usr.Anchor = AnchorStyles.Left Or AnchorStyles.Right
                AddHandler usr.Completa, AddressOf ActCompleta
                AddHandler usr.MarcoError, AddressOf ErrArchivo
                panelArchivos.Controls.Add(usr, 0, i)
                usr.Iniciar()
                i += 1
                TotalActualizaciones += 1
                System.Threading.Thread.Sleep(500)
            Next

            ' A fixed 20-pixel row follows the auto-sized update rows.
            panelArchivos.RowStyles.Add(New RowStyle(SizeType.Absolute, 20))
            ' The timer starts only after every row has been counted, so the total is final when
            ' it is compared. With no updates, both counters are 0 and the first tick calls
            ' Continua.
            Timer1.Enabled = True
            panelArchivos.Visible = True
        Catch ex As Exception
            FLogs.Escribe("Error:" & ex.Message, FLogs.TipoLogEnum.mnuError)
            ' LanbeTo.exe is launched even when building the update list failed.
            Continua()
        End Try
    End Sub

    Private Sub ErrArchivo(ByVal sender As Object, ByVal err As String)

        MsgBox(err)
    End Sub

    Private Sub ActCompleta(ByVal Sender As Object)
        ActualizacionesProcesadas += 1
    End Sub

    Private Sub ActErronea(ByVal Err As String)
        FLogs.Escribe("Error #600:" & Err, FLogs.TipoLogEnum.mnuError)
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Equality is the only exit condition, so the form waits until Completa has been raised
        ' once for every row.
        If ActualizacionesProcesadas = TotalActualizaciones Then
            Continua()
        End If
    End Sub

    Private Sub Continua()
        Try
            Dim proc As New Process
            With proc
                .StartInfo.FileName = IO.Path.Combine(Application.StartupPath, "LanbeTo.exe")
                .Start()
            End With
        Catch ex As Exception
            FLogs.Escribe("Error #605:" & ex.Message, FLogs.TipoLogEnum.mnuError)
        End Try
        ' The form closes even when LanbeTo.exe could not be started.
        Me.Close()

    End Sub

    ''' <summary>
    ''' A double-click launches LanbeTo.exe at once, without waiting for the updates.
    ''' </summary>
    Private Sub Label1_DoubleClick(sender As Object, e As System.EventArgs) Handles Label1.DoubleClick
        Continua()
    End Sub

    ''' <summary>
    ''' ex and ey hold the press point and ex1 and ey1 the current point, both relative to Label1.
    ''' </summary>
    Dim ex, ey As Integer
    Dim ex1, ey1 As Integer
    Dim Arrastre As Boolean

    Private Sub Form1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseDown
        ex = e.X
        ey = e.Y
        Arrastre = True
    End Sub

    Private Sub Form1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseUp
        Arrastre = False
    End Sub

    Private Sub Form1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        If Arrastre Then
            ex1 = e.X
            ey1 = e.Y
            ' The form moves by the pointer's offset from the press point. For example, pressing
            ' at (10,5) and moving to (15,8) shifts it by (5,3). The label moves with the form, so
            ' the press point stays under the pointer.
            Me.Location = New Point(locatioN.X + (ex1 - ex), locatioN.Y + (ey1 - ey))

        End If
    End Sub
End Class
