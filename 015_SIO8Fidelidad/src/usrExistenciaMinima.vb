''' <summary>
''' Shows a warehouse's product list with minimum stock and a REVISION column, lets the user change
''' one product's minimum stock, and saves a batch of inventory adjustments. Validation and result
''' texts go to the host through Mensaje, and the report table plus report path go out through
''' Imprime. Inicio binds the zones, then loads that zone's warehouses, then runs Consultar to fill
''' the grid. Picking a warehouse runs Consultar again. Editing a row stores its product id in
''' no_producto and opens the edit panel, and cmdGuardar_Click sends the new minimum. Guardar sends
''' every row's REVISION value tagged with one shared consecutive, ultimoajuste.
''' </summary>
Public Class usrExistenciaMinima
    Dim z, a, t, d, estado As Integer
    Dim n As String
    Dim fi, ff As DateTime
    Dim cargado As Boolean
    ''' <summary>
    ''' Product id of the row picked for editing, where 0 means none picked; cmdGuardar_Click
    ''' refuses to save while it is 0, and zone change, warehouse change and cancel reset it.
    ''' </summary>
    Dim no_producto As Integer = 0
    Dim numero_traspaso As Integer = 0
    ''' <summary>
    ''' Adjustment consecutive shared by every row of one Guardar batch; Inicio, Consultar and
    ''' Limpiar reset it to 0.
    ''' </summary>
    Dim ultimoajuste As Integer = 0

    Public Event Imprime(ByVal Datos As DataTable, ByVal RutaReporte As String)
    Public Event Mensaje(ByVal Texto As String)
    ''' <summary>
    ''' The order matters: the warehouse list needs the selected zone, and Consultar needs both
    ''' combos filled before it queries; Limpiar then hides the edit panel.
    ''' </summary>
    Public Sub Inicio()

        ultimoajuste = 0 'reinicia el consecutivo de ajuste de inventario visual - automaticamente se reemplazara con el siguiente consecutivo cuando se guarde 

        cmbZonas.DisplayMember = "NombreCorto"
        cmbZonas.ValueMember = "Empresa"
        ' DisplayMember and ValueMember are set before DataSource so the first binding already
        ' uses them; binding may also raise cmbZonas_SelectedValueChanged.
        cmbZonas.DataSource = CargarZonas()
        CargaAlmacenes(cmbZonas.SelectedValue, cmbAlmacen)
        Consultar()
        Limpiar()
    End Sub
    ''' <summary>
    ''' Runs the same "Consulta" query as Consultar into the shared dtb; a zone value of 0 skips the
    ''' query.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        If cmbZonas.SelectedValue <> 0 Then
            dtb = ExistenciaMinima(cmbZonas.SelectedValue, cmbAlmacen.SelectedValue, "Consulta", 0, 0)
        End If
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        With UsrDataGrid1
            .BotonExportarVisible = False
            .BotonNuevoVisible = False
            .BotonBorrarVisible = False
            .BotonImprimirVisible = False
            .DataSource = dtb
            ' Without Permiso5 the edit button is hidden, and the minimum and revision columns are
            ' hidden in both the data grid and the filter grid.
            If Permiso5 Then
                .BotonEditarVisible = True
            Else
                .BotonEditarVisible = False
                .dgDatos.Columns("EXISTENCIA_MINIMA").Visible = False
                .dgFiltros.Columns("EXISTENCIA_MINIMA").Visible = False
                .dgDatos.Columns("REVISION").Visible = False
                .dgFiltros.Columns("REVISION").Visible = False
            End If
            ' The grid stays editable so REVISION cells can be typed in, while the columns below
            ' are locked one by one.
            .dgDatos.ReadOnly = False
            .dgDatos.Columns("NOPRODUCTO").Visible = False
            .dgFiltros.Columns("NOPRODUCTO").Visible = False
            .dgDatos.Columns("ALMACEN").Visible = False
            .dgFiltros.Columns("ALMACEN").Visible = False
            .dgDatos.Columns("PRODUCTO").ReadOnly = True
            .dgDatos.Columns("EXISTENCIA_MINIMA").ReadOnly = True
        End With

        If UsrDataGrid1.dgDatos.RowCount > 0 Then
        End If
    End Sub
    ''' <summary>
    ''' Checks the warehouse and asks for confirmation. It then validates every REVISION cell before
    ''' inserting anything, inserts one adjustment per row, and raises Imprime with the adjustment
    ''' report.
    ''' </summary>
    Public Sub Guardar()
        Dim dr, dr1 As DataGridViewRow
        Dim resultado As String = ""
        'Verifica que el Almacen/Bodega tenga valor, de lo contrario muestra un mensaje al usuario para que verifique 
        If cmbAlmacen.SelectedValue = "" Then
            RaiseEvent Mensaje("Almacen no valido!")
            Exit Sub
        End If
        If MsgBox("Realmente desea realizar el Ajuste de Inventario?.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

        Else
            Exit Sub
        End If
        Try

            ' The first pass checks all rows before any insert, so one bad cell sends nothing. For
            ' example, with values 5 and "abc", Mensaje names the second product and no row is
            ' inserted.
            For Each dr In UsrDataGrid1.dgDatos.Rows()
                If IsNumeric(dr.Cells("REVISION").Value) = False Then
                    RaiseEvent Mensaje("El valor de inventario en el producto:" & dr.Cells("PRODUCTO").Value & " no es valido! (" & dr.Cells("REVISION").Value & ")")
                    Exit Sub
                End If
            Next
            'toma el ultimo numero de consecutivo para asignarlo a cada producto
            ultimoajuste = ws.ultimoajuste

            ' Every row is sent with the same consecutive fetched from ws just before this loop,
            ' so the whole batch shares one adjustment number.
            For Each dr1 In UsrDataGrid1.dgDatos.Rows()

                resultado = ws.InsertaAjuste(cmbAlmacen.SelectedValue, dr1.Cells("NOPRODUCTO").Value, dr1.Cells("REVISION").Value, IDUsuario, ultimoajuste)
                ' Only "1" counts as success; any other result stops the save before the report.
                If "1" <> resultado Then Throw New Exception("El ajuste del producto:" & dr1.Cells("PRODUCTO").Value & " no se guardo! (" & resultado & ")")

            Next

            ' The report data is asked for by today's date, formatted as year-month-day text, and
            ' by the current warehouse.
            RaiseEvent Imprime(AjustesImprimir(Now.ToString("yyyy-MM-dd"), cmbAlmacen.SelectedValue), Config.Paths.PathReportes + "rptAjuste.rdlc")

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
        ' Runs after a full save or a caught error, but not after the early exits above, so those
        ' keep the user's typed values.
        Inicio()
    End Sub
    Public Sub Consultar()
        ultimoajuste = 0 'reinicia el consecutivo de ajuste de inventario visual - automaticamente se reemplazara con el siguiente consecutivo cuando se guarde 
        ' A zone value of 0 leaves the grid as it was.
        If cmbZonas.SelectedValue <> 0 Then
            dtb = ExistenciaMinima(cmbZonas.SelectedValue, cmbAlmacen.SelectedValue, "Consulta", 0, 0)
            With UsrDataGrid1
                .BotonExportarVisible = False
                .BotonNuevoVisible = False
                .BotonBorrarVisible = False
                .BotonImprimirVisible = False
                .DataSource = dtb
                If Permiso5 Then
                    .BotonEditarVisible = True
                Else
                    .BotonEditarVisible = False
                    .dgDatos.Columns("EXISTENCIA_MINIMA").Visible = False
                    .dgFiltros.Columns("EXISTENCIA_MINIMA").Visible = False
                    .dgDatos.Columns("REVISION").Visible = False 'se oculta la revision
                    .dgFiltros.Columns("REVISION").Visible = False 'se oculta la revision
                End If
                .dgDatos.ReadOnly = False
                .dgDatos.Columns("NOPRODUCTO").Visible = False
                .dgFiltros.Columns("NOPRODUCTO").Visible = False
                .dgDatos.Columns("ALMACEN").Visible = False
                .dgFiltros.Columns("ALMACEN").Visible = False
                .dgDatos.Columns("PRODUCTO").ReadOnly = True
                .dgDatos.Columns("EXISTENCIA_MINIMA").ReadOnly = True
                ' Only REVISION remains editable, and its gray background marks it as the input
                ' column.
                .dgDatos.Columns("EXISTENCIA").ReadOnly = True
                .dgDatos.Columns("REVISION").DefaultCellStyle.BackColor = Color.LightGray
            End With
        Else
            Exit Sub
        End If
        If UsrDataGrid1.dgDatos.RowCount > 0 Then
        Else
        End If
    End Sub
    Public Sub Limpiar()
        visible_validar(False)
        ultimoajuste = 0 'reinicia el consecutivo de ajuste de inventario visual - automaticamente se reemplazara con el siguiente consecutivo cuando se guarde 
    End Sub

    ''' <summary>
    ''' Clears the chosen product and reloads the warehouses, which can in turn raise the warehouse
    ''' change and re-query.
    ''' </summary>
    Private Sub cmbZonas_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbZonas.SelectedValueChanged
        Try
            no_producto = 0
            CargaAlmacenes(cmbZonas.SelectedValue, cmbAlmacen)
            visible_validar(False)
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub visible_validar(ByVal accion As Boolean)
        lblInventarioMinimo.Visible = accion
        txtInventarioMinimo.Visible = accion
        cmdGuardar.Visible = accion
        cmdCancelar.Visible = accion
    End Sub

    ''' <summary>
    ''' Re-queries first, then drops any product chosen for editing, since it belonged to the
    ''' previous warehouse.
    ''' </summary>
    Private Sub cmbAlmacen_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cmbAlmacen.SelectedValueChanged
        Consultar()
        no_producto = 0
    End Sub

    ''' <summary>
    ''' Keeps the row's product id for cmdGuardar_Click and opens the panel with focus ready for
    ''' typing.
    ''' </summary>
    Private Sub UsrDataGrid1_Editar(ByVal dr As System.Windows.Forms.DataGridViewRow) Handles UsrDataGrid1.Editar
        lblInventarioMinimo.Text = "Existencia Minima: " & dr.Cells("PRODUCTO").Value
        no_producto = dr.Cells("NOPRODUCTO").Value
        visible_validar(True)
        txtInventarioMinimo.Focus()
    End Sub

    ''' <summary>
    ''' Checks the warehouse, then the chosen product, then the number, in that order. IsNumeric
    ''' accepts decimals, but CInt rounds them to the nearest even integer, so "4.5" is saved as 4
    ''' and "5.5" as 6.
    ''' </summary>
    Private Sub cmdGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGuardar.Click
        Try
            Dim resultado As String = ""
            'Verifica que el Almacen/Bodega tenga valor, de lo contrario muestra un mensaje al usuario para que verifique 
            If cmbAlmacen.SelectedValue = "" Then
                RaiseEvent Mensaje("Almacen no valido!")
                Exit Sub
            End If
            If no_producto = 0 Then
                RaiseEvent Mensaje("Producto no valido!")
                Exit Sub
            End If
            If IsNumeric(txtInventarioMinimo.Text) = False Then
                RaiseEvent Mensaje("Indique la Existencia Minima (ReORDEN) correctamente!")
                txtInventarioMinimo.Focus()
                Exit Sub
            End If
            resultado = ws.ActualizaExistencia(cmbAlmacen.SelectedValue, no_producto, CInt(txtInventarioMinimo.Text))
            ' Only "1" counts as success. Any other result shows no message and leaves the panel
            ' open with the typed value.
            If "1" = resultado Then
                RaiseEvent Mensaje("Existencia Minima (ReORDEN) Actualizada Correctamente!")
                visible_validar(False)
                txtInventarioMinimo.Text = ""
                lblInventarioMinimo.Text = "Inventario Minimo:"
                Consultar()
                txtInventarioMinimo.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Enter is turned into Tab, so pressing Enter in the textbox moves focus on instead of saving.
    ''' </summary>
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, txtInventarioMinimo.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Hides the panel and forgets the chosen product without calling ws, so nothing is saved.
    ''' </summary>
    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        visible_validar(False)
        no_producto = 0
        txtInventarioMinimo.Text = ""
        lblInventarioMinimo.Text = "Inventario Minimo:"
    End Sub
End Class
