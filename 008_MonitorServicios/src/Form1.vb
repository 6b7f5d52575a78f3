' Monitors remote services and invoice queues through one authenticated web-service proxy. On load
' it builds one control per service name the proxy returns, plus a fixed summary grid. Two timers
' then count down and start background workers. One worker polls each service's state; the other
' gathers invoice counts, errors and chart data into form fields, which the matching completed
' handler copies onto the controls on the UI thread. Start, stop and restart requests go through a
' third worker, which reads its target and action from shared fields set just before it starts,
' while menu items and labels call the service directly.
Option Explicit On
Imports System.ComponentModel


Public Class Form1

#Region "Variables del Programador"

    ''' <summary>
    ''' A single proxy used by the UI thread and all three background workers; Form1_Load attaches
    ''' the credentials to it before any other call.
    ''' </summary>
    Private ws As New Monitor_Servicios.wsMonitorInternet.Service1
    ''' <summary>
    ''' Because the field is WithEvents, assigning a new frmFacEmitir in the menu handler moves the
    ''' RFCSeleccionado handler to the new instance automatically.
    ''' </summary>
    Private WithEvents frmFacturas As New frmFacEmitir

#End Region

#Region "Variables"
    ''' <summary>
    ''' Holds the four chart tables; ObtieneFacturasGrafica empties and refills it on each data
    ''' round, and the completed handler hands it to the chart.
    ''' </summary>
    Private ds As New DataSet
    ''' <summary>
    ''' dtrfc holds RFC/CANT pairs, while dtrfc2 to dtrfc4 hold TIPO/CANT pairs; columns are added
    ''' once in Form1_Load and only rows are cleared afterwards.
    ''' </summary>
    Private dtrfc As New DataTable
    Private dtrfc2 As New DataTable
    Private dtrfc3 As New DataTable
    Private dtrfc4 As New DataTable
    ''' <summary>
    ''' Countdown values for Timer1 and Timer2; both start at 0, so the first tick of each timer
    ''' starts its worker immediately.
    ''' </summary>
    Private t1, t2 As Integer
    ''' <summary>
    ''' Written by BackgroundWorker1 off the UI thread and copied to labels only in its completed
    ''' handler.
    ''' </summary>
    Private Envios, Errores, status8, titulogr, titulogr2, status81, status82 As String
    ''' <summary>
    ''' estado is filled by BackgroundWorker2 in the same order as nombres, which Timer1 captures on
    ''' the UI thread so the worker never reads the controls.
    ''' </summary>
    Private estado As List(Of String)
    Private nombres As List(Of String)
    ''' <summary>
    ''' Entries have the form RFC-Cantidad-Tipo; ObtieneFacturas builds them and
    ''' BackgroundWorker1_RunWorkerCompleted splits them again.
    ''' </summary>
    Private ListaRFCS As New ArrayList
    Private dt_FacEmitir As New DataTable
    ''' <summary>
    ''' These three fields pass the target control, the service name and the action code (0 stop, 1
    ''' start, 2 restart) to BackgroundWorker3, which is started without an argument.
    ''' </summary>
    Private SenderServicio As Object
    Private NombreServicio As String
    Private TipoMovimiento As Integer
#End Region

    ''' <summary>
    ''' Adds the column set to whatever table dt_FacEmitir currently refers to. Adding a column name
    ''' that already exists throws, so this must run on a fresh table, as ObtieneFacturasXEmitir
    ''' does.
    ''' </summary>
    Private Sub IniciaTable()
        With dt_FacEmitir
            .Columns.Add("Comp_FechaSQL")
            .Columns.Add("Comp_Serie")
            .Columns.Add("Comp_Folio")
            .Columns.Add("Comp_MetodoPago")
            .Columns.Add("Comp_NoAprobacion")
            .Columns.Add("Comp_AñoAprobacion")
            .Columns.Add("Emisor_RFC")
            .Columns.Add("Emisor_RFCNombreFiscal")
            .Columns.Add("Emisor_Calle")
            .Columns.Add("Emisor_NoInterior")
            .Columns.Add("Emisor_NoExterior")
            .Columns.Add("Emisor_Colonia")
            .Columns.Add("Emisor_CP")
            .Columns.Add("Emisor_Ciudad")
            .Columns.Add("Emisor_Estado")
            .Columns.Add("Emisor_Localidad")
            .Columns.Add("Emisor_Pais")
            .Columns.Add("Sucursal_Calle")
            .Columns.Add("Sucursal_NoInterior")
            .Columns.Add("Sucursal_NoExterior")
            .Columns.Add("Sucursal_Colonia")
            .Columns.Add("Sucursal_CP")
            .Columns.Add("Sucursal_LugarExpedicion")
            .Columns.Add("Sucursal_Ciudad")
            .Columns.Add("Sucursal_Estado")
            .Columns.Add("Sucursal_Localidad")
            .Columns.Add("Sucursal_Pais")
            .Columns.Add("Receptor_RFC")
            .Columns.Add("Receptor_NomCliente")
            .Columns.Add("Receptor_Calle")
            .Columns.Add("Receptor_NoInterior")
            .Columns.Add("Receptor_NoExterior")
            .Columns.Add("Receptor_Colonia")
            .Columns.Add("Receptor_CP")
            .Columns.Add("Receptor_Ciudad")
            .Columns.Add("Receptor_Estado")
            .Columns.Add("Receptor_Localidad")
            .Columns.Add("Receptor_Pais")
            .Columns.Add("Receptor_CuentaPago")


            ' Columns added by name only are of string type, so the amounts copied into these Enc_
            ' columns are stored as text.
            .Columns.Add("Enc_IVA")
            .Columns.Add("Enc_MontoIVA")
            .Columns.Add("Enc_SubTotal")
            .Columns.Add("Enc_Total")
        End With
    End Sub

#Region "Methods"

    ''' <summary>
    ''' The token must be set on ws before ws.Servicios is read. The timers are enabled before the
    ''' grid is filled, but their ticks run on the UI thread and cannot fire until this handler
    ''' returns.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) _
                           Handles MyBase.Load
        Dim _AuthenticationToken As New wsMonitorInternet.Authentication

        _AuthenticationToken.User = My.Settings.UsuarioServicio

        _AuthenticationToken.Password = My.Settings.PasswordServicio

        ws.AuthenticationValue = _AuthenticationToken

        Dim contar As Integer = 0

        ' Each name becomes a usrService in column 0 of a new fixed 50-pixel row, so three names
        ' put controls in rows 0, 1 and 2 of tlpServicios.
        For Each Servicio As String In ws.Servicios
            Dim s As New usrService
            s.Nombre = Servicio
            s.Size = New Size(350, 48)
            ' Every control shares the same four handlers; the service name arrives as an
            ' argument, and the sender identifies which control to update.
            AddHandler s.Logs, AddressOf UsrService_Logs
            AddHandler s.Detener, AddressOf UsrService1_Detener
            AddHandler s.Iniciar, AddressOf UsrService1_Iniciar
            AddHandler s.Reiniciar, AddressOf UsrService1_Reiniciar
            Dim R As New RowStyle
            R.Height = 50
            R.SizeType = SizeType.Absolute
            tlpServicios.RowStyles.Add(R)
            tlpServicios.Controls.Add(s, 0, contar)
            contar += 1
        Next
        Timer1.Enabled = True
        Timer2.Enabled = True
        ' Only column names are set here; the same tables are reused on every data round.
        dtrfc.Columns.Add("RFC")
        dtrfc.Columns.Add("CANT")
        dtrfc2.Columns.Add("TIPO")
        dtrfc2.Columns.Add("CANT")
        dtrfc3.Columns.Add("TIPO")
        dtrfc3.Columns.Add("CANT")
        dtrfc4.Columns.Add("TIPO")
        dtrfc4.Columns.Add("CANT")
        ' Six rows: row 0 carries the column captions and rows 1 to 5 the fixed RFCs.
        ' BackgroundWorker1_RunWorkerCompleted addresses these cells by position, so the row order
        ' here and its Case branches must stay in step.
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows.Add()
        DataGridView1.Rows(0).Cells(0).Value = "RFC"
        DataGridView1.Rows(1).Cells(0).Value = "ONO9507278T4"
        DataGridView1.Rows(2).Cells(0).Value = "ESE930624B79"
        DataGridView1.Rows(3).Cells(0).Value = "ESA930602UV1"
        DataGridView1.Rows(4).Cells(0).Value = "ESP0612185S9"
        DataGridView1.Rows(5).Cells(0).Value = "ECN7809184IA"
        ' Columns 1 to 4 hold the counts for tipo 0 to 3 respectively, each starting at 0.
        DataGridView1.Rows(0).Cells(1).Value = "EFECTIVO"
        DataGridView1.Rows(1).Cells(1).Value = 0
        DataGridView1.Rows(2).Cells(1).Value = 0
        DataGridView1.Rows(3).Cells(1).Value = 0
        DataGridView1.Rows(4).Cells(1).Value = 0
        DataGridView1.Rows(5).Cells(1).Value = 0
        DataGridView1.Rows(0).Cells(2).Value = "CREDITO"
        DataGridView1.Rows(1).Cells(2).Value = 0
        DataGridView1.Rows(2).Cells(2).Value = 0
        DataGridView1.Rows(3).Cells(2).Value = 0
        DataGridView1.Rows(4).Cells(2).Value = 0
        DataGridView1.Rows(5).Cells(2).Value = 0
        DataGridView1.Rows(0).Cells(3).Value = "NOTAS"
        DataGridView1.Rows(1).Cells(3).Value = 0
        DataGridView1.Rows(2).Cells(3).Value = 0
        DataGridView1.Rows(3).Cells(3).Value = 0
        DataGridView1.Rows(4).Cells(3).Value = 0
        DataGridView1.Rows(5).Cells(3).Value = 0
        DataGridView1.Rows(0).Cells(4).Value = "ERROR TIMBRE MES ACTUAL"
        DataGridView1.Rows(1).Cells(4).Value = 0
        DataGridView1.Rows(2).Cells(4).Value = 0
        DataGridView1.Rows(3).Cells(4).Value = 0
        DataGridView1.Rows(4).Cells(4).Value = 0
        DataGridView1.Rows(5).Cells(4).Value = 0
        DataGridView1.AutoResizeColumns()
    End Sub

    ''' <summary>
    ''' The service is asked to requeue failed invoices only after the user answers Yes; No does
    ''' nothing.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        If MsgBox("Esta Seguro de  Activar las Facturas nuevamente para su envio?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ws.ReenviarErrores()
            MsgBox("Las Facturas de activaron para su envio nuevamente")
        Else

        End If

    End Sub

    ''' <summary>
    ''' Maps 1 to 12 to Spanish month names. Any other value falls to Case Else and comes back as
    ''' its digits, so 13 becomes "13" through implicit conversion.
    ''' </summary>
    Private Function Mes(ByVal numero As Integer) As String
        Select Case numero
            Case 1
                Return "Enero"
            Case 2
                Return "Febrero"
            Case 3
                Return "Marzo"
            Case 4
                Return "Abril"
            Case 5
                Return "Mayo"
            Case 6
                Return "Junio"
            Case 7
                Return "Julio"
            Case 8
                Return "Agosto"
            Case 9
                Return "Septiembre"
            Case 10
                Return "Octubre"
            Case 11
                Return "Noviembre"
            Case 12
                Return "Diciembre"
            Case Else
                Return numero
        End Select
    End Function

    ''' <summary>
    ''' Runs on BackgroundWorker1's thread. Each item becomes "RFC-Cantidad-Tipo", so RFC X with 4
    ''' and 1 gives "X-4-1". An empty result leaves one placeholder line, whose first piece matches
    ''' no RFC case in the completed handler and so changes nothing.
    ''' </summary>
    Private Sub ObtieneFacturas()
        ListaRFCS.Clear()
        Dim X As wsMonitorInternet.clsFacEmitir
        Dim Cadena As String
        For Each X In ws.ObtieneFacturasXEmitir
            Cadena = X.RFC & "-" & X.Cantidad & "-" & X.Tipo
            ListaRFCS.Add(Cadena)
        Next
        If ListaRFCS.Count = 0 Then
            ListaRFCS.Add("No hay Facturas por Emitir")
        End If
    End Sub

    ''' <summary>
    ''' Also runs on BackgroundWorker1. The tables are detached from ds before their rows are
    ''' cleared, then refilled from a single service call for the current month.
    ''' </summary>
    Private Sub ObtieneFacturasGrafica()
        ds.Tables.Clear()
        dtrfc.Rows.Clear()
        dtrfc2.Rows.Clear()
        dtrfc3.Rows.Clear()
        dtrfc4.Rows.Clear()


        Dim total As Integer = 0
        ' Always the first day of the current month, so a run on the 17th sends the same value as
        ' one on the 2nd.
        Dim fecha As String = Format(Now, "yyyy-MM-01")
        Dim datos As New wsMonitorInternet.clsDatosGraficas
        Try
            datos = ws.ObtieneFacturasGrafica(fecha)
        
            For Each F As wsMonitorInternet.clsFacEmitir In datos.DatosFacturas
                Dim row As DataRow = dtrfc.NewRow
                row.Item(0) = F.RFC
                row.Item(1) = F.Cantidad
                ' Only DatosFacturas adds to the total, and the three TIPO tables are not counted;
                ' quantities 5 and 7 give "Total de Facturas: 12".
                total += F.Cantidad
                dtrfc.Rows.Add(row)
            Next
            ' DatosFacturas2 to 4 each fill their own TIPO/CANT table the same way, and those
            ' tables end up at indexes 1 to 3 in ds.
            For Each F As wsMonitorInternet.clsFacEmitir2 In datos.DatosFacturas2
                Dim row2 As DataRow = dtrfc2.NewRow
                row2.Item(0) = F.Tipo
                row2.Item(1) = F.Cantidad
                dtrfc2.Rows.Add(row2)
            Next
            For Each F As wsMonitorInternet.clsFacEmitir2 In datos.DatosFacturas3
                Dim row3 As DataRow = dtrfc3.NewRow
                row3.Item(0) = F.Tipo
                row3.Item(1) = F.Cantidad
                dtrfc3.Rows.Add(row3)
            Next
            For Each F As wsMonitorInternet.clsFacEmitir2 In datos.DatosFacturas4
                Dim row4 As DataRow = dtrfc4.NewRow
                row4.Item(0) = F.Tipo
                row4.Item(1) = F.Cantidad
                dtrfc4.Rows.Add(row4)
            Next
            titulogr2 = String.Format("Total de Facturas: {0}", total)
            ' The tables go into the set only after all four loops succeed, in index order 0 to 3.
            ' On an exception the set stays empty and the title carries the failure message.
            ds.Tables.Add(dtrfc)
            ds.Tables.Add(dtrfc2)
            ds.Tables.Add(dtrfc3)
            ds.Tables.Add(dtrfc4)
        Catch ex As Exception
            ' The failure text replaces the chart subtitle, and ds has no tables for that round.
            titulogr2 = ex.Message
        End Try
        
    End Sub

    ''' <summary>
    ''' Called from frmFacturas' RFCSeleccionado on the UI thread. A new table is created first, so
    ''' IniciaTable's columns do not collide with those of the previous call, and each returned
    ''' invoice becomes one row copied column by column.
    ''' </summary>
    Private Function ObtieneFacturasXEmitir(ByVal RFC As String) As DataTable
        dt_FacEmitir = New DataTable

        IniciaTable()

        For Each F As wsMonitorInternet.clsFacturas In ws.FacturasXEmitir(RFC)
            Dim row As DataRow = dt_FacEmitir.NewRow
            With F
                row("Comp_FechaSQL") = .Comp_FechaSQL()
                row("Comp_Serie") = .Comp_Serie()
                row("Comp_Folio") = .Comp_Folio()
                row("Comp_MetodoPago") = .Comp_MetodoPago()
                row("Comp_NoAprobacion") = .Comp_NoAprobacion()
                row("Comp_AñoAprobacion") = .Comp_AñoAprobacion()


                row("Emisor_RFC") = .Emisor_RFC()
                row("Emisor_RFCNombreFiscal") = .Emisor_RFCNombreFiscal()
                row("Emisor_Calle") = .Emisor_Calle()
                row("Emisor_NoInterior") = .Emisor_NoInterior()
                row("Emisor_NoExterior") = .Emisor_NoExterior()
                row("Emisor_Colonia") = .Emisor_Colonia()
                row("Emisor_CP") = .Emisor_CP()
                row("Emisor_Ciudad") = .Emisor_Ciudad()
                row("Emisor_Estado") = .Emisor_Estado()
                row("Emisor_Localidad") = .Emisor_Localidad()
                row("Emisor_Pais") = .Emisor_Pais()


                row("Sucursal_Calle") = .Sucursal_Calle()
                row("Sucursal_NoInterior") = .Sucursal_NoInterior()
                row("Sucursal_NoExterior") = .Sucursal_NoExterior()
                row("Sucursal_Colonia") = .Sucursal_Colonia()
                row("Sucursal_CP") = .Sucursal_CP()
                row("Sucursal_LugarExpedicion") = .Sucursal_LugarExpedicion()
                row("Sucursal_Ciudad") = .Sucursal_Ciudad()
                row("Sucursal_Estado") = .Sucursal_Estado()
                row("Sucursal_Localidad") = .Sucursal_Localidad()
                row("Sucursal_Pais") = .Sucursal_Pais()


                row("Receptor_RFC") = .Receptor_RFC()
                row("Receptor_NomCliente") = .Receptor_NomCliente()
                row("Receptor_Calle") = .Receptor_Calle()
                row("Receptor_NoInterior") = .Receptor_NoInterior()
                row("Receptor_NoExterior") = .Receptor_NoExterior()
                row("Receptor_Colonia") = .Receptor_Colonia()
                row("Receptor_CP") = .Receptor_CP()
                row("Receptor_Ciudad") = .Receptor_Ciudad()
                row("Receptor_Estado") = .Receptor_Estado()
                row("Receptor_Localidad") = .Receptor_Localidad()
                row("Receptor_Pais") = .Receptor_Pais()
                row("Receptor_CuentaPago") = .Receptor_CuentaPago()

                row("Enc_IVA") = .Enc_IVA()
                row("Enc_MontoIVA") = .Enc_MontoIVA()
                row("Enc_SubTotal") = .Enc_SubTotal()
                row("Enc_Total") = .Enc_Total()

            End With
            dt_FacEmitir.Rows.Add(row)
        Next

        Return dt_FacEmitir
    End Function

    Private Sub ObtieneEnvios()
        ' The count returned by the service is turned into plain text with nothing added around
        ' it.
        Envios = String.Format("{0}", ws.ObtieneFacturasXEnviar())
    End Sub

    Private Sub ObtieneErrores()
        Errores = String.Format("{0}", ws.ObtieneErrores())
    End Sub

    ''' <summary>
    ''' Asks only for counts (Obtencion.Cantidad) for indexes 0, 1 and 2; the label click handlers
    ''' ask for the full lists with the same indexes.
    ''' </summary>
    Private Sub Obtiene8()
        status8 = String.Format("EFECTIVO {0}", ws.ObtieneFacturas8(0, wsMonitorInternet.Obtencion.Cantidad).Cantidad)
        status81 = String.Format("CREDITO {0}", ws.ObtieneFacturas8(1, wsMonitorInternet.Obtencion.Cantidad).Cantidad)
        status82 = String.Format("DALLAVIO {0}", ws.ObtieneFacturas8(2, wsMonitorInternet.Obtencion.Cantidad).Cantidad)
    End Sub

    ''' <summary>
    ''' The path is a plain concatenation, so RutaGuardado must end with a directory separator.
    ''' FileMode.Create creates the file or truncates an existing one, and all bytes are then
    ''' written in one call.
    ''' </summary>
    Public Sub ConstruyeArchivo(ByVal RutaGuardado As String, ByVal FileName As String, ByVal bytes() As Byte)
        Dim s As String = RutaGuardado & FileName
        Dim numbytes As Integer = bytes.Length
        Using stream As New IO.FileStream(s, IO.FileMode.Create, IO.FileAccess.Write)
            stream.Write(bytes, 0, numbytes)
        End Using
    End Sub

    ''' <summary>
    ''' Shows the log list for one service. OK with a chosen name fetches that log, shows it in a
    ''' viewer and removes the local copy. Cancel asks the service to delete whatever file name
    ''' F.Filename holds.
    ''' </summary>
    Private Sub UsrService_Logs(ByVal Nombre As String)
        Dim F As New frmlogs
        F.ListaLogs = ws.ArchivosLog(Nombre)
        Dim R As DialogResult = F.ShowDialog
        Dim NombreArchivo As String = F.Filename
        If R = Windows.Forms.DialogResult.OK Then
            If NombreArchivo <> "" Then
              
                ' The log is fetched into the RutaTemporal folder, which must already exist, and an existing file
                ' of the same name is overwritten.
                ConstruyeArchivo(My.Settings.RutaTemporal, NombreArchivo, ws.ObtenerArchivo(NombreArchivo, Nombre))
                ' The viewer gets both the full local path and the content read through
                ' Leer_Archivo before the file is deleted below.
                Dim frmLeer As New frmLector
                frmLeer.NombreArchivo = My.Settings.RutaTemporal & NombreArchivo
                Dim fsArchivos As New RG.Functions.FArchivos
                frmLeer.Archivo = fsArchivos.Leer_Archivo(My.Settings.RutaTemporal & NombreArchivo)
                frmLeer.Show()
                frmLeer.TopMost = True
                ' The viewer already holds the content from Leer_Archivo, so the temporary file is
                ' removed right after the viewer opens.
                System.IO.File.Delete(My.Settings.RutaTemporal & NombreArchivo)


            End If
        End If
        '*Borrar.
        If R = Windows.Forms.DialogResult.Cancel Then
            ws.BorrarArchivo(NombreArchivo, Nombre)
        End If
        F.Dispose()
    End Sub

    ''' <summary>
    ''' Only Estados.Iniciado yields "Iniciado". Any exception from the status call, such as a
    ''' failed request, is reported as "Detenido", the same as a stopped service.
    ''' </summary>
    Private Function EstadoServicio(ByVal Nombre As String) As String
        Try
            If ws.EstadoServicio(Nombre) = wsMonitorInternet.Estados.Iniciado Then
                Return "Iniciado"
            Else
                Return "Detenido"
            End If
        Catch ex As Exception
            Return "Detenido"
        End Try

    End Function


    ''' <summary>
    ''' While another start, stop or restart is running, the request is not queued and the control's
    ''' estado is assigned to itself instead. Otherwise the shared fields are set before
    ''' RunWorkerAsync, because DoWork reads them.
    ''' </summary>
    Private Sub UsrService1_Detener(ByRef sender As Object, ByVal Nombre As String)
        If BackgroundWorker3.IsBusy Then
            sender.estado = sender.estado
        Else
            SenderServicio = sender
            TipoMovimiento = 0
            NombreServicio = Nombre
            BackgroundWorker3.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as UsrService1_Detener, with action code 1.
    ''' </summary>
    Private Sub UsrService1_Iniciar(ByRef sender As Object, ByVal Nombre As String)
        If BackgroundWorker3.IsBusy Then
            sender.estado = sender.estado
        Else
            SenderServicio = sender
            TipoMovimiento = 1
            NombreServicio = Nombre
            BackgroundWorker3.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern with action code 2, which DoWork handles as stop, pause, then start.
    ''' </summary>
    Private Sub UsrService1_Reiniciar(ByRef sender As Object, ByVal Nombre As String)
        If BackgroundWorker3.IsBusy Then
            sender.estado = sender.estado
        Else
            SenderServicio = sender
            TipoMovimiento = 2
            NombreServicio = Nombre
            BackgroundWorker3.RunWorkerAsync()
        End If

    End Sub

    Public Delegate Sub SetTextCallback(ByVal sender As Object, ByVal text As String)

    ''' <summary>
    ''' Called from BackgroundWorker3's thread. When the control needs marshalling, the method
    ''' re-enters itself through Me.Invoke on the UI thread, where the Estado property is finally
    ''' set.
    ''' </summary>
    Private Sub SetText(ByVal sender As Object, ByVal text As String)
        If sender.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {sender, text})
        Else
            sender.Estado = text
        End If
    End Sub

    ''' <summary>
    ''' Each action is followed by a fresh status query, so the control shows the state the service
    ''' reports rather than the one requested. For a restart the control is updated twice, after the
    ''' stop and again after the start.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Select Case TipoMovimiento
            Case 0
                ws.DetenerServicio(NombreServicio)
                SetText(SenderServicio, EstadoServicio(NombreServicio))
            Case 1
                ws.IniciarServicio(NombreServicio)
                SetText(SenderServicio, EstadoServicio(NombreServicio))
            Case 2
                ws.DetenerServicio(NombreServicio)
                SetText(SenderServicio, EstadoServicio(NombreServicio))
                ' A half-second pause between the stop and start requests.
                System.Threading.Thread.Sleep(500)
                ws.IniciarServicio(NombreServicio)
                SetText(SenderServicio, EstadoServicio(NombreServicio))
        End Select

    End Sub

    ''' <summary>
    ''' With TiempoActServicios = 30, the first tick sets 30 and starts the worker. The next 30
    ''' ticks count down to 0, and the tick after that starts it again, so a run happens every 31
    ''' ticks. The name list is rebuilt before each run.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If t1 = 0 Then
            t1 = My.Settings.TiempoActServicios
            nombres = New List(Of String)
            For Each Servicio As usrService In tlpServicios.Controls
                nombres.Add(Servicio.Nombre)
            Next
            ' A round still in progress is not restarted, but the countdown resets anyway.
            If BackgroundWorker2.IsBusy <> True Then
                BackgroundWorker2.RunWorkerAsync()
            End If
        Else
            t1 -= 1
        End If
        lblstatus1.Text = String.Format("Segundos para Actualizar Servicios: {0}", t1)

    End Sub

    ''' <summary>
    ''' Same countdown scheme as Timer1_Tick, driven by TiempoActDatos, for the invoice data round.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If t2 = 0 Then
            t2 = My.Settings.TiempoActDatos
            If BackgroundWorker1.IsBusy <> True Then
                BackgroundWorker1.RunWorkerAsync()
            End If
        Else
            t2 -= 1
        End If
        lblstatus2.Text = String.Format("Segundos para Actualizar Datos: {0}", t2)
    End Sub

    ''' <summary>
    ''' Fills the form fields in this order. An exception from any of the first four calls ends the
    ''' round and reaches the completed handler as e.Error, while ObtieneFacturasGrafica catches its
    ''' own.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ObtieneFacturas()
        ObtieneEnvios()
        ObtieneErrores()
        Obtiene8()
        ObtieneFacturasGrafica()
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' If DoWork failed, every label, the grid and the chart keep the previous round's values.
        If e.Error IsNot Nothing Then
            Exit Sub
        End If
        Try
            ' Counts are reset to 0 before refilling, so an RFC absent from this round shows 0
            ' rather than an old count.
            DataGridView1.Rows(1).Cells(1).Value = 0
            DataGridView1.Rows(2).Cells(1).Value = 0
            DataGridView1.Rows(3).Cells(1).Value = 0
            DataGridView1.Rows(4).Cells(1).Value = 0
            DataGridView1.Rows(5).Cells(1).Value = 0
            DataGridView1.Rows(1).Cells(2).Value = 0
            DataGridView1.Rows(2).Cells(2).Value = 0
            DataGridView1.Rows(3).Cells(2).Value = 0
            DataGridView1.Rows(4).Cells(2).Value = 0
            DataGridView1.Rows(5).Cells(2).Value = 0
            DataGridView1.Rows(1).Cells(3).Value = 0
            DataGridView1.Rows(2).Cells(3).Value = 0
            DataGridView1.Rows(3).Cells(3).Value = 0
            DataGridView1.Rows(4).Cells(3).Value = 0
            DataGridView1.Rows(5).Cells(3).Value = 0
            DataGridView1.Rows(1).Cells(4).Value = 0
            DataGridView1.Rows(2).Cells(4).Value = 0
            DataGridView1.Rows(3).Cells(4).Value = 0
            DataGridView1.Rows(4).Cells(4).Value = 0
            DataGridView1.Rows(5).Cells(4).Value = 0

           
            ' Each entry is split on "-" into RFC, count and tipo. Tipo 0 to 2 overwrite columns 1
            ' to 3, while tipo 3 adds into column 4, so "X-2-3" then "X-5-3" for the same row
            ' leaves 7. An entry whose RFC matches no case is ignored.
            For Each cadena As String In ListaRFCS
                Dim s() As String = cadena.Split("-")
                Dim RFC As String = s(0)
                Select Case RFC
                    Case "ONO9507278T4"
                        Dim tipo As String = s(2)
                        ' tipo is a String compared with numeric Case values; with implicit
                        ' conversion, "1" matches Case 1.
                        Select Case tipo
                            Case 0
                                DataGridView1.Rows(1).Cells(1).Value = s(1)
                            Case 1
                                DataGridView1.Rows(1).Cells(2).Value = s(1)
                            Case 2
                                DataGridView1.Rows(1).Cells(3).Value = s(1)
                            Case 3
                                DataGridView1.Rows(1).Cells(4).Value += s(1)
                        End Select
                    Case "ESE930624B79"
                        Dim tipo As String = s(2)
                        Select Case tipo
                            Case 0
                                DataGridView1.Rows(2).Cells(1).Value = s(1)
                            Case 1
                                DataGridView1.Rows(2).Cells(2).Value = s(1)
                            Case 2
                                DataGridView1.Rows(2).Cells(3).Value = s(1)
                            Case 3
                                DataGridView1.Rows(2).Cells(4).Value += s(1)
                        End Select
                    Case "ESA930602UV1"
                        Dim tipo As String = s(2)
                        Select Case tipo
                            Case 0
                                DataGridView1.Rows(3).Cells(1).Value = s(1)
                            Case 1
                                DataGridView1.Rows(3).Cells(2).Value = s(1)
                            Case 2
                                DataGridView1.Rows(3).Cells(3).Value = s(1)
                            Case 3
                                DataGridView1.Rows(3).Cells(4).Value += s(1)
                        End Select
                    Case "ESP0612185S9"
                        Dim tipo As String = s(2)
                        Select Case tipo
                            Case 0
                                DataGridView1.Rows(4).Cells(1).Value = s(1)
                            Case 1
                                DataGridView1.Rows(4).Cells(2).Value = s(1)
                            Case 2
                                DataGridView1.Rows(4).Cells(3).Value = s(1)
                            Case 3
                                DataGridView1.Rows(4).Cells(4).Value += s(1)
                        End Select
                    Case "ECN7809184IA"
                        Dim tipo As String = s(2)
                        Select Case tipo
                            Case 0
                                DataGridView1.Rows(5).Cells(1).Value = s(1)
                            Case 1
                                DataGridView1.Rows(5).Cells(2).Value = s(1)
                            Case 2
                                DataGridView1.Rows(5).Cells(3).Value = s(1)
                            Case 3
                                DataGridView1.Rows(5).Cells(4).Value += s(1)
                        End Select
                End Select
            Next
            ' Any exception in the grid loop jumps to the empty Catch, so these labels and the
            ' chart are left unchanged for that round.
            Label3.Text = Envios
            Label4.Text = Errores
            lblEfectivo.Text = status8
            lblCredito.Text = status81
            lblDallavio.Text = status82
            ' The title uses the current month name and year from the local clock.
            UsrGrafica1.Titulo = "Facturacion " & Mes(Now.Month) & " " & Now.Year
            UsrGrafica1.Datos = ds
            UsrGrafica1.Titulo2 = titulogr2
        Catch ex As Exception

        End Try
        
    End Sub

    ''' <summary>
    ''' Queries each service in the order of nombres, so estado(i) belongs to nombres(i).
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        estado = New List(Of String)
        For Each Nom As String In nombres
          
            estado.Add(EstadoServicio(Nom))
        Next
    End Sub

    ''' <summary>
    ''' Matches by name instead of position, so each state reaches the control whose Nombre equals
    ''' nombres(cont). cont advances once per name, whether or not a control was found.
    ''' </summary>
    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        Dim cont As Integer = 0
        For Each Servicio As String In nombres
           
            For Each Ser As usrService In tlpServicios.Controls
                If Ser.Nombre = Servicio Then
                    Ser.Estado = estado(cont)
                    Exit For
                End If
            Next
            cont += 1
        Next
    End Sub

    ''' <summary>
    ''' Fired by the invoice window when an RFC is picked; the table is built synchronously on the
    ''' UI thread and assigned back to that window.
    ''' </summary>
    Private Sub frmFacturas_RFCSeleccionado(ByVal rfc As String) Handles frmFacturas.RFCSeleccionado
        frmFacturas.Datos = ObtieneFacturasXEmitir(rfc)
    End Sub

    ''' <summary>
    ''' End stops the process at once, without raising the form closing events.
    ''' </summary>
    Private Sub CerrarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CerrarToolStripMenuItem.Click
        End
    End Sub

    ''' <summary>
    ''' The three frmDatos menu items share one pattern. They read the RFC, folio letter and number
    ''' only on OK, call one service method, and dispose the dialog either way.
    ''' </summary>
    Private Sub PonerFacturaEnRevisionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PonerFacturaEnRevisionToolStripMenuItem.Click
        Dim dialogo As New frmDatos
        If dialogo.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim RFC As String = dialogo.RFC
            Dim Letra As String = dialogo.LetraFolio
            Dim numero As Integer = dialogo.NoFactura
            ws.CambiarEstatusA8(RFC, Letra, numero)
        End If
        dialogo.Dispose()
    End Sub

    Private Sub MarcarFacturaComoEnviadaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarcarFacturaComoEnviadaToolStripMenuItem.Click
        Dim dialogo As New frmDatos
        If dialogo.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim RFC As String = dialogo.RFC
            Dim Letra As String = dialogo.LetraFolio
            Dim numero As Integer = dialogo.NoFactura
            ws.MarcarFacturaEnviada(RFC, Letra, numero)
        End If
        dialogo.Dispose()
    End Sub

    Private Sub ReenviarFacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReenviarFacturaToolStripMenuItem.Click
        Dim dialogo As New frmDatos
        If dialogo.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim RFC As String = dialogo.RFC
            Dim Letra As String = dialogo.LetraFolio
            Dim numero As Integer = dialogo.NoFactura
            ws.ReenviarFactura(RFC, Letra, numero)
        End If
        dialogo.Dispose()
    End Sub

    ''' <summary>
    ''' A new window is created on each click, and the WithEvents field rewires RFCSeleccionado to
    ''' it.
    ''' </summary>
    Private Sub ObtenerFacturasPorEmitirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObtenerFacturasPorEmitirToolStripMenuItem.Click
        frmFacturas = New frmFacEmitir

        frmFacturas.TopMost = True
        frmFacturas.Show()
    End Sub

    Private Sub ReiniciarUnidadVirtualToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReiniciarUnidadVirtualToolStripMenuItem.Click
        If MsgBox("Desea Reiniciar la unidad virtual del servidor SQL?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Reiniciar Unidad Virtual") = MsgBoxResult.Yes Then
            ' Shows whatever the service returns as the message text.
            MsgBox(ws.ReiniciarUnidadVirtual())
        End If
    End Sub

    Private Sub BorrarTodosLosArchivosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BorrarTodosLosArchivosToolStripMenuItem.Click
        ' The service is called without confirmation, and the message appears only after the call
        ' returns.
        ws.BorrarArchivos()
        MsgBox("Se borraron todos los archivos", MsgBoxStyle.Information, "Borrar Archivos")
    End Sub

    ''' <summary>
    ''' Loads the full invoice list for index 0. If the call fails, the exception is swallowed and
    ''' the window opens with the empty five-column table. Tipo 0 is passed to match the list shown.
    ''' </summary>
    Private Sub lblEfectivo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblEfectivo.Click
        Dim dt As New DataTable

        dt.Columns.Add("RFC")
        dt.Columns.Add("Serie")
        dt.Columns.Add("Folio")
        dt.Columns.Add("XML")
        dt.Columns.Add("Fecha")
        Try
            For Each Factura As wsMonitorInternet.clsFacturasRevision In ws.ObtieneFacturas8(0, wsMonitorInternet.Obtencion.Facturas).Facturas
                Dim Row As DataRow = dt.NewRow
                Row(0) = (Factura.RFC)
                Row(1) = (Factura.LetraFolio)
                Row(2) = (Factura.Numero)
                Row(3) = (Factura.XML)
                Row(4) = (Factura.Fecha)
                dt.Rows.Add(Row)
            Next
        Catch ex As Exception

        End Try
     
        Dim F As New frmFacturasRevision
        F.TopMost = True
        F.Datos = dt
        F.Tipo = 0
        F.Show()
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' Same as lblEfectivo_Click, with index and Tipo 1.
    ''' </summary>
    Private Sub lblCredito_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCredito.Click
        Dim dt As New DataTable

        dt.Columns.Add("RFC")
        dt.Columns.Add("Serie")
        dt.Columns.Add("Folio")
        dt.Columns.Add("XML")
        dt.Columns.Add("Fecha")
        Try
            For Each Factura As wsMonitorInternet.clsFacturasRevision In ws.ObtieneFacturas8(1, wsMonitorInternet.Obtencion.Facturas).Facturas
                Dim Row As DataRow = dt.NewRow
                Row(0) = (Factura.RFC)
                Row(1) = (Factura.LetraFolio)
                Row(2) = (Factura.Numero)
                Row(3) = (Factura.XML)
                Row(4) = (Factura.Fecha)
                dt.Rows.Add(Row)
            Next
        Catch ex As Exception

        End Try
        Dim F As New frmFacturasRevision
        F.TopMost = True
        F.Datos = dt
        F.Tipo = 1
        F.Show()
        dt.Dispose()
    End Sub

    ''' <summary>
    ''' Same as lblEfectivo_Click, with index and Tipo 2.
    ''' </summary>
    Private Sub lblDallavio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDallavio.Click
        Dim dt As New DataTable

        dt.Columns.Add("RFC")
        dt.Columns.Add("Serie")
        dt.Columns.Add("Folio")
        dt.Columns.Add("XML")
        dt.Columns.Add("Fecha")
        Try
            For Each Factura As wsMonitorInternet.clsFacturasRevision In ws.ObtieneFacturas8(2, wsMonitorInternet.Obtencion.Facturas).Facturas
                Dim Row As DataRow = dt.NewRow
                Row(0) = (Factura.RFC)
                Row(1) = (Factura.LetraFolio)
                Row(2) = (Factura.Numero)
                Row(3) = (Factura.XML)
                Row(4) = (Factura.Fecha)
                dt.Rows.Add(Row)
            Next
        Catch ex As Exception

        End Try
        Dim F As New frmFacturasRevision
        F.TopMost = True
        F.Datos = dt
        F.Tipo = 2
        F.Show()
        dt.Dispose()
    End Sub
#End Region
End Class
