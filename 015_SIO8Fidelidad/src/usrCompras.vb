''' <summary>
''' A purchases query screen: it filters purchases by zone, warehouse, date range and provider,
''' shows the rows in a grid and passes messages and print requests to the hosting form through the
''' Mensaje and Imprime events. Inicio must run first to fill the zones and reset the filters.
''' Consultar copies the selections into fields, validates them and starts BackgroundWorker1. DoWork
''' fills the shared dtb off the UI thread, and RunWorkerCompleted binds and formats it. The
''' provider filter is exchanged with a catalog dialog through shared module values.
''' </summary>
Public Class usrCompras

#Region "Declaraciones"

    Public Event Imprime(Datos As DataTable, RutaReporte As String)
    Public Event Mensaje(Texto As String)

    ''' <summary>
    ''' Consultar copies the zone and warehouse values into z and a and the date range into fi and
    ''' ff. DoWork then reads these fields rather than the controls, which WinForms does not allow
    ''' from the worker thread.
    ''' </summary>
    Dim z As Integer
    Dim a As Integer
    Dim t As Integer
    Dim n As String
    Dim fi As Date
    Dim ff As Date
#End Region

#Region "Variables"
    Dim formulariocargado As Boolean = False
    Dim cargado As Boolean = False

#End Region

#Region "Declaraciones"

    Public Sub Inicio()
        cmbZonas.DisplayMember = "NombreCorto"
        cmbZonas.ValueMember = "Empresa"
        cmbZonas.DataSource = CargarZonas()
        z = 0
        a = 0
        t = 0
        n = ""
        ' Format yields a string that is converted back to Date, so the time is dropped. Run at
        ' 15:00, fi becomes midnight yesterday and ff midnight today.
        fi = Format(DateAdd(DateInterval.Day, -1, Now), "yyyy-MM-dd")
        ff = Format(Now, "yyyy-MM-dd")

        ' Clears the warehouse list and the provider before the warehouses for the selected zone
        ' are loaded.
        Limpiar2()
        CargaAlmacenesCentral(cmbZonas.SelectedValue, cmbAlmacenes)
        cmbAlmacenes.Enabled = False

        cargado = True
    End Sub

    ''' <summary>
    ''' Assigning cmbZonas.DataSource in Inicio can also raise this, so the warehouses may load more
    ''' than once. A load error goes to Mensaje.
    ''' </summary>
    Private Sub cmbZonas_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbZonas.SelectedValueChanged
        Try
            CargaAlmacenesCentral(cmbZonas.SelectedValue, cmbAlmacenes)
        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try

    End Sub

#End Region

#Region "Procedimientos"

    Private Sub Limpiar2()
        ModGlobal.suma_productos = 0
        txtProveedor.Text = "TODOS"
        ModGlobal.intProveedor = 0

        cmbAlmacenes.DataSource = Nothing
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Runs on the worker thread. The result goes to the shared dtb, which RunWorkerCompleted
        ' reads.
        dtb = Compras(z, a, fi, ff, CStr(intProveedor))
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' If Compras threw, the grid keeps its previous data.
        If e.Error IsNot Nothing Then
            RaiseEvent Mensaje(e.Error.Message)
            Return
        End If
        With UsrDataGrid1
            .BotonExportarVisible = False
            .BotonNuevoVisible = False
            .BotonBorrarVisible = False
            .BotonEditarVisible = False
            .BotonImprimirVisible = True
            .DataSource = dtb
            ' This needs at least six result columns. Each width is set the same on dgFiltros and
            ' dgDatos.
            .dgFiltros.Columns(0).Width = 100
            .dgDatos.Columns(0).Width = 100
            .dgFiltros.Columns(1).Width = 100
            .dgDatos.Columns(1).Width = 100
            .dgFiltros.Columns(2).Width = 100
            .dgDatos.Columns(2).Width = 100
            .dgFiltros.Columns(3).Width = 500
            .dgDatos.Columns(3).Width = 500
            .dgFiltros.Columns(4).Width = 150
            .dgDatos.Columns(4).Width = 150
            .dgFiltros.Columns(5).Width = 200
            .dgDatos.Columns(5).Width = 200
            .dgDatos.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .dgDatos.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .dgDatos.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .dgDatos.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' With two decimals, 1234.5 is shown as 1,234.50.
            .lblTotalProductos.Text = "Total de Articulos: " & FormatNumber(suma_productos, 2)
            .lblTotalSumatoria.Text = ""
        End With
        ' And evaluates every operand. The warning appears only when a positive zone and warehouse
        ' are selected.
        If UsrDataGrid1.dgDatos.RowCount <= 0 And cmbAlmacenes.SelectedValue > 0 And cmbZonas.SelectedValue > 0 Then
            RaiseEvent Mensaje("No hay compras registradas con estos parametros!")
        End If
    End Sub

    Public Sub Consultar()

        z = cmbZonas.SelectedValue
        a = cmbAlmacenes.SelectedValue
        fi = Format(dtFI.Value, "yyyy-MM-dd")
        ff = Format(dtFF.Value, "yyyy-MM-dd")

        If z <= 0 Then
            RaiseEvent Mensaje("Seleccione la zona!")
            Return
        End If
        If a <= 0 Then
            RaiseEvent Mensaje("Seleccione el almacen!")
            Return
        End If
        ' Both dates have no time part, so the same day on both pickers passes.
        If fi > ff Then
            RaiseEvent Mensaje("Le fecha inicial no puede ser mayor a la final!")
            Exit Sub
        End If

        If cmbAlmacenes.SelectedValue <> 0 Then
            ' RunWorkerAsync throws if a previous query is still running, so the user is asked to
            ' wait.
            If BackgroundWorker1.IsBusy Then
                RaiseEvent Mensaje("Se esta procesando una busqueda espere un segundo...")
            Else
                BackgroundWorker1.RunWorkerAsync()
            End If
        End If

    End Sub

    Private Sub UsrDataGrid1_Imprimir(ByVal dr As System.Windows.Forms.DataGridViewRow) Handles UsrDataGrid1.Imprimir

        Try
            ' Needs a "Compra" cell in the row. Any failure is reported through Mensaje and
            ' Imprime is not raised.
            RaiseEvent Imprime(CompraImprimir(dr.Cells("Compra").Value), Config.Paths.PathReportes & "rptCompra.rdlc")
        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try
    End Sub

#End Region

    Private Sub btnProveedor_Click_1(sender As System.Object, e As System.EventArgs) Handles btnProveedor.Click
        ' The catalog dialog is driven by shared values: formulario_origen picks the catalog, and
        ' zona passes the zone. After it closes, intProveedor and strProveedor hold the choice.
        formulario_origen = "Proveedor:"
        zona = cmbZonas.SelectedValue
        Dim obj As New frmCatalogo
        obj.ShowDialog()
        obj.Dispose()
        txtProveedor.Text = strProveedor
        If intProveedor = 0 Then
            txtProveedor.Text = "TODOS"
        Else
            txtProveedor.Text = strProveedor
        End If
    End Sub

End Class
