' A user control that builds a promotion detail: the user picks a zone, a warehouse and a product,
' then enters a quantity and a comment. Each line goes into an in-memory DataTable bound to
' dgResultados. Changing the zone reloads the warehouses and starts a background product load,
' which restarts if the zone changes while it runs. Guardar rechecks stock for every line through
' ws, takes one promotion number, inserts the lines and raises Imprime. User messages leave only
' through the Mensaje event. Inicio binds the combos and builds the table's columns through
' Limpiar; until then the table has no columns.
Imports RG.Functions.General

Public Class usrPromociones
    ''' <summary>
    ''' Detail lines. Other members reach the columns by index (Item(0..2), Cells(0), Cells(2)), so
    ''' the column order ID PRODUCTO, PRODUCTOS, CANTIDAD must stay.
    ''' </summary>
    Private DataTable As New DataTable
    Private dataRow As DataRow
    ''' <summary>
    ''' Row index from the last cell click. The loops in Guardar declare a local fila that hides
    ''' this field.
    ''' </summary>
    Private fila As Integer = 0
    Private total As Double = 0
    ''' <summary>
    ''' The promotion number from ws.UltimaPromocion. The same value goes to every insert and to
    ''' PromocionesImprimir, so the report matches the saved batch.
    ''' </summary>
    Private ultimapromocion As Double = 0
    Public Event Mensaje(ByVal Texto As String)
    Public Event Imprime(ByVal Datos As DataTable, ByVal RutaReporte As String)
    ''' <summary>
    ''' Last reply from the stock check. "0" means the check passed; any other text is shown to the
    ''' user as the message.
    ''' </summary>
    Private ValidaExistencia As String = ""
