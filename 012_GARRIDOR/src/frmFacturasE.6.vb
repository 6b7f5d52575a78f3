Imports System.ComponentModel

''' <summary>
''' The members of frmFacturasE that the other pieces call and no piece held: start-up tables, the
''' side menu and tab handlers, the customer search (F4) worker, the screen states of the additives,
''' vouchers and manual-vouchers screens, the grids' transactions, and the invoice search actions.
''' </summary>
Partial Public Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

#Region "Inicio"
    ''' <summary>
    ''' ID/NOMBRE table of the stations permitted to Usuario.
    ''' </summary>
    Private Function Estaciones() As DataTable
        ' Columns are added without a type, so they hold strings. There is one row per station the
        ' service lists for Usuario.
        Dim dtEstaciones As New DataTable
        dtEstaciones.Columns.Add("ID")
        dtEstaciones.Columns.Add("NOMBRE")
        For Each est As wsFactura.Estacion In ws.ListaEstaciones_Desktop(Usuario)
            Dim renglon As DataRow = dtEstaciones.NewRow
            renglon("ID") = est.NoEstacion
            renglon("NOMBRE") = est.NombreEstacion
            dtEstaciones.Rows.Add(renglon)
        Next
        Return dtEstaciones
    End Function

    ''' <summary>
    ''' The columns of the gasoline-ticket grid, in the order AgregaTicket fills them.
    ''' </summary>
    Private Sub CrearTablaTickets()
        ' Each call builds a fresh table, dropping any earlier one. The columns are untyped
        ' (string) and positional, in the order given here.
        DtTickets = New DataTable
        For Each columna As String In {"Transaccion", "Fecha", "Producto", "Unidad", "Cantidad", "PrecioUnitario", "IVA", "MontoIVA", "Subtotal", "Total"}
            DtTickets.Columns.Add(columna)
        Next
    End Sub

    ''' <summary>
    ''' ID/NOMBRE table of a Clave/Valor list of the service.
    ''' </summary>
    Private Function TablaClaveValor(ByVal lista As wsFactura.CatalogoGenerico()) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("ID")
        dt.Columns.Add("NOMBRE")
        ' Rows.Add is positional: Clave goes to ID and Valor goes to NOMBRE.
        For Each c As wsFactura.CatalogoGenerico In lista
            dt.Rows.Add(c.Clave, c.Valor)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' Same ID/NOMBRE shape as Estaciones, built from the service's payment types.
    ''' </summary>
    Private Function TiposPagos() As DataTable
        Return TablaClaveValor(ws.ListaTipos)
    End Function

    Private Function Bancos() As DataTable
        Return TablaClaveValor(ws.ObtenerBancos)
    End Function

    ''' <summary>
    ''' Names must equal the buttons' text exactly; any other name is ignored. Captura Vales has no
    ''' EstadoInicio method, so it selects page 10 directly and empties the toolbar.
    ''' </summary>
    Private Sub MenuD_Click_Boton(ByVal Nombre As String) Handles MenuD.Click_Boton
        Select Case Nombre
            Case "Nueva Factura Gasolina" : EstadoInicio()
            Case "Nueva Factura Manual" : EstadoInicio9()
            Case "Nueva Factura Aditivos" : EstadoInicio5()
            Case "Nueva Factura Vales" : EstadoInicio6()
            Case "Busca Factura" : EstadoInicio2()
            Case "Clientes" : EstadoInicio1()
            Case "Configuracion" : EstadoInicio3()
            Case "Reportes" : EstadoInicio4()
            Case "Reporte Cliente Vales" : EstadoInicio8()
            Case "Captura Vales"
                TabControl1.SelectedIndex = 10
                QuitarBotones()
            Case "Factura Manual Vales" : EstadoInicio7()
        End Select
    End Sub

    ''' <summary>
    ''' The toolbar dispatch reads Lugar: it is the index of the page shown.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' This also runs when the EstadoInicio methods change the page, so Lugar always follows
        ' the visible tab.
        Lugar = TabControl1.SelectedIndex
    End Sub
#End Region

#Region "Busqueda de Clientes (F4)"
    ''' <summary>
    ''' The filter and its position are kept in fields because the worker is started without an
    ''' argument. A search asked for while one is running is not queued.
    ''' </summary>
    Private Sub busqueda_Buscar(ByVal Filtro As String, ByVal Tipo As Integer) Handles busqueda.Buscar
        _filtro = Filtro
        _tipo = Tipo
        If BackgroundWorker1.IsBusy = False Then
            ' Cargando disables the dialog's Buscar button until RunWorkerCompleted turns it back
            ' on.
            busqueda.Cargando = True
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Off the UI thread. _tipo is the filter's position in DatosCliente_Buscar's list (0 RFC,
    ''' 1 NOMBRE), which is the service's search mode.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' A new table is built on the worker thread and only handed to the grid in
        ' RunWorkerCompleted, which runs on the UI thread.
        dtB = New DataTable
        dtB.Columns.Add("RFC")
        dtB.Columns.Add("NOMBRE")
        For Each c As wsFactura.BusquedaCliente In ws.BuscaClientes(_filtro, _tipo)
            dtB.Rows.Add(c.RFC, c.NombreFiscal)
        Next
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' This runs on the UI thread. Even after an error, the dialog receives whatever dtB holds;
        ' the message is shown only after loading ends.
        busqueda.Datos = dtB
        busqueda.Cargando = False
        If e.Error IsNot Nothing Then Mensaje("Error al Buscar " & e.Error.Message)
    End Sub
