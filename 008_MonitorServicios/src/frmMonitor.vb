' The form is a dashboard over a web service. After a login dialog it sets the service
' credentials, then fills five invoice panels, a monthly invoice chart, a list of service status
' controls and two counters of pending and failed mail sends. Each panel asks for a refresh
' through its Ejecutar event and gets its table from its own BackgroundWorker. Two timers drive
' the chart and the mail counters; each timer is switched off while its fetch runs and back on
' when the worker completes, so fetches for one timer never overlap. Worker threads write their
' results into form fields, and the completion handlers, on the UI thread, pass those fields to
' the controls.
Imports System.ComponentModel
Imports System.Windows.Forms.DataVisualization.Charting
Imports Monitor_Servicios.wsMonitorInternet
Imports System.Net.Mail
Imports RG.Functions

Public Class frmMonitor
    ''' <summary>
    ''' The single service proxy is shared by the UI thread and every background worker; its
    ''' credentials are set once in the Load handler, before any call.
    ''' </summary>
    Dim ws As New wsMonitorInternet.Service1
    ''' <summary>
    ''' Wait dialog reused across link clicks; it is closed by BackgroundWorker7's completion
    ''' handler.
    ''' </summary>
    Dim frm As New frmWait

    ''' <summary>
    ''' Result tables, one per invoice panel: each DoWork replaces its field with a new table, and
    ''' the matching RunWorkerCompleted passes it to the panel. The Tipo fields below carry the type
    ''' from the Ejecutar event into the worker thread.
    ''' </summary>
    Dim dt As New DataTable
    Dim dt2 As New DataTable
    Dim dt3 As New DataTable
    Dim dt4 As New DataTable
    Dim dt5 As New DataTable
    Dim Tipo1 As String
    Dim Tipo2 As String
    Dim Tipo3 As String
    Dim Tipo4 As String
    Dim Tipo5 As String

    ''' <summary>
    ''' Chart data: ObtieneFacturasGrafica refills the four dtrfc tables and rebuilds ds on
    ''' BackgroundWorker6, and titulogr2 holds the subtitle, either the invoice total or an error
    ''' message.
    ''' </summary>
    Dim ds As New DataSet
    Dim dtrfc As New DataTable
    Dim dtrfc2 As New DataTable
    Dim dtrfc3 As New DataTable
    Dim dtrfc4 As New DataTable
    Dim titulogr2 As String


    ''' <summary>
    ''' Text of the two mail counters, written on BackgroundWorker9 and copied to Label3 and Label4
    ''' on completion.
    ''' </summary>
    Dim envios As String
    Dim errores As String


    ''' <summary>
    ''' Holds the X of the mouse-down point used for window dragging, paired with ey below.
    ''' </summary>
    Dim ex As Integer
    Private Sub frmMonitor_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        Titulo = "Monitor"

        Dim obj As New LoginForm1
        obj.StartPosition = FormStartPosition.CenterParent
        ' Order matters: authentication must be on the proxy before the Carga calls, since the
        ' services list calls the service synchronously and the others start timers that call it.
        ' If the dialog is cancelled or no user is set, the panel and toolbar are disabled, no
        ' timer starts and the window cannot be dragged.
        If obj.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            If Usuario <> "" Then
                Dim au As New wsMonitorInternet.Authentication
                au.User = My.Settings.UsuarioServicio
                au.Password = My.Settings.PasswordServicio
                ws.AuthenticationValue = au
                CargaConfiguracionFacturas()
                CargaConfiguracionGrafica()
                CargaInformacionServiciosV2()
                CargaConfiguracionEnvios()


            Else
                Me.TableLayoutPanel1.Enabled = False
                Me.ToolStrip1.Enabled = False
            End If
        Else
            Me.TableLayoutPanel1.Enabled = False
            Me.ToolStrip1.Enabled = False
        End If


    End Sub



#Region " FACTURAS "
    ''' <summary>
    ''' Shared by all five panels. Any service failure, including a Nothing Facturas array, is
    ''' shown in a message box, and the dialog is not opened.
    ''' </summary>
    Private Sub UsrFacturas1_ClickTotal(ByVal RazonSocial As String, ByVal Tipo As String) Handles UsrFacturas1.ClickTotal, UsrFacturas2.ClickTotal, UsrFacturas3.ClickTotal, UsrFacturas4.ClickTotal, UsrFacturas5.ClickTotal
        ' Columns are added without a type, so they are String columns and every value, the date
        ' included, is stored as text.
        Dim dt As New DataTable
        dt.Columns.Add("RFC")
        dt.Columns.Add("Serie")
        dt.Columns.Add("Folio")
        dt.Columns.Add("XML")
        dt.Columns.Add("Fecha")
        Try
            Dim facs() As clsFacturasRevision = ws.ObtieneFacturasR(Tipo, RazonSocial).Facturas
            For Each fact As clsFacturasRevision In facs
                Dim dr As DataRow = dt.NewRow
                dr(0) = fact.RFC
                dr(1) = fact.LetraFolio
                dr(2) = fact.Numero
                dr(3) = fact.XML
                dr(4) = fact.Fecha
                dt.Rows.Add(dr)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
            dt.Dispose()
            Return
        End Try
        ' The dialog is modal and TopMost; the table is disposed only after it closes.
        Dim obj As New frmFacturasRevision
        obj.TopMost = True
        obj.Datos = dt
        obj.Tipo = Tipo
        obj.Grupo = RazonSocial
        obj.ShowInTaskbar = False
        obj.StartPosition = FormStartPosition.CenterScreen
        obj.ShowDialog()
        dt.Dispose()
        obj.Dispose()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the form waits for the ServiciosV2 call. Each service gets one
    ''' fixed 50-pixel row in column 0 at row index cont, so the third service lands in row 2.
    ''' </summary>
    Private Sub CargaInformacionServiciosV2()
        Dim cont As Integer = 0
        Dim rs As RowStyle
        Dim servicios() As clsServicio = ws.ServiciosV2
        For Each sv As clsServicio In servicios
            Dim obj As New usrServiceV2
            obj.Servicio = sv
            obj.Size = New System.Drawing.Size(350, 48)

            rs = New RowStyle
            rs.Height = 50
            rs.SizeType = SizeType.Absolute
            Me.tlpServicios.RowStyles.Add(rs)

            Me.tlpServicios.Controls.Add(obj, 0, cont)
            cont = cont + 1
        Next
    End Sub
    ''' <summary>
    ''' Sets the type, colors and refresh interval of each panel. The Tipo string is what the panel
    ''' passes back in Ejecutar and ClickTotal, and so what reaches the service.
    ''' </summary>
    Private Sub CargaConfiguracionFacturas()
        UsrFacturas1.Tipo = "Efectivo"
        UsrFacturas1.Color = Drawing.Color.DarkGreen
        UsrFacturas1.ColorColumnas = Drawing.Color.ForestGreen
        UsrFacturas1.ColorLetras = Drawing.Color.White
        UsrFacturas1.TiempoActualizacion = 5


        UsrFacturas2.Tipo = "Credito"
        UsrFacturas2.Color = Drawing.Color.CadetBlue
        UsrFacturas2.ColorColumnas = Drawing.Color.DodgerBlue
        UsrFacturas2.ColorLetras = Drawing.Color.White
        UsrFacturas2.TiempoActualizacion = 5

        UsrFacturas3.Tipo = "Otros"
        UsrFacturas3.Color = Drawing.Color.Gold
        UsrFacturas3.ColorColumnas = Drawing.Color.Goldenrod
        UsrFacturas3.ColorLetras = Drawing.Color.White
        UsrFacturas3.TiempoActualizacion = 5

        UsrFacturas4.Tipo = "Timbre"
        UsrFacturas4.Color = Drawing.Color.Firebrick
        UsrFacturas4.ColorColumnas = Drawing.Color.DarkRed
        UsrFacturas4.ColorLetras = Drawing.Color.White
        UsrFacturas4.TiempoActualizacion = 10

        UsrFacturas5.Tipo = "En Revision"
        UsrFacturas5.Color = Drawing.Color.Firebrick
        UsrFacturas5.ColorColumnas = Drawing.Color.DarkRed
        UsrFacturas5.ColorLetras = Drawing.Color.White
        UsrFacturas5.TiempoActualizacion = 10


    End Sub


    ''' <summary>
    ''' Panels are told apart by control name through a late-bound sender.name lookup, so renaming a
    ''' panel control silently stops its refresh. Tipo is stored before the worker starts so that
    ''' DoWork, on another thread, reads the right value.
    ''' </summary>
    Private Sub UsrFacturas1_Ejecutar(ByVal Tipo As String, ByVal sender As Object) Handles UsrFacturas5.Ejecutar, UsrFacturas4.Ejecutar, UsrFacturas3.Ejecutar, UsrFacturas2.Ejecutar, UsrFacturas1.Ejecutar
        Dim name As Object = sender.name
        If name = "UsrFacturas1" Then
            Tipo1 = Tipo
            BackgroundWorker1.RunWorkerAsync()
        ElseIf name = "UsrFacturas2" Then
            Tipo2 = Tipo
            BackgroundWorker2.RunWorkerAsync()
        ElseIf name = "UsrFacturas3" Then
            Tipo3 = Tipo
            BackgroundWorker3.RunWorkerAsync()
        ElseIf name = "UsrFacturas4" Then
            Tipo4 = Tipo
            BackgroundWorker4.RunWorkerAsync()
        ElseIf name = "UsrFacturas5" Then
            Tipo5 = Tipo
            BackgroundWorker5.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Runs off the UI thread; only the completion handler touches the panel.
        dt = Data(Tipo1)
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        UsrFacturas1.Datos = dt
    End Sub
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        dt2 = Data(Tipo2)
    End Sub
    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        UsrFacturas2.Datos = dt2
    End Sub
    Private Sub BackgroundWorker3_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        dt3 = Data(Tipo3)
    End Sub
    Private Sub BackgroundWorker3_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted
        UsrFacturas3.Datos = dt3
    End Sub
    Private Sub BackgroundWorker4_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker4.DoWork
        dt4 = Data(Tipo4)
    End Sub
    Private Sub BackgroundWorker4_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker4.RunWorkerCompleted
        UsrFacturas4.Datos = dt4
    End Sub
    Private Sub BackgroundWorker5_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker5.DoWork
        dt5 = Data(Tipo5)
    End Sub
    Private Sub BackgroundWorker5_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker5.RunWorkerCompleted
        UsrFacturas5.Datos = dt5
    End Sub

    ''' <summary>
    ''' Builds a two-column string table with one row per clsDatos returned for the type. If the
    ''' service throws, the BackgroundWorker catches it, the caller's field keeps its previous
    ''' table, and the completion handler passes that old table to the panel again.
    ''' </summary>
    Private Function Data(ByVal Tipo As String) As DataTable
        Dim dt As New DataTable
        With dt
            .Columns.Add("RazonSocial")
            .Columns.Add("Total")
        End With
        For Each sv As clsDatos In ws.ObtieneDatosMonitor(Tipo)
            Dim dr As DataRow = dt.NewRow
            dr(0) = sv.RazonSocial
            dr(1) = sv.Total
            dt.Rows.Add(dr)
        Next
        Return dt
    End Function
#End Region

#Region " GRAFICAS "

    ''' <summary>
    ''' Must run only once, since adding the same column names again would throw; Timer1's first
    ''' tick cannot fire until this UI-thread method returns.
    ''' </summary>
    Private Sub CargaConfiguracionGrafica()
        Timer1.Enabled = True
        dtrfc.Columns.Add("RFC")
        dtrfc.Columns.Add("CANT")
        dtrfc2.Columns.Add("TIPO")
        dtrfc2.Columns.Add("CANT")
        dtrfc3.Columns.Add("TIPO")
        dtrfc3.Columns.Add("CANT")
        dtrfc4.Columns.Add("TIPO")
        dtrfc4.Columns.Add("CANT")
    End Sub
    Private Sub ObtieneFacturasGrafica()
        ' The tables are removed from ds first because a DataTable already in a DataSet cannot be
        ' added to it again; they are added back only on success.
        ds.Tables.Clear()
        dtrfc.Rows.Clear()
        dtrfc2.Rows.Clear()
        dtrfc3.Rows.Clear()
        dtrfc4.Rows.Clear()
        Dim Total As Integer = 0

        ' Fixes the day to 01, so the request is always for the first day of the current month.
        Dim fecha As String = Format(Now, "yyyy-MM-01")
        Dim cf As New clsDatosGraficas
        ' On any failure the tables stay cleared and are never re-added, so the chart receives an
        ' empty DataSet, and titulogr2 carries the failure message.
        Try
            cf = ws.ObtieneFacturasGrafica(fecha)

            For Each cf2 As clsFacEmitir In cf.DatosFacturas
                Dim dr As DataRow = dtrfc.NewRow
                dr(0) = cf2.RFC
                dr(1) = cf2.Cantidad
                ' Only this first series adds to Total: with RFC counts 3 and 5 the subtitle
                ' becomes "Total de Facturas: 8", and the other three series do not affect it.
                Total = Total + cf2.Cantidad
                dtrfc.Rows.Add(dr)
            Next

            For Each cf2 As clsFacEmitir2 In cf.DatosFacturas2
                Dim dr As DataRow = dtrfc2.NewRow
                dr(0) = cf2.Tipo
                dr(1) = cf2.Cantidad
                dtrfc2.Rows.Add(dr)
            Next

            For Each cf2 As clsFacEmitir2 In cf.DatosFacturas3
                Dim dr As DataRow = dtrfc3.NewRow
                dr(0) = cf2.Tipo
                dr(1) = cf2.Cantidad
                dtrfc3.Rows.Add(dr)
            Next

            For Each cf2 As clsFacEmitir2 In cf.DatosFacturas4
                Dim dr As DataRow = dtrfc4.NewRow
                dr(0) = cf2.Tipo
                dr(1) = cf2.Cantidad
                dtrfc4.Rows.Add(dr)
            Next

            titulogr2 = String.Format("Total de Facturas: {0}", Total)
            ds.Tables.Add(dtrfc)
            ds.Tables.Add(dtrfc2)
            ds.Tables.Add(dtrfc3)
            ds.Tables.Add(dtrfc4)
        Catch ex As Exception
            titulogr2 = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' Maps 1 to 12 to Spanish month names; any other number comes back as its digits, so 13 gives
    ''' "13".
    ''' </summary>
    Private Function Mes(ByVal numero As Integer) As String
        Select Case numero
            Case 1 : Return "Enero"
            Case 2 : Return "Febrero"
            Case 3 : Return "Marzo"
            Case 4 : Return "Abril"
            Case 5 : Return "Mayo"
            Case 6 : Return "Junio"
            Case 7 : Return "Julio"
            Case 8 : Return "Agosto"
            Case 9 : Return "Septiembre"
            Case 10 : Return "Octubre"
            Case 11 : Return "Noviembre"
            Case 12 : Return "Diciembre"
            Case Else
                Return numero
        End Select
    End Function
    ''' <summary>
    ''' Disabling the timer here and re-enabling it in RunWorkerCompleted keeps refreshes from
    ''' stacking, so each interval counts from the end of one fetch to the next tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        BackgroundWorker6.RunWorkerAsync()
        Timer1.Enabled = False
    End Sub

    Private Sub BackgroundWorker6_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker6.DoWork
        ObtieneFacturasGrafica()
    End Sub
    Private Sub BackgroundWorker6_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker6.RunWorkerCompleted
        ' Runs on the UI thread, so setting the chart control is allowed here; the title is taken
        ' from the clock at completion time.
        UsrGrafica1.Titulo = "Facturacion " & Mes(Now.Month) & " " & Now.Year
        UsrGrafica1.Datos = ds
        UsrGrafica1.Titulo2 = titulogr2
        Timer1.Enabled = True
    End Sub