#Region "Form"
    Public Sub Inicio()
        cmbZona.DisplayMember = "NombreCorto"
        cmbZona.ValueMember = "Empresa"
        cmbZona.DataSource = ModGlobal.CargarZonas

        ModGlobal.zona = cmbZona.SelectedValue
        cboContacto.DisplayMember = "DESCRIPCION"
        cboContacto.ValueMember = "Tipo"
        cboContacto.DataSource = ModGlobal.CargarContactoPromocion

        cambio_zona()

        Limpiar()

    End Sub
    ''' <summary>
    ''' Rebuilds the table from nothing, columns included, and rebinds it. The grid's columns are
    ''' regenerated from the table, so their format and visibility must be set again after each
    ''' bind.
    ''' </summary>
    Public Sub Limpiar()
        dgResultados.DataSource = Nothing
        txtCantidad.Text = ""
        txtComentarios.Text = ""
        fila = 0
        total = 0

        DataTable.Clear()
        DataTable.Rows.Clear()
        DataTable.Columns.Clear()

        DataTable.Columns.Add("ID PRODUCTO", Type.GetType("System.String"))
        DataTable.Columns.Add("PRODUCTOS", Type.GetType("System.String"))
        DataTable.Columns.Add("CANTIDAD", Type.GetType("System.Decimal"))

        dgResultados.DataSource = DataTable
        dgResultados.Columns("CANTIDAD").DefaultCellStyle.Format = "##,##0.00"
        dgResultados.Columns("CANTIDAD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dgResultados.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        ' The hidden column is still Cells(0), which the duplicate check, the stock checks and the
        ' inserts read.
        dgResultados.Columns("ID PRODUCTO").Visible = False

    End Sub
#End Region
#Region "Zona"
    Private Sub cmbZona2_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbZona.SelectedValueChanged
        cambio_zona()
    End Sub
    Public Sub cambio_zona()
        Try
            ' ModGlobal.zona follows cmbZona; a zero zone loads no warehouses or products.
            ModGlobal.zona = cmbZona.SelectedValue
            If ModGlobal.zona Then
                ModGlobal.CargaAlmacenes(ModGlobal.zona, cmbAlmacenDe)
                ' The product combo stays empty and disabled until the background load finishes,
                ' so no product from the previous zone can be picked.
                cmbProducto.DataSource = Nothing
                cmbProducto.Enabled = False
                ' While a load is running, no second one starts; RunWorkerCompleted sees that the
                ' zone changed and starts it again.
                If Not BackgroundWorker1.IsBusy Then
                    BackgroundWorker1.RunWorkerAsync(ModGlobal.zona)
                End If
            End If
        Catch ex As Exception
            RaiseEvent Mensaje("Ocurrio un error:" & ex.Message.ToString)
        End Try

    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Runs off the UI thread. It hands back the zone it loaded so the completion handler can
        ' compare it with the current zone.
        If e.Argument Then
            ModGlobal.CargaProductos(e.Argument)
        End If
        e.Result = e.Argument
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Example: a load for zone 3 is running and the user switches to zone 5. The result 3
        ' differs from 5, so a load for 5 starts and the combo stays disabled. After an error, it
        ' binds whatever ModGlobal.dtProd holds.
        If e.Error Is Nothing AndAlso Not Object.Equals(e.Result, ModGlobal.zona) AndAlso ModGlobal.zona Then
            BackgroundWorker1.RunWorkerAsync(ModGlobal.zona)
            Exit Sub
        End If
        cmbProducto.Enabled = True
        cmbProducto.DisplayMember = "Descripcion"
        cmbProducto.ValueMember = "Producto"
        cmbProducto.DataSource = ModGlobal.dtProd
    End Sub
#End Region
#Region "Boton Agregar Products"
    ''' <summary>
    ''' Enter moves focus to the next control, as Tab does.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, cmbAlmacenDe.KeyDown, cmbZona.KeyDown, cmbProducto.KeyDown, txtComentarios.KeyDown, txtCantidad.KeyDown, dtFecha.KeyDown, cboContacto.KeyDown
        If e.KeyCode = Keys.Enter Then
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

        If IsNumeric(txtCantidad.Text) = False Then
            RaiseEvent Mensaje("Cantidad invalida!")
            txtCantidad.Focus()
            Exit Sub
        End If

        ' The hidden IDs are compared as Double, so "010" and "10" count as the same product.
        For Each columna As DataGridViewRow In dgResultados.Rows
            If CDbl(columna.Cells(0).Value) = CDbl(cmbProducto.SelectedValue) Then
                RaiseEvent Mensaje("Este producto ya esta agregado en el detalle, favor de realizar la edicion!")
                txtCantidad.Focus()
                Exit Sub
            End If
        Next
        
            ' Checks stock in the source warehouse for the requested quantity before the line is
            ' added.
            ValidaExistencia = ws.VerificarExistencia_Transferencia(cmbAlmacenDe.SelectedValue, cmbProducto.SelectedValue, txtCantidad.Text)
            If ValidaExistencia <> "0" Then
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
        dataRow.Item(0) = cmbProducto.SelectedValue
        dataRow.Item(1) = cmbProducto.Text
        ' CInt rounds to an integer. IsNumeric accepts "2.5", which is stored as 2 because CInt
        ' rounds halves to even.
        dataRow.Item(2) = CInt(txtCantidad.Text)
        DataTable.Rows.Add(dataRow)
        dg.DataSource = DataTable
    End Sub
#End Region
#Region "Boton Guardar "
    Public Sub Guardar()
        ' A zone of zero means none is selected.
        If cmbZona.SelectedValue = 0 Then
            RaiseEvent Mensaje("Seleccione la zona!")
            cmbZona.Focus()
            Exit Sub
        End If
        If cmbAlmacenDe.Text = "" Then
            RaiseEvent Mensaje("Seleccione Almacen!")
            cmbAlmacenDe.Focus()
            Exit Sub
        End If
        If txtComentarios.Text = "" Then
            RaiseEvent Mensaje("Algun Comentario?")
            txtComentarios.Focus()
            Exit Sub
        End If
        If dgResultados.RowCount <= 0 Then
            RaiseEvent Mensaje("No hay productos agregados en detalle de promocion!")
            txtCantidad.Focus()
            Exit Sub
        End If
        ' Every line is checked before any insert. One line that now lacks stock stops the whole
        ' save.
        For Each fila As DataGridViewRow In dgResultados.Rows
            ValidaExistencia = ws.VerificarExistencia_Transferencia(cmbAlmacenDe.SelectedValue, fila.Cells(0).Value, fila.Cells(2).Value)
            If ValidaExistencia <> "0" Then
                RaiseEvent Mensaje(ValidaExistencia)
                txtCantidad.Focus()
                Exit Sub
            End If
        Next
        Dim insertadas As New List(Of DataRow)
        Try
        ultimapromocion = ws.UltimaPromocion()
            For Each fila As DataGridViewRow In dgResultados.Rows
                ws.InsertaPromocion(cmbAlmacenDe.SelectedValue, fila.Cells(0).Value, fila.Cells(2).Value, IDUsuario, txtComentarios.Text, dtFecha.Value, cboContacto.Text, ultimapromocion, DirectCast(Me.ParentForm, frmFidelidad).Usuario, chkMerma.CheckState)
                ' Records each row once its insert returns, so the Catch can drop it from the
                ' detail.
                insertadas.Add(CType(fila.DataBoundItem, DataRowView).Row)
            Next
            ' The detail is cleared once all inserts succeed, before the report; on an error only
            ' the lines not yet inserted stay for another attempt.
            Limpiar()
            insertadas.Clear()
            RaiseEvent Imprime(PromocionesImprimir(ultimapromocion), ModGlobal.Config.Paths.PathReportes & "rptPromocion.rdlc")
        Catch ex As Exception
            ' Example: with three lines, if the third insert throws, the first two are removed and
            ' the third stays. If the error comes from printing, insertadas is already empty, so
            ' nothing is removed.
            For Each insertada As DataRow In insertadas
                DataTable.Rows.Remove(insertada)
            Next
            RaiseEvent Mensaje("Ocurrio un error:" & ex.Message.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Moves the clicked line back into the inputs for editing. The row is removed so that
    ''' re-adding it passes the duplicate check.
    ''' </summary>
    Private Sub dgResultados_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgResultados.CellContentClick

        fila = dgResultados.CurrentCell.RowIndex
        cmbProducto.SelectedValue = dgResultados.Rows(fila).Cells(0).Value.ToString
        txtCantidad.Text = dgResultados.Rows(fila).Cells(2).Value.ToString
        DataTable.Rows.Remove(CType(dgResultados.Rows(fila).DataBoundItem, DataRowView).Row)
        txtCantidad.Focus()
    End Sub
    ''' <summary>
    ''' Changing the warehouse discards the detail, because its lines were stock-checked against the
    ''' previous warehouse.
    ''' </summary>
    Private Sub cmbAlmacenDe_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAlmacenDe.SelectedValueChanged
        Limpiar()

    End Sub
#End Region
End Class