#End Region

#Region "Aditivos (5), Vales (6), Vales Manual (12)"
    Private Sub EstadoInicio5()
        ' The additives page opens locked: its grid and data control stay disabled until
        ' EstadoNuevo5 runs.
        TabControl1.SelectedIndex = 5
        QuitarBotones()
        dgLubricantes.Enabled = False
        CtrDatos2.Deshabilita()
    End Sub

    Private Sub EstadoNuevo5()
        ' An empty RFCEmpresa means no valid station is chosen, so only the message is shown and
        ' the screen stays as it was.
        If CtrDatos2.Empresa.RFCEmpresa <> "" Then
            QuitarBotones()
            AgregarBoton("Cancelar", My.Resources.close, Nothing)
            AgregarBoton("Guardar e Imprimir", My.Resources.print_diskette, Nothing)
            AgregarBoton("Guardar", My.Resources.diskette, Nothing)
            dgLubricantes.Enabled = False
            CtrDatos2.Habilita()
            Limpiar5()
            Empresa_Actual = CtrDatos2.Empresa
        Else
            Mensaje("No Seleccionaste una Estacion Valida por favor Valida tu Seleccion")
        End If
    End Sub

    Private Sub Limpiar5()
        Transacciones.Clear()
        dgLubricantes.Rows.Clear()
        ' Nothing resets NoFactura to its type's default value.
        NoFactura = Nothing
        LetraFolio = ""
        RFCEmpresa = ""
        lblTotalL.Text = "0.00"
        CtrDatos2.Limpiar()
    End Sub

    Private Sub EstadoInicio6()
        TabControl1.SelectedIndex = 6
        QuitarBotones()
        dgVales.Enabled = False
        CtrDatos3.Deshabilita()
    End Sub

    ''' <summary>
    ''' Also loads the station's voucher settings into ConfEst, whose MontoMinimo the toolbar checks.
    ''' </summary>
    Private Sub EstadoNuevo6()
        If CtrDatos3.Empresa.RFCEmpresa <> "" Then
            QuitarBotones()
            AgregarBoton("Cancelar", My.Resources.close, Nothing)
            AgregarBoton("Guardar e Imprimir", My.Resources.print_diskette, Nothing)
            AgregarBoton("Guardar", My.Resources.diskette, Nothing)
            dgVales.Enabled = False
            CtrDatos3.Habilita()
            Limpiar6()
            Empresa_Actual = CtrDatos3.Empresa
            ' ConfEst is fetched again every time a voucher invoice starts, so it always belongs
            ' to the station just chosen.
            ConfEst = ws.ObtieneConfEst(Empresa_Actual.NoEstacion)
        Else
            Mensaje("No Seleccionaste una Estacion Valida por favor Valida tu Seleccion")
        End If
    End Sub

    Private Sub Limpiar6()
        Transacciones.Clear()
        dgVales.Rows.Clear()
        NoFactura = Nothing
        LetraFolio = ""
        RFCEmpresa = ""
        lblTotalV.Text = "0.00"
        lblTotalComision.Text = "0.00"
        CtrDatos3.Limpiar()
    End Sub

    Private Sub EstadoInicio7()
        ' The manual-vouchers screen is page 12.
        TabControl1.SelectedIndex = 12
        QuitarBotones()
        dgValesManual.Enabled = False
        CtrDatos5.Deshabilita()
    End Sub

    Private Sub EstadoNuevo7()
        If CtrDatos5.Empresa.RFCEmpresa <> "" Then
            QuitarBotones()
            AgregarBoton("Cancelar", My.Resources.close, Nothing)
            AgregarBoton("Guardar e Imprimir", My.Resources.print_diskette, Nothing)
            AgregarBoton("Guardar", My.Resources.diskette, Nothing)
            dgValesManual.Enabled = False
            CtrDatos5.Habilita()
            Limpiar7()
            Empresa_Actual = CtrDatos5.Empresa
            ConfEst = ws.ObtieneConfEst(Empresa_Actual.NoEstacion)
        Else
            Mensaje("No Seleccionaste una Estacion Valida por favor Valida tu Seleccion")
        End If
    End Sub

    Private Sub Limpiar7()
        Transacciones.Clear()
        dgValesManual.Rows.Clear()
        NoFactura = Nothing
        LetraFolio = ""
        RFCEmpresa = ""
        lblTotalVManual.Text = "0.00"
        lblTotalComisionManual.Text = "0.00"
        CtrDatos5.Limpiar()
    End Sub

    ''' <summary>
    ''' Rebuilds Transacciones from a grid: one ticket per row that has a quantity (the blank new row
    ''' is skipped). c names the grid's columns in the order Fecha, Producto, Unidad, Cantidad,
    ''' PrecioUnitario, IVA, MontoIVA, Subtotal, Total; Transaccion is the column given or the row number.
    ''' </summary>
    Private Sub LeerTransacciones(ByVal dg As DataGridView, ByVal colTransaccion As String, ByVal c As String())
        ' Clearing first makes a repeated read replace the ticket list rather than append to it.
        Transacciones.Clear()
        For Each r As DataGridViewRow In dg.Rows
            ' c(3) is the quantity column. CStr of an empty cell gives "", so rows without a
            ' quantity are skipped.
            If r.IsNewRow OrElse CStr(r.Cells(c(3)).Value) = "" Then Continue For
            Dim t As New wsFactura.Ticket
            With t
                ' With no Transaccion column, the third row gets 3. Otherwise Val reads the cell's
                ' leading number and gives 0 when there is none.
                .Transaccion = If(colTransaccion = "", r.Index + 1, Val(r.Cells(colTransaccion).Value))
                .Fecha = r.Cells(c(0)).Value
                .Producto = r.Cells(c(1)).Value
                ' Any unit text starting with "L" maps to 1; anything else, including an empty
                ' cell, maps to 0.
                .Unidad = IIf(CStr(r.Cells(c(2)).Value).StartsWith("L"), 1, 0)
                .Cantidad = r.Cells(c(3)).Value
                .PrecioUnitario = r.Cells(c(4)).Value
                .IVA = r.Cells(c(5)).Value
                .MontoIVA = r.Cells(c(6)).Value
                .Subtotal = r.Cells(c(7)).Value
                .Total = r.Cells(c(8)).Value
            End With
            Transacciones.Add(t)
        Next
    End Sub

    Private Sub ObtenerTransacciones()
        ' These are the additives grid's column names, in the order LeerTransacciones expects.
        LeerTransacciones(dgLubricantes, "colNumero", {"colFecha", "colTipo", "colUnidad", "colCantidad", "colPrecio", "colIva", "colMontoIva", "colSubTotal", "colTotal"})
    End Sub

    Private Sub ObtenerTransaccionesV()
        LeerTransacciones(dgVales, "NumeroVales", {"FechaVales", "DescripcionVales", "UnidadVales", "CantidadVales", "PrecioVales", "IVAVales", "MontoVales", "SubTotalVales", "TotalVales"})
    End Sub

    Private Sub ObtenerTransaccionesVManual()
        LeerTransacciones(dgValesManual, "NumeroValesManual", {"FechaValesManual", "DescripcionValesManual", "UnidadValesManual", "CantidadValesManual", "PrecioValesManual", "IVAValesManual", "MontoValesManual", "SubTotalValesManual", "TotalValesManual"})
    End Sub

    Private Sub ObtenerTransaccionesM()
        LeerTransacciones(dgManual, "colNumero1", {"colFecha1", "colDescripcion1", "colUnidad1", "colCantidad1", "colPrecio1", "colIVA1", "colMonto1", "colSubtotal1", "colTotal1"})
    End Sub
