Imports System.ComponentModel

''' <summary>
''' The members of frmFacturasE behind the invoice search (tab 2: search, selection, cancel, re-send,
''' re-issue, print of an invoice, of its vouchers and of all listed), the voucher reports (tabs 3 and 8),
''' the voucher capture (tab 10), the timers, and the representative and annex pop-ups of the customer
''' screen.
''' </summary>
Partial Public Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

#Region "Busqueda de Facturas (2)"
    ''' <summary>
    ''' The filter of the option checked (TipoConsulta 1 invoice and customer, 2 customer and dates,
    ''' 3 range of folios, whose last number goes in the RFC of the query) through backConsultaFacturas
    ''' behind the wait dialog, then the grid.
    ''' </summary>
    Private Sub BuscarHistorial()
        DatosBusq = New DatosBusqueda
        Select Case TipoConsulta
            Case 2
                DatosBusq.RFC = txtRFCB.Text
                DatosBusq.FI = dtpFI.Value
                DatosBusq.FF = dtpFF.Value
            Case 3
                DatosBusq.LetraFolio = txtLF.Text
                DatosBusq.Factura = Val(txtNFI.Text)
                DatosBusq.RFC = txtNFF.Text
            Case Else
                DatosBusq.RFC = cmbRFCB.Text
                DatosBusq.LetraFolio = txtLetraB.Text
                DatosBusq.Factura = Val(txtFacturaB.Text)
        End Select
        Busqueda_Cancelacion = 0
        backConsultaFacturas.RunWorkerAsync()
        frmEspera.ShowDialog()
        LlenarHistorial()
    End Sub

    ''' <summary>
    ''' Each option shows its own filter panel and sets the kind of query.
    ''' </summary>
    Private Sub RFolio_CheckedChanged(sender As Object, e As EventArgs) Handles RFolio.CheckedChanged, RCliente.CheckedChanged, RFolios.CheckedChanged
        Panel1.Visible = RFolio.Checked
        Panel2.Visible = RCliente.Checked
        Panel3.Visible = RFolios.Checked
        TipoConsulta = If(RCliente.Checked, 2, If(RFolios.Checked, 3, 1))
    End Sub

    Private Sub Filtros_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFacturaB.KeyDown, txtRFCB.KeyDown, cmbRFCB.KeyDown, txtNFF.KeyDown
        If e.KeyData = Keys.Enter AndAlso PermisoBuscarFactura Then
            BuscarHistorial()
            EstadoConsulta()
        End If
    End Sub

    ''' <summary>
    ''' The invoice of the row selected becomes Historial, the one the toolbar acts on, and its
    ''' summary (customer, company, folio, station, total and lines) is shown beside the grid.
    ''' </summary>
    Private Sub dgHistorial_SelectionChanged(sender As Object, e As EventArgs) Handles dgHistorial.SelectionChanged
        Historial = Nothing
        If dgHistorial.CurrentRow Is Nothing OrElse ListaHistorial Is Nothing OrElse dgHistorial.DataSource Is Nothing Then Exit Sub
        Dim r As DataGridViewRow = dgHistorial.CurrentRow
        Historial = ListaHistorial.FirstOrDefault(Function(h) h.RFCEmpresa = CStr(r.Cells("Empresa").Value) AndAlso
                                                      h.LetraFolio = CStr(r.Cells("Folio").Value) AndAlso h.NoFactura = Val(r.Cells("Factura").Value))
        If Historial Is Nothing Then Exit Sub
        Dim d As wsFactura.FacturaImpresion = ws.ObtieneDetalleHistorialFactura(Historial.RFCEmpresa, Historial.LetraFolio, Historial.NoFactura)
        ListBox1.Items.Clear()
        If d.Encabezado Is Nothing Then Exit Sub
        With d.Encabezado
            lblRFC.Text = .RFC
            lblNombre.Text = .NombreFiscal
            lblDireccion.Text = .Direccion & " " & .CiudadCliente & " " & .CPCliente
            lblEmpresa.Text = .RFCEmpresa
            lblFolio.Text = .LetraFolio
            lblFactura.Text = d.NoFactura
            lblEstacion.Text = .NoEstacion & " " & .NombreEstacion
            lblTotal.Text = Format(.Total, "0.00")
        End With
        For Each l As wsFactura.FacturaDet In d.Detalle
            ListBox1.Items.Add(l.Transaccion & "  " & l.Descripcion & "  " & l.Cantidad & "  " & Format(l.Total, "0.00"))
        Next
    End Sub

    Private Sub ReenviarFactura(ByVal rfc As String, ByVal letra As String, ByVal no As Integer, ByVal correo As String)
        Dim resp As wsFactura.Resultado = ws.ReenviarFactura(rfc, letra, no, correo)
        If resp.Codigo = 0 Then
            Mensaje(resp.Mensaje)
        Else
            Mensaje(resp.Mensaje & " Excepcion: " & resp.Excepcion)
        End If
    End Sub

    Private Function ReEmiteFactura(ByVal rfc As String, ByVal letra As String, ByVal no As Integer) As String
        Return ws.ReemiteFactura(rfc, letra, no)
    End Function
#End Region

#Region "Impresion de la Busqueda"
    ''' <summary>
    ''' The invoice RFCEmpresa/LetraFolio/NoFactura as a table: one row per line, with its folio,
    ''' date and customer.
    ''' </summary>
    Private Function TablaFacturaHistorial(ByVal rfc As String, ByVal letra As String, ByVal no As Integer) As DataTable
        Dim f As wsFactura.FacturaImpresion = ws.ObtieneDetalleHistorialFactura(rfc, letra, no)
        Dim dt As New DataTable
        For Each columna As String In {"Factura", "Fecha", "Cliente", "RFC", "Descripcion", "Cantidad", "PrecioU", "MontoIVA", "Subtotal", "Total"}
            dt.Columns.Add(columna)
        Next
        For Each d As wsFactura.FacturaDet In f.Detalle
            dt.Rows.Add(f.Encabezado.LetraFolio & "-" & f.NoFactura, Format(f.Fecha, "yyyy-MM-dd HH:mm"), f.Encabezado.NombreFiscal, f.Encabezado.RFC,
                        d.Descripcion, d.Cantidad, Format(d.PrecioU, "0.00"), Format(d.MontoIVA, "0.00"), Format(d.Subtotal, "0.00"), Format(d.Total, "0.00"))
        Next
        Return dt
    End Function

    ''' <summary>
    ''' A table through the report viewer (the print stand-in), on letter paper.
    ''' </summary>
    Private Sub MostrarReporte(ByVal reporte As String, ByVal datos As DataTable)
        frmReporte = New RG.Reports.frmViewer
        With frmReporte
            .PathReporte = PathReportes & reporte
            .Maximizado = True
            .Tipo_Consulta = RG.Reports.frmViewer.TipoConsulta.PersonalizadoRS
            .Impresora = New Drawing.Printing.PrinterSettings().PrinterName
            .Datos = datos
            .Iniciar(New RG.Reports.Papel(27.94, 21.59, 0.762, 0.762, 0.977, 0.977))
        End With
    End Sub

    Private Sub Imprimir()
        MostrarReporte(If(CFDI, "rptFacturaCFDI.rdlc", "rptFactura.rdlc"), TablaFacturaHistorial(RFCEmpresa, LetraFolio, NoFactura))
    End Sub

    ''' <summary>
    ''' The vouchers of the invoice RFCEmpresa/LetraFolio/NoFactura, one per row.
    ''' </summary>
    Private Sub ImprimirVales()
        Dim dt As New DataTable
        For Each columna As String In {"Vale", "Importe", "Producto", "Factura", "Estacion", "Fecha", "Cliente"}
            dt.Columns.Add(columna)
        Next
        For Each v As wsFactura.Vale In ws.ObtieneValesDatosImp(RFCEmpresa, LetraFolio, NoFactura)
            dt.Rows.Add(v.Codigo, Format(v.Importe, "0.00"), v.Producto, v.LetraFolio & "-" & v.NoFactura, v.NoEstacion, Format(v.Fecha, "yyyy-MM-dd"), v.NombreFiscal)
        Next
        If dt.Rows.Count = 0 Then
            Mensaje("La factura no tiene vales")
        Else
            MostrarReporte("rptVales.rdlc", dt)
        End If
    End Sub

    ''' <summary>
    ''' Prints every listed invoice with status "Emitida" on the default printer, in BackgroundWorker2,
    ''' with its progress in frmImp.
    ''' </summary>
    Private Sub ImprimirTodas()
        If ListaHistorial Is Nothing OrElse BackgroundWorker2.IsBusy Then Exit Sub
        Errores = 0
        procesadas = 0
        correctas = 0
        frmImp = New frmPopUpImpresion
        frmImp.Totales = ListaHistorial.Count(Function(h) h.Estatus = "Emitida")
        BackgroundWorker2.RunWorkerAsync(ListaHistorial.Where(Function(h) h.Estatus = "Emitida").ToList())
        frmImp.ShowDialog()
        Mensaje("Facturas Impresas: " & correctas & ", Errores: " & Errores)
    End Sub

    Private Sub BackgroundWorker2_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        For Each h As wsFactura.FacturaHistorial In CType(e.Argument, List(Of wsFactura.FacturaHistorial))
            Dim factura As String = h.LetraFolio & "-" & h.NoFactura
            BackgroundWorker2.ReportProgress(procesadas, factura)
            Try
                Using v As New RG.Reports.frmViewer
                    v.Datos = TablaFacturaHistorial(h.RFCEmpresa, h.LetraFolio, h.NoFactura)
                    v.Documento.DocumentName = factura
                    v.Documento.Print()
                End Using
                correctas += 1
            Catch ex As Exception
                Errores += 1
            End Try
            procesadas += 1
            BackgroundWorker2.ReportProgress(procesadas, factura)
        Next
    End Sub

    Private Sub BackgroundWorker2_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker2.ProgressChanged
        frmImp.Factura = CStr(e.UserState)
        frmImp.Procesadas = e.ProgressPercentage
        frmImp.Correctas = correctas
        frmImp.Errores = Errores
    End Sub

    Private Sub BackgroundWorker2_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        frmImp.Cerrar()
    End Sub
#End Region

#Region "Reportes (3, 8) y Captura de Vales (10)"
    ''' <summary>
    ''' The vouchers sold in the zone (Norte 1, Golfo 2, Centro 3, Peninsular 4), year and month chosen.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim dt As New DataTable
        For Each columna As String In {"Vale", "Importe", "Producto", "Empresa", "Factura", "Estacion", "Fecha", "Cliente", "Consumido", "Fecha Consumo", "Estacion Consumo"}
            dt.Columns.Add(columna)
        Next
        For Each v As wsFactura.Vale In ws.ReportesVales(cmbzona.SelectedIndex + 1, Val(txtyear.Text), cmbmes.SelectedIndex + 1)
            dt.Rows.Add(v.Codigo, Format(v.Importe, "0.00"), v.Producto, v.RFCEmpresa, v.LetraFolio & "-" & v.NoFactura, v.NoEstacion, Format(v.Fecha, "yyyy-MM-dd"),
                        v.NombreFiscal, If(v.Consumido, "SI", "NO"), If(v.Consumido, Format(v.FechaConsumo, "yyyy-MM-dd"), ""), If(v.Consumido, CStr(v.EstacionConsumo), ""))
        Next
        MostrarReporte("rptReporteVales.rdlc", dt)
    End Sub

    ''' <summary>
    ''' What each customer bought in vouchers from the company chosen ("TODAS" for every one), used and left.
    ''' </summary>
    Private Sub ConsultaReporteClientesVales()
        dt_RptclientesVales = New DataTable
        For Each columna As String In {"Empresa", "RFC", "Cliente", "Vendidos", "Importe Vendido", "Consumidos", "Importe Consumido", "Pendientes", "Importe Pendiente"}
            dt_RptclientesVales.Columns.Add(columna)
        Next
        For Each c As wsFactura.ClienteVales In ws.ReporteClientesVales(cmbzonaRFC.Text)
            dt_RptclientesVales.Rows.Add(c.RFCEmpresa, c.RFC, c.NombreFiscal, c.Vendidos, Format(c.ImporteVendido, "0.00"), c.Consumidos,
                                         Format(c.ImporteConsumido, "0.00"), c.Pendientes, Format(c.ImportePendiente, "0.00"))
        Next
        RgGrid1.DataSource = dt_RptclientesVales
    End Sub

    ''' <summary>
    ''' Uses the voucher read at the station and date chosen; each one used is listed, a refusal is shown.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim resp As wsFactura.Resultado = ws.ConsumirVales(txtCodigoVale.Text, cmbEstaciones.SelectedValue, dtpFecha.Value, Usuario)
        If resp.Codigo = 0 Then
            ListBox2.Items.Add(resp.Mensaje)
        Else
            Mensaje(resp.Mensaje)
        End If
        txtCodigoVale.Clear()
        txtCodigoVale.Focus()
    End Sub

    ''' <summary>
    ''' A barcode reader ends the code with Enter.
    ''' </summary>
    Private Sub txtCodigoVale_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoVale.KeyDown
        If e.KeyData = Keys.Enter Then Button1.PerformClick()
    End Sub
#End Region

#Region "Timers"
    ''' <summary>
    ''' Keeps the notice page's text current.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If PantallaAviso Then
            Try
                lblAviso.Text = ws.ObtenerAviso
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The round trip to the server in lblping, with its light: green under 100 ms, orange under
    ''' 500 ms, red above or when the server does not answer.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Dim reloj As Stopwatch = Stopwatch.StartNew
        Try
            ws.EstaActivo()
            lblping.Text = reloj.ElapsedMilliseconds & " ms"
            lblping.ImageIndex = If(reloj.ElapsedMilliseconds < 100, 0, If(reloj.ElapsedMilliseconds < 500, 1, 2))
        Catch ex As Exception
            lblping.Text = "Sin respuesta"
            lblping.ImageIndex = 2
        End Try
    End Sub
#End Region

#Region "Apoderado y Anexo del Cliente (1)"
    ''' <summary>
    ''' The customer shown on the customer screen, as the service has it.
    ''' </summary>
    Private Function ClienteMostrado() As wsFactura.Cliente
        Cliente_Actual = ws.ObtieneClienteGARRIDOR(DatosCliente.txtRFC_CL.Text, 0, ctrCliente.TipoBusqueda.RFC)
        Return Cliente_Actual
    End Function

    Private Sub Cliente_BotonPresionado(Nombre As String) Handles Me.BotonPresionado
        If Lugar <> 1 Then Exit Sub
        Select Case Nombre
            Case "Apoderado"
                Apoderado_Actual = ws.ObtenerApoderado(ClienteMostrado.ID)
                Dim frm As New frmPopUpApoderado
                frm.CatalogoIdentificaciones = dtTiposIdentificacion
                frm.Apoderado = Apoderado_Actual
                frm.Cliente = Cliente_Actual.ID
                If RG.Controls.ModShared.MostrarPopUp(frm, True) = DialogResult.OK Then DatosCliente.RFCSeleccionado = Cliente_Actual.RFC
            Case "Anexo"
                Anexo_Actual = ws.ObtenerAnexo(ClienteMostrado.ID)
                Dim frm As New frmPopUpAnexo
                frm.Anexo = Anexo_Actual
                frm.Cliente = Cliente_Actual.ID
                RG.Controls.ModShared.MostrarPopUp(frm, True)
        End Select
    End Sub
#End Region

End Class
