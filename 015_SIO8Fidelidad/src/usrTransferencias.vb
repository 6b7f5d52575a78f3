' Builds a stock transfer between two warehouses of a chosen zone and saves it through `ws`.
' Changing the zone passes it to the source and destination warehouse loaders, resets the detail
' grid, and starts a background product load that fills the product combo when it finishes. Each
' detail line is checked against `ws` before it is added, and clicking a grid row moves it back
' into the editing fields. `Guardar` validates the header and every line again, gets one transfer
' number, inserts each line under it, sends a mail and raises `Imprime` for the report; every user
' message goes out through `Mensaje`.
Imports System.Data.SqlClient
Public Class usrTransferencias

    ''' <summary>
    ''' Backing table for the detail grid. Column 0 holds the product id and column 2 the quantity,
    ''' and `btnAgregar_Click`, `Guardar` and the cell click handler all read those indexes.
    ''' `Limpiar` builds the columns, so it must run before any row is added.
    ''' </summary>
    Dim DataTable As New DataTable
    Dim dataRow As DataRow
    Dim fila As Integer = 0
    Dim total As Double = 0
    Dim ValidaExistencia As String = ""
    Dim UltimoTraspaso As Double = 0
    ''' <summary>
    ''' Set when the zone changes while a product load is still running, so the finished load can be
    ''' discarded and restarted for the current zone.
    ''' </summary>
    Dim ZonaPendiente As Boolean = False

    Public Event Mensaje(Texto As String)
    Public Event Imprime(Datos As DataTable, RutaReporte As String)

#Region "Metodos"

    Public Sub Inicio()
        cmbZona.DisplayMember = "NombreCorto"
        cmbZona.ValueMember = "Empresa"
        cmbZona.DataSource = CargarZonas()
        Limpiar()

    End Sub

    Public Sub Limpiar()
        dgResultados.DataSource = Nothing
        txtCantidad.Text = ""
        txtComentarios.Text = ""
        fila = 0
        total = 0
        ValidaExistencia = ""
        suma_productos = 0
        lblSumaProductos.Text = FormatNumber(suma_productos, 2)

        ' The columns are cleared too, so that re-adding them on every call does not fail on
        ' duplicate column names.
        DataTable.Clear()
        DataTable.Rows.Clear()
        DataTable.Columns.Clear()

        DataTable.Columns.Add("ID PRODUCTO", Type.GetType("System.String"))
        DataTable.Columns.Add("PRODUCTOS", Type.GetType("System.String"))
        DataTable.Columns.Add("CANTIDAD", Type.GetType("System.Decimal"))

        dgResultados.DataSource = DataTable


        ' This formatting can only be set after `DataSource` is assigned, because the grid
        ' generates its columns from the table.
        dgResultados.Columns("CANTIDAD").DefaultCellStyle.Format = "##,##0.00"
        dgResultados.Columns("CANTIDAD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgResultados.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

        dgResultados.Columns("ID PRODUCTO").Visible = False

        cmbAlmacenDe.Enabled = False

        ' The source warehouse combo is always disabled. Without `Permiso5` it is also hidden, but
        ' the value set by the zone load is still used.
        If Permiso5 = False Then
            cmbAlmacenDe.Visible = False
            Label1.Visible = False
        End If

    End Sub

#End Region

    Private Sub cmbZona2_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbZona.SelectedValueChanged
        Try
            zona = cmbZona.SelectedValue
            CargaAlmacenesCentral(zona, cmbAlmacenDe)
            CargaAlmacenes(zona, cmbAlmacenA)
            Limpiar()

            cmbProducto.DataSource = Nothing
            cmbProducto.Enabled = False

            ' Only one load can run at a time. A zone change during a load is queued here, and the
            ' completion handler then starts the new load.
            If BackgroundWorker1.IsBusy Then
                ZonaPendiente = True
            ElseIf Not zona = Nothing Then
                BackgroundWorker1.RunWorkerAsync(zona)
            End If

        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try
    End Sub

#Region "BackgroundWorker"

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        CargaProductos(e.Argument)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' A pending zone means this result belongs to a superseded zone, so it is not bound. A new
        ' load is started with the current `zona` instead.
        If ZonaPendiente Then
            ZonaPendiente = False
            If Not zona = Nothing Then BackgroundWorker1.RunWorkerAsync(zona)
            Exit Sub
        End If

        cmbProducto.Enabled = True

        cmbProducto.DisplayMember = "Descripcion"
        cmbProducto.ValueMember = "Producto"
        cmbProducto.DataSource = dtProd
    End Sub
#End Region

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown, txtCantidad.KeyDown, txtComentarios.KeyDown, cmbProducto.KeyDown, cmbZona.KeyDown, cmbAlmacenDe.KeyDown, cmbAlmacenA.KeyDown, dtFecha.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Makes Enter move focus to the next control, as Tab does.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub btnAgregar_Click(sender As Object, e As EventArgs) Handles btnAgregar.Click

        If txtComentarios.Text = "" Then
            RaiseEvent Mensaje("Algun comentario?")
            txtComentarios.Focus()
            Exit Sub
        End If

        If cmbProducto.Text = "" Then
            RaiseEvent Mensaje("Producto invalido!")
            cmbProducto.Focus()
            Exit Sub
        End If

        If Not IsNumeric(txtCantidad.Text) Then
            RaiseEvent Mensaje("Cantidad invalida!")
            txtCantidad.Focus()
            Exit Sub
        End If

        ' Compares ids as `Double`, so text "15" in the row matches a selected value of 15. To
        ' edit an existing line, click it in the grid instead, which removes it.
        For Each dataGridRow As DataGridViewRow In dgResultados.Rows
            If CDbl(dataGridRow.Cells(0).Value) = CDbl(cmbProducto.SelectedValue) Then
                RaiseEvent Mensaje("Este producto ya esta agregado en el detalle, favor de realizar la edicion!")
                txtCantidad.Focus()
                Exit Sub
            End If
        Next

        ' `ws` answers "0" to accept the line. Any other text is shown to the user as the reason
        ' it was rejected.
        ValidaExistencia = ws.VerificarExistencia_Transferencia(cmbAlmacenDe.SelectedValue, cmbProducto.SelectedValue, txtCantidad.Text)
        If Not ValidaExistencia = "0" Then
            RaiseEvent Mensaje(ValidaExistencia)
            txtCantidad.Focus()
            Exit Sub
        End If


        llenar_dataGrid(dgResultados)
        cmbProducto.Focus()
        txtCantidad.Text = ""

    End Sub

    Public Sub llenar_dataGrid(ByVal dg As DataGridView)

        dataRow = DataTable.NewRow

        dataRow(0) = cmbProducto.SelectedValue
        dataRow(1) = cmbProducto.Text
        ' The quantity is stored as an `Integer` through `CInt`, so text "3.7" is saved as 4.
        dataRow(2) = CInt(txtCantidad.Text)

        DataTable.Rows.Add(dataRow)
        dg.DataSource = DataTable

        suma_productos += txtCantidad.Text
        lblSumaProductos.Text = FormatNumber(suma_productos, 2)
    End Sub

    Public Sub Guardar()

        ' A zone value of 0 is treated as no selection.
        If cmbZona.SelectedValue = 0 Then
            RaiseEvent Mensaje("Seleccione la Zona!")
            cmbZona.Focus()
            Exit Sub
        End If
        If cmbAlmacenDe.Text = "" Then
            RaiseEvent Mensaje("Seleccione Almacen Origen")
            cmbAlmacenDe.Focus()
            Exit Sub
        End If

        If cmbAlmacenA.Text = "" Then
            RaiseEvent Mensaje("Seleccione Almacen Destino")
            cmbAlmacenA.Focus()
            Exit Sub
        End If

        If cmbAlmacenDe.SelectedValue = cmbAlmacenA.SelectedValue Then
            RaiseEvent Mensaje("No se pueden hacer transferencias a un mismo almacen!")
            cmbAlmacenA.Focus()
            Exit Sub
        End If

        If txtComentarios.Text = "" Then
            RaiseEvent Mensaje("Algun Comentario?")
            txtComentarios.Focus()
            Exit Sub
        End If

        If dgResultados.RowCount <= 0 Then
            RaiseEvent Mensaje("No hay productos agregados en detalle de compra!")
            txtCantidad.Focus()
            Exit Sub
        End If

        ' Every line is checked again, because stock may have changed since the line was added.
        For Each dataGridRow As DataGridViewRow In dgResultados.Rows
            ValidaExistencia = ws.VerificarExistencia_Transferencia(cmbAlmacenDe.SelectedValue, dataGridRow.Cells(0).Value, dataGridRow.Cells(2).Value)
            If Not ValidaExistencia = "0" Then
                RaiseEvent Mensaje(ValidaExistencia)
                txtCantidad.Focus()
                Exit Sub
            End If
        Next

        ' One transfer number is fetched before the inserts. It is shared by every line, the mail
        ' and the printed report.
        UltimoTraspaso = ws.UltimoTraspaso()

        For Each dataGridRow As DataGridViewRow In dgResultados.Rows
            ' `ParentForm` must be a `frmFidelidad`, or `CType` throws here.
            ws.spInsertaTransferencia(cmbAlmacenDe.SelectedValue, cmbAlmacenA.SelectedValue, dataGridRow.Cells(0).Value, dataGridRow.Cells(2).Value, IDUsuario, dtFecha.Value, CType(ParentForm, frmFidelidad).Usuario, My.Computer.Name, txtComentarios.Text, UltimoTraspaso)
        Next

        ws.EnviarCorreo(UltimoTraspaso, UCase(CType(ParentForm, frmFidelidad).Usuario), My.Computer.Name, dtFecha.Value, txtComentarios.Text, "Alta de Traspaso")

        RaiseEvent Imprime(TraspasoImprimir(UltimoTraspaso), Config.Paths.PathReportes & "rptTransferencia.rdlc")

    End Sub

    Private Sub dgResultados_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgResultados.CellContentClick
        fila = dgResultados.CurrentCell.RowIndex
        ' The row's values are read before its `DataRow` is removed. The running total drops by
        ' this row's quantity, for example from 10 to 7 for a quantity of 3. Product and quantity
        ' then return to the inputs, and `btnAgregar` re-adds them after running its checks again.
        suma_productos -= dgResultados.Rows(fila).Cells(2).Value.ToString
        lblSumaProductos.Text = FormatNumber(suma_productos, 2)
        cmbProducto.SelectedValue = dgResultados.Rows(fila).Cells(0).Value.ToString
        txtCantidad.Text = dgResultados.Rows(fila).Cells(2).Value.ToString
        ' `DataBoundItem` gives the `DataRowView`. Removing its row from the table also removes
        ' the line from the bound grid.
        DataTable.Rows.Remove(CType(dgResultados.Rows(fila).DataBoundItem, DataRowView).Row)
        txtCantidad.Focus()

    End Sub

End Class