#End Region

#Region "Busqueda de Facturas (2), Reportes (3, 8)"
    Private Sub EstadoInicio2()
        TabControl1.SelectedIndex = 2
        QuitarBotones()
        ' The Consultar button appears only with the search permission. The previous result is
        ' cleared every time.
        If PermisoBuscarFactura Then AgregarBoton("Consultar", My.Resources.zoom1, Nothing)
        Historial = Nothing
        dgHistorial.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' The toolbar after a search: back, and the actions the user is permitted.
    ''' </summary>
    Private Sub EstadoConsulta()
        QuitarBotones()
        AgregarBoton("Regresar", My.Resources.close, Nothing)
        ' Regresar is always offered. Each other button depends on its own permission, and
        ' printing adds two buttons.
        If PermisoReenviarFactura Then AgregarBoton("Reenviar", My.Resources.document, Nothing)
        If PermisoCancelaFactura Then AgregarBoton("Cancelar", My.Resources.invoice_cancel, Nothing)
        If PermisoImprimeFactura Then
            AgregarBoton("Imprimir", My.Resources.print, Nothing)
            AgregarBoton("Imprimir Todas", My.Resources.print1, Nothing)
        End If
        If PermisoReimprimirVales Then AgregarBoton("Vales", My.Resources.check, Nothing)
        If PermisoReEmitirFactura Then AgregarBoton("ReEmitir", My.Resources.invoice_binoculars, Nothing)
    End Sub

    ''' <summary>
    ''' Colours the history rows by Estatus (column 0).
    ''' </summary>
    Private Sub ColoresGrid()
        For Each r As DataGridViewRow In dgHistorial.Rows
            ' Emitida is green and Cancelada is red. Any other value in column 0, including an
            ' empty one, is gold.
            Select Case CStr(r.Cells(0).Value)
                Case "Emitida" : r.DefaultCellStyle.BackColor = Color.LimeGreen
                Case "Cancelada" : r.DefaultCellStyle.BackColor = Color.Tomato
                Case Else : r.DefaultCellStyle.BackColor = Color.Gold
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Cancels through backConsultaFacturas (Busqueda_Cancelacion 1) behind the wait dialog and shows
    ''' the service's answer.
    ''' </summary>
    Private Sub CancelarFactura(ByVal rfc As String, ByVal letra As String, ByVal no As Integer)
        ' backConsultaFacturas reads these fields, and Busqueda_Cancelacion 1 picks cancellation.
        ' Both must be set before the worker starts.
        DatosCanc = New DatosCancelacion With {.RFC = rfc, .LetraFolio = letra, .Factura = no}
        Busqueda_Cancelacion = 1
        backConsultaFacturas.RunWorkerAsync()
        ' The worker is started before the modal wait dialog, so the dialog is already up while it
        ' runs. Mensaje shows the service's answer only after the dialog closes.
        frmEspera.ShowDialog()
        Mensaje(MensajeError)
    End Sub

    Private Sub EstadoInicio4()
        ' Reportes lives on page 3.
        TabControl1.SelectedIndex = 3
        QuitarBotones()
    End Sub

    Private Sub EstadoInicio8()
        TabControl1.SelectedIndex = 8
        QuitarBotones()
        AgregarBoton("Consultar", My.Resources.zoom1, Nothing)
        AgregarBoton("Exportar", My.Resources.document, Nothing)
    End Sub

    ''' <summary>
    ''' Writes the customer-vouchers report as CSV to the file chosen in sfd.
    ''' </summary>
    Private Sub Exportar()
        ' There must already be a consulted report. Without one, the user is told and nothing is
        ' written.
        If dt_RptclientesVales Is Nothing Then
            Mensaje("Consulte el reporte antes de exportarlo")
            Exit Sub
        End If
        If sfd.ShowDialog() = DialogResult.OK Then
            ' False overwrites an existing file. Encoding.UTF8 makes the writer start the file
            ' with a byte-order mark.
            Using w As New IO.StreamWriter(sfd.FileName, False, System.Text.Encoding.UTF8)
                ' The header line joins the column names without quotes.
                w.WriteLine(String.Join(",", dt_RptclientesVales.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each r As DataRow In dt_RptclientesVales.Rows
                    ' Every value is quoted, inner quotes are doubled, and DBNull becomes empty.
                    ' Example: A"B is written as "A""B".
                    w.WriteLine(String.Join(",", r.ItemArray.Select(Function(v) """" & CStr(If(IsDBNull(v), "", v)).Replace("""", """""") & """")))
                Next
            End Using
            Mensaje("Reporte Exportado Correctamente")
        End If
    End Sub
#End Region

End Class
