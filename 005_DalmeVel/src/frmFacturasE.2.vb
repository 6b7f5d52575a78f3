' Drives the rentals grid dgrentas and the CtrDatos1 data control on this partial form.
' CtrDatos1's events fill the payment type and account boxes, store the current company, client
' and credit client, and enable the grid. Editing a quantity or total works back from the
' tax-inclusive total to subtotal, tax and unit price using Empresa_Actual.IVA, then refreshes the
' grand total in Label19. ObtenerTransacciones_Rentas turns each row with a product into a Ticket
' in the shared Transacciones list. Clicking a date cell opens a child month calendar whose
' selection is written back to the remembered row and column.
Imports DalmeVel.wsFactura

Partial Public Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

    Enum TipoBusqueda
        RFC
        ClienteUnico
    End Enum

    ''' <summary>
    ''' Resets the rentals state: the shared Transacciones list, every grid row, the folio and
    ''' company fields, the total label and the CtrDatos1 control.
    ''' </summary>
    Private Sub Limpiar3()
        Dim dts As New DataTable
        Transacciones.Clear()
        dgrentas.Rows.Clear()
        NoFactura = Nothing
        LetraFolio = ""
        RFCEmpresa = ""
        Label19.Text = "0.00"
        PrecioProd1 = Nothing
        CtrDatos1.Limpiar()
        txtTipo_Rentas.Clear()
        txtCuenta_Renta.Clear()
    End Sub

    ''' <summary>
    ''' Shows the payment type and account of entry 0 and enables the grid, which stays disabled
    ''' until a search succeeds.
    ''' </summary>
    Private Sub CtrDatos1_Busqueda_Correcta() Handles CtrDatos1.Busqueda_Correcta
        txtTipo_Rentas.Text = CtrDatos1.TipoPago(0)
        txtCuenta_Renta.Text = CtrDatos1.CuentaPago(0)
        dgrentas.Enabled = True
        clientecredito_actual = CtrDatos1.ClienteCredito
        cliente_actual = CtrDatos1.Cliente
    End Sub

    ''' <summary>
    ''' The company must be stored before rows are edited, because the grid handlers read
    ''' Empresa_Actual.IVA.
    ''' </summary>
    Private Sub CtrDatos1_Busqueda_Permitida() Handles CtrDatos1.Busqueda_Permitida
        Empresa_Actual = CtrDatos1.Empresa
        EstadoNuevo3()
    End Sub

    Private Sub CtrDatos1_Error_Datos(Mensaje1 As String) Handles CtrDatos1.Error_Datos
        Mensaje(Mensaje1)
    End Sub

    ''' <summary>
    ''' The chosen address index selects which payment type and account entry is shown.
    ''' </summary>
    Private Sub CtrDatos1_DireccionSeleccionada(ID As Integer) Handles CtrDatos1.DireccionSeleccionada
        txtTipo_Rentas.Text = CtrDatos1.TipoPago(ID)
        txtCuenta_Renta.Text = CtrDatos1.CuentaPago(ID)
    End Sub

    ''' <summary>
    ''' Selects the third tab and locks both CtrDatos1 and the grid.
    ''' </summary>
    Private Sub EstadoInicio3()
        TabControl1.SelectedIndex = 2
        QuitarBotones()
        Me.CtrDatos1.Deshabilita()
        dgrentas.Enabled = False
    End Sub

    Private Sub dgrentas_CellBeginEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgrentas.CellBeginEdit

        With dgrentas
            ' An empty IVA cell marks a row that has not been started, so defaults are set only
            ' once. A blank date gets the current timestamp.
            If CStr(.Rows(e.RowIndex).Cells("colIVA_Rentas").Value) = "" Then
                If CStr(.Rows(e.RowIndex).Cells("colFecha_Rentas").Value) = "" Then
                    .Rows(e.RowIndex).Cells("colFecha_Rentas").Value = Format(Now, "yyyy-MM-dd HH:mm:ss")
                End If

                .Rows(e.RowIndex).Cells("colUnidad_Rentas").Value = "Servicio"
                .Rows(e.RowIndex).Cells("colIVA_Rentas").Value = Empresa_Actual.IVA
            End If
        End With
    End Sub

    Private Sub dgrentas_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgrentas.CellContentClick
        If dgrentas.Columns(e.ColumnIndex).Name = "colFecha_Rentas" Then
            ' Mouse position is in screen coordinates; it is shifted 200 pixels up and converted
            ' to the parent form's client coordinates, where the popup is placed.
            MuestraEtiqueta_rentas(Me.ParentForm.PointToClient(New Point(MousePosition.X, MousePosition.Y - 200)), e.ColumnIndex, e.RowIndex)
        End If
    End Sub

    Private Sub dgrentas_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgrentas.CellEndEdit
        ' Any error while computing the row or the totals is shown to the user. The row keeps its
        ' earlier derived values.
        Try
            With dgrentas
                If .Columns(e.ColumnIndex).Name = "colCantidad_Rentas" Or .Columns(e.ColumnIndex).Name = "colTotal_Rentas" Then
                    With .Rows(e.RowIndex)
                        Try
                            ' A blank cell becomes 0 so the arithmetic below can run; any error
                            ' raised by the check is ignored.
                            If .Cells("colTotal_Rentas").Value = "" Then
                                .Cells("colTotal_Rentas").Value = 0
                            End If
                        Catch ex As Exception

                        End Try
                        Try
                            If .Cells("colCantidad_Rentas").Value = "" Then
                                .Cells("colCantidad_Rentas").Value = 0
                            End If
                        Catch ex As Exception

                        End Try

                        ' The entered total includes tax. Example: IVA 0.16 and total 116 give
                        ' subtotal 100 and tax 16; with quantity 4 the unit price is 25.
                        .Cells("colSubtotal_Rentas").Value = .Cells("colTotal_Rentas").Value / (1 + Empresa_Actual.IVA)
                        .Cells("colMontoIVA_Rentas").Value = .Cells("colTotal_Rentas").Value - .Cells("colSubtotal_Rentas").Value
                        ' A zero quantity gives price 0 instead of dividing by zero.
                        If .Cells("colCantidad_Rentas").Value <> 0 Then
                            .Cells("colPrecio_Rentas").Value = .Cells("colSubtotal_Rentas").Value / .Cells("colCantidad_Rentas").Value
                        Else
                            .Cells("colPrecio_Rentas").Value = 0
                        End If
                    End With
                    SumaTotales_Rentas()
                End If
            End With
        Catch ex As Exception
            Mensaje(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Adds the total cell of every grid row and writes the sum to Label19.
    ''' </summary>
    Private Sub SumaTotales_Rentas()
        Dim Total As Double
        With dgrentas
            For Each Renglon As DataGridViewRow In .Rows
                With Renglon
                    Total = Total + .Cells("colTotal_Rentas").Value
                End With
            Next
            Label19.Text = Total
        End With
    End Sub

    Private Sub dgrentas_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgrentas.CellValueChanged

        Try
            With dgrentas
                ' Changing the product or date resets the unit and IVA; any error in this handler
                ' is ignored.
                If .Columns(e.ColumnIndex).Name = "colProducto_Rentas" Or .Columns(e.ColumnIndex).Name = "colFecha_Rentas" Then

                    .Rows(e.RowIndex).Cells("colUnidad_Rentas").Value = "Servicio"
                    .Rows(e.RowIndex).Cells("colIVA_Rentas").Value = Empresa_Actual.IVA
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds Transacciones from scratch, skipping rows with an empty product. Transaccion,
    ''' IDProducto, TipoProducto and Unidad get the fixed values 999, 0, 0 and 3; the remaining
    ''' fields are copied from the row's cells.
    ''' </summary>
    Private Sub ObtenerTransacciones_Rentas()
        Transacciones.Clear()
        For Each renglon As DataGridViewRow In dgrentas.Rows
            If CStr(renglon.Cells("colProducto_Rentas").Value) <> "" Then
                Dim T As New Ticket
                With T
                    .Transaccion = 999
                    .Fecha = renglon.Cells("colFecha_Rentas").Value
                    .Producto = renglon.Cells("colProducto_Rentas").Value
                    .IDProducto = 0
                    .TipoProducto = 0
                    .Cantidad = renglon.Cells("colCantidad_Rentas").Value
                    .Unidad = 3
                    .PrecioUnitario = renglon.Cells("colPrecio_Rentas").Value
                    .IVA = renglon.Cells("colIVA_Rentas").Value
                    .MontoIVA = renglon.Cells("colMontoIVA_Rentas").Value
                    .Subtotal = renglon.Cells("colSubtotal_Rentas").Value
                    .Total = renglon.Cells("colTotal_Rentas").Value
                    .Predial = renglon.Cells("colPredial").Value
                End With
                Transacciones.Add(T)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Holds the calendar of the current popup; a new one replaces it on each date-cell click.
    ''' </summary>
    Private WithEvents btn1 As MonthCalendar

    Private Sub FechaSeleccionada_rentas(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs)
        ' Writes the picked day, without time, to the cell saved by MuestraEtiqueta_rentas, then
        ' closes the popup.
        dgrentas.Rows(Fila1).Cells(Columna1).Value = Format(btn1.SelectionRange.Start, "yyyy-MM-dd")
        frm1.Dispose()
    End Sub

    Sub MuestraEtiqueta_rentas(locacion As Point, col As Integer, fil As Integer)
        Try
            ' Any earlier popup is disposed first so only one is shown; an exception here is
            ' ignored.
            frm1.Dispose()
        Catch ex As Exception

        End Try
        btn1 = New MonthCalendar
        AddHandler btn1.DateSelected, AddressOf FechaSeleccionada_rentas
        With btn1
            .Dock = DockStyle.Fill
            .Font = New Font("Arial Rounded", 14)
            .Margin = New Padding(0)
        End With
        frm1 = New Form
        With frm1
            ' A non-top-level form can be added as a child control of the parent form.
            .TopLevel = False
            .FormBorderStyle = Windows.Forms.FormBorderStyle.None
            .Size = New Size(228, 165)
            .Padding = New Padding(0)
        End With
        frm1.Controls.Add(btn1)
        Me.ParentForm.Controls.Add(frm1)
        Dim x1 As Integer, y1 As Integer
        x1 = locacion.X
        y1 = locacion.Y
        frm1.Location = New Point(x1, y1)
        frm1.Show()
        frm1.BringToFront()
        ' Fila1 and Columna1 tell FechaSeleccionada_rentas which cell receives the date.
        Fila1 = fil
        Columna1 = col
    End Sub

End Class