#End Region

#Region " ENVIOS DE CORREO"
    Private Sub CargaConfiguracionEnvios()
        Timer3.Enabled = True
    End Sub

    ''' <summary>
    ''' Same pattern as Timer1, with an added IsBusy check before the worker starts.
    ''' </summary>
    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        Timer3.Enabled = False
        If Not BackgroundWorker9.IsBusy Then
            BackgroundWorker9.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Both counts are fetched one after the other on the worker thread. If the first call throws,
    ''' the second is skipped, both fields keep their old text, and the labels show the previous
    ''' values while the timer still restarts.
    ''' </summary>
    Private Sub BackgroundWorker9_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker9.DoWork
        ObtieneEnvios()
        ObtieneErrores()
    End Sub
    Private Sub BackgroundWorker9_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker9.RunWorkerCompleted
        Label3.Text = envios
        Label4.Text = errores
        Timer3.Enabled = True
    End Sub

    Private Sub ObtieneEnvios()
        ' Formats whatever the service returns as text for Label3.
        envios = String.Format("{0}", ws.ObtieneFacturasXEnviar())
    End Sub
    Private Sub ObtieneErrores()
        errores = String.Format("{0}", ws.ObtieneErrores())
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The wait dialog is shown modally while BackgroundWorker7 resends the invoices that had
        ' errors; the success message appears only if that dialog returns OK.
        If MsgBox("Esta Seguro de  Activar las Facturas nuevamente para su envio?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            frm.Texto = "Procesando..."
            BackgroundWorker7.RunWorkerAsync()
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                MsgBox("Las Facturas de activaron para su envio nuevamente")
            End If
        Else

        End If
    End Sub
#End Region


    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        If Me.WindowState = FormWindowState.Maximized Then
            Me.WindowState = FormWindowState.Normal
        Else
            Me.WindowState = Windows.Forms.FormWindowState.Maximized
        End If
    End Sub


    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Dim ex1, ey1 As Integer
    Dim ey As Integer
    Dim Arrastre As Boolean
    Private Sub Form1_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseDown, TableLayoutPanel1.MouseDown
        ' Records the mouse position within the clicked control; while the button is held,
        ' MouseMove shifts the form by the difference. Because the control moves with the form,
        ' each move brings the pointer back near the recorded point. For example, moving 10 pixels
        ' right gives e.X - ex = 10, and the form moves 10 pixels to the right.
        ex = e.X
        ey = e.Y
        Arrastre = True
    End Sub

    Private Sub Form1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseUp, TableLayoutPanel1.MouseUp
        Arrastre = False
    End Sub

    Private Sub Form1_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ToolStrip1.MouseMove, TableLayoutPanel1.MouseMove
        If Arrastre Then
            ex1 = e.X
            ey1 = e.Y

            Me.Location = New Point(Me.Location.X + (ex1 - ex), Me.Location.Y + (ey1 - ey))

        End If

    End Sub

    Private Sub ReiniciarUnidadVirtualToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReiniciarUnidadVirtualToolStripMenuItem.Click
        If MsgBox("Desea Reiniciar la unidad virtual del servidor SQL?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Reiniciar Unidad Virtual") = MsgBoxResult.Yes Then
            ' Shows the service's return value as the message text.
            MsgBox(ws.ReiniciarUnidadVirtual)
        End If
    End Sub

    Private Sub ReenviarFacturaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReenviarFacturaToolStripMenuItem.Click
        Dim obj As New frmDatos
        If obj.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim RFC As String = obj.RFC
            Dim Serie As String = obj.LetraFolio
            Dim Folio As Integer = obj.NoFactura
            ' Runs only when the data dialog returns OK; NoFactura is converted to Integer, and
            ' the service result is not shown.
            ws.ReenviarFactura(RFC, Serie, Folio)


        End If
        obj.Dispose()

    End Sub

    Private Sub BackgroundWorker7_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker7.DoWork
        ' Runs on the worker thread so the modal wait dialog stays responsive.
        ws.ReenviarErrores()
    End Sub

    Private Sub BackgroundWorker7_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker7.RunWorkerCompleted
        ' Closes the wait dialog, which ends its ShowDialog call in the link handler.
        frm.Cerrar()
    End Sub
End Class
