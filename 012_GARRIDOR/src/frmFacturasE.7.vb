''' <summary>
''' The members of frmFacturasE behind the invoice screens (gasoline tickets 0, additives 5, vouchers
''' 6, manual 9, manual vouchers 12): the save through frmPopUpGuardaFactura, the direct print, the
''' events of their data controls and grids (defaults, totals, price look-up, the date pop-up), and the
''' pop-up members ctrDatos calls on its window.
''' </summary>
Partial Public Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

#Region "Guardar e Imprimir"
    ''' <summary>
    ''' The data control (station and customer) of the screen shown.
    ''' </summary>
    Private Function DatosActuales() As ctrDatos
        Select Case Lugar
            Case 5 : Return CtrDatos2
            Case 6 : Return CtrDatos3
            Case 9 : Return CtrDatos4
            Case 12 : Return CtrDatos5
            Case Else : Return CtrDatos1
        End Select
    End Function

    ''' <summary>
    ''' Asks the payment in frmPopUpGuardaFactura and saves Transacciones as the invoice of the station
    ''' and customer of the screen. The header amounts are the sums of the lines; voucher lines take
    ''' the station's next voucher numbers (ConfEst.ValeActual on). On success keeps the folio for the
    ''' print, queues the e-mail to the addresses checked, and returns True.
    ''' </summary>
    Private Function Guardar() As Boolean
        Dim fGuardaFactura As New frmPopUpGuardaFactura
        fGuardaFactura.Tipos = dtTipos
        fGuardaFactura.Bancos = dtBancos
        fGuardaFactura.Vales = (Lugar = 6 Or Lugar = 12)
        Guardar = False
        If RG.Controls.ModShared.MostrarPopUp(fGuardaFactura, False) = DialogResult.OK Then
            Try
                If Transacciones.Count > 0 Then
                    Dim datos As ctrDatos = DatosActuales()
                    Dim dir As wsFactura.Direccion = datos.Direccion_Actual
                    Dim enc As New wsFactura.FacturaEnc
                    With enc
                        .LetraFolio = Empresa_Actual.LetraEfectivo
                        .NoEmpresa = Empresa_Actual.NoEmpresa
                        .NombreEmpresa = Empresa_Actual.NombreEmpresa
                        .DireccionEmpresa = Empresa_Actual.DireccionEmpresa
                        .CiudadEmpresa = Empresa_Actual.CiudadEmpresa
                        .CPEmpresa = Empresa_Actual.CPEmpresa
                        .RFCEmpresa = Empresa_Actual.RFCEmpresa
                        .NoEstacion = Empresa_Actual.NoEstacion
                        .NombreEstacion = Empresa_Actual.NombreEstacion
                        .ClaveSIIC = Empresa_Actual.ClaveSIIC
                        .DireccionEstacion = Empresa_Actual.DireccionEstacion
                        .CiudadEstacion = Empresa_Actual.CiudadEstacion
                        .CPEstacion = Empresa_Actual.CPEstacion
                        .ClienteUnico = datos.Cliente.ClienteUnico
                        .NombreFiscal = datos.ClienteCredito.NombreFiscal
                        .RFC = datos.Cliente.RFC
                        .Direccion = dir.Calle & ", " & dir.NoInterior & ", " & dir.NoExterior & ", " & dir.Colonia
                        .CiudadCliente = dir.Ciudad
                        .CPCliente = dir.CP
                        .TipoPago = fGuardaFactura.TipoPago
                        .CuentaPago = fGuardaFactura.CuentaPago
                        .Tipo = Lugar   ' the screen the invoice comes from: 0 tickets, 5 aditivos, 6 vales, 9 manual, 12 vales manual
                        .Observaciones = fGuardaFactura.Observaciones
                        .Estatus = 0
                        .MaquinaAlta = My.Computer.Name
                        .UsuarioAlta = Usuario
                        .IVA = Empresa_Actual.IVA
                    End With

                    Dim detalle As New List(Of wsFactura.FacturaDet)
                    Dim vale As Integer = ConfEst.ValeActual
                    For Each t As wsFactura.Ticket In Transacciones
                        Dim det As New wsFactura.FacturaDet
                        With det
                            .Partida = detalle.Count + 1
                            .Transaccion = t.Transaccion
                            .Producto = t.IDProducto
                            .TipoProd = t.TipoProducto
                            .Descripcion = t.Producto
                            .Unidad = t.Unidad
                            .Cantidad = t.Cantidad
                            .PrecioU = t.PrecioUnitario
                            .IVA = t.IVA
                            .MontoIVA = t.MontoIVA
                            .Subtotal = t.Subtotal
                            .Total = t.Total
                            If Lugar = 6 Or Lugar = 12 Then
                                .ValesIni = vale + 1
                                vale += t.Cantidad
                                .ValesFin = vale
                            End If
                        End With
                        enc.MontoIVA += t.MontoIVA
                        enc.Subtotal += t.Subtotal
                        enc.Total += t.Total
                        detalle.Add(det)
                    Next

                    Dim resp As wsFactura.Resultado = ws.GuardaFactura(enc, detalle.ToArray(), fGuardaFactura.IDTipoPago, fGuardaFactura.Banco, fGuardaFactura.Referencia)
                    If resp.Codigo = 0 Then
                        NoFactura = resp.NoFactura
                        LetraFolio = resp.LetraFolio
                        RFCEmpresa = resp.RfcEmpresa
                        ' A failure to queue an e-mail does not undo the save.
                        For Each correo As String In datos.Correos_Sel
                            Try
                                ws.AgregarEnvio(LetraFolio, NoFactura, correo, RFCEmpresa)
                            Catch ex As Exception
                            End Try
                        Next
                        Mensaje("Se ha Guardado Correctamente la Factura " & LetraFolio & "-" & NoFactura)
                        Guardar = True
                    Else
                        Mensaje("Ocurrio un Error Codigo: " & resp.Codigo & ", " & resp.Mensaje)
                        FLogs.Escribe(resp.Excepcion, FLogs.TipoLogEnum.DEBUG)
                    End If
                Else
                    Mensaje("Capture al menos 1 concepto a facturar")
                End If
            Catch ex As Exception
                Mensaje("Error: " & ex.Message)
            End Try
        End If
        fondo.Dispose()
    End Function

    ''' <summary>
    ''' Prints the invoice RFCEmpresa/LetraFolio/NoFactura on the default printer through the report
    ''' viewer (rptFactura.rdlc, or rptFacturaCFDI.rdlc with CFDI), as the search screen prints it.
    ''' </summary>
    Private Sub ImprimirDirecto()
        If Salir Then
            MsgBox("Su factura no ha sido emitida todavia, por favor revisela dentro de 1 minuto")
        Else
            MostrarReporte(If(CFDI, "rptFacturaCFDI.rdlc", "rptFactura.rdlc"), TablaFacturaHistorial(RFCEmpresa, LetraFolio, NoFactura))
        End If
    End Sub

    ''' <summary>
    ''' Called late-bound by ctrDatos (address picker): the pop-up over a dimmed backdrop, and the
    ''' backdrop's removal.
    ''' </summary>
    Public Function MostrarPopUp2(frm As Form) As DialogResult
        Return RG.Controls.ModShared.MostrarPopUp(frm, False)
    End Function

    Public Sub QuitarFondo()
        fondo.Dispose()
    End Sub
#End Region

#Region "Datos de Aditivos (CtrDatos2), Vales (CtrDatos3) y Vales Manual (CtrDatos5)"
    Private Sub CtrDatos2_Busqueda_Correcta() Handles CtrDatos2.Busqueda_Correcta
        dgLubricantes.Enabled = True
    End Sub

    Private Sub CtrDatos2_Busqueda_Permitida() Handles CtrDatos2.Busqueda_Permitida
        Empresa_Actual = CtrDatos2.Empresa
        EstadoNuevo5()
    End Sub

    Private Sub CtrDatos3_Busqueda_Correcta() Handles CtrDatos3.Busqueda_Correcta
        CargarVales(dgVales, CtrDatos3, lblComision)
    End Sub

    Private Sub CtrDatos3_Busqueda_Permitida() Handles CtrDatos3.Busqueda_Permitida
        Empresa_Actual = CtrDatos3.Empresa
        EstadoNuevo6()
    End Sub

    Private Sub CtrDatos5_Busqueda_Correcta() Handles CtrDatos5.Busqueda_Correcta
        CargarVales(dgValesManual, CtrDatos5, lblComisionManual)
    End Sub

    Private Sub CtrDatos5_Busqueda_Permitida() Handles CtrDatos5.Busqueda_Permitida
        Empresa_Actual = CtrDatos5.Empresa
        EstadoNuevo7()
    End Sub

    Private Sub CtrDatos_Error_Datos(ByVal Mensaje1 As String) Handles CtrDatos2.Error_Datos, CtrDatos3.Error_Datos, CtrDatos5.Error_Datos
        Mensaje(Mensaje1)
    End Sub

    ''' <summary>
    ''' The voucher grids let no rows be added: they get one row per voucher the station sells, and
    ''' the user types how many of each. Shows the customer's commission (%).
    ''' </summary>
    Private Sub CargarVales(ByVal dg As DataGridView, ByVal datos As ctrDatos, ByVal lblComisionCte As Label)
        dg.Rows.Clear()
        For Each v As wsFactura.Ticket In ws.ObtenerValesXEstacion(Empresa_Actual.NoEstacion)
            ' Columns: Fecha, PrecioReal (face value), Cantidad, Numero, Descripcion, Unidad, Precio, IVA,
            ' MontoIVA, SubTotal, Total, PrecioGasolina, IEPS.
            dg.Rows.Add(Format(Now, "yyyy-MM-dd HH:mm:ss"), v.Total, "", dg.Rows.Count + 1, v.Producto, "Pza",
                        Math.Round(v.Total / (1 + v.IVA), 4), v.IVA, "", "", "", "", "")
        Next
        lblComisionCte.Text = Format(datos.Cliente.Comision, "0.00")
        dg.Enabled = True
    End Sub
#End Region

#Region "Totales de los grids"
    ''' <summary>
    ''' A number from a grid cell; an empty cell is 0.
    ''' </summary>
    Private Shared Function Num(ByVal valor As Object) As Decimal
        If valor Is Nothing OrElse IsDBNull(valor) OrElse CStr(valor) = "" Then Return 0
        Return CDec(valor)
    End Function

    ''' <summary>
    ''' The IVA of a line whose total includes it: Subtotal = Total / (1 + IVA) to cents, MontoIVA the
    ''' rest, unit price the Subtotal per unit to 4 decimals. Gives {Precio, MontoIVA, Subtotal}.
    ''' </summary>
    Private Shared Function DesglosaIVA(ByVal total As Decimal, ByVal cantidad As Decimal, ByVal iva As Decimal) As Decimal()
        Dim subtotal As Decimal = Math.Round(total / (1 + iva), 2)
        Return {If(cantidad = 0, 0D, Math.Round(subtotal / cantidad, 4)), total - subtotal, subtotal}
    End Function

    ''' <summary>
    ''' Defaults of a new additives row (empty IVA): its number, the time, pieces and the station's IVA.
    ''' </summary>
    Private Sub dgLubricantes_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles dgLubricantes.CellBeginEdit
        With dgLubricantes.Rows(e.RowIndex)
            If CStr(.Cells("colIva").Value) = "" Then
                .Cells("colNumero").Value = e.RowIndex + 1
                .Cells("colFecha").Value = Format(Now, "yyyy-MM-dd HH:mm:ss")
                .Cells("colUnidad").Value = "Pza"
                .Cells("colIva").Value = Empresa_Actual.IVA
            End If
        End With
    End Sub

    ''' <summary>
    ''' Quantity or total typed: the line's IVA is broken out and the invoice total summed.
    ''' </summary>
    Private Sub dgLubricantes_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgLubricantes.CellEndEdit
        Dim columna As String = dgLubricantes.Columns(e.ColumnIndex).Name
        If columna = "colCantidad" Or columna = "colTotal" Then
            With dgLubricantes.Rows(e.RowIndex)
                Dim r = DesglosaIVA(Num(.Cells("colTotal").Value), Num(.Cells("colCantidad").Value), Num(.Cells("colIva").Value))
                .Cells("colPrecio").Value = r(0)
                .Cells("colMontoIva").Value = r(1)
                .Cells("colSubTotal").Value = r(2)
            End With
            lblTotalL.Text = Format(dgLubricantes.Rows.Cast(Of DataGridViewRow).Sum(Function(x) Num(x.Cells("colTotal").Value)), "0.00")
        End If
    End Sub

    ''' <summary>
    ''' Number of vouchers typed (column 2): the line is the face value (column 1) times the number, its
    ''' IVA broken out; then the totals, the customer's commission and the voucher numbers to be used
    ''' (from the station's current voucher on).
    ''' </summary>
    Private Sub dgVales_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgVales.CellEndEdit, dgValesManual.CellEndEdit
        Dim dg As DataGridView = sender
        If e.ColumnIndex <> 2 Then Exit Sub
        With dg.Rows(e.RowIndex)
            Dim total As Decimal = Num(.Cells(1).Value) * Num(.Cells(2).Value)
            Dim r = DesglosaIVA(total, Num(.Cells(2).Value), Num(.Cells(7).Value))
            .Cells(8).Value = r(1)
            .Cells(9).Value = r(2)
            .Cells(10).Value = total
        End With
        Dim suma As Decimal = dg.Rows.Cast(Of DataGridViewRow).Sum(Function(x) Num(x.Cells(10).Value))
        Dim vales As Integer = dg.Rows.Cast(Of DataGridViewRow).Sum(Function(x) Num(x.Cells(2).Value))
        Dim lblTotal As Label = If(dg Is dgVales, lblTotalV, lblTotalVManual)
        Dim lblComisionCte As Label = If(dg Is dgVales, lblComision, lblComisionManual)
        Dim lblComisionTotal As Label = If(dg Is dgVales, lblTotalComision, lblTotalComisionManual)
        lblTotal.Text = Format(suma, "0.00")
        lblComisionTotal.Text = Format(suma * Num(lblComisionCte.Text) / 100, "0.00")
        Dim txtIni As TextBox = If(dg Is dgVales, txtFI, txtFIManual), txtFin As TextBox = If(dg Is dgVales, txtFF, txtFFManual)
        txtIni.Text = If(vales > 0, CStr(ConfEst.ValeActual + 1), "")
        txtFin.Text = If(vales > 0, CStr(ConfEst.ValeActual + vales), "")
    End Sub

    ''' <summary>
    ''' Quantity typed on the manual grid: Subtotal at the unit price without IVA, Total at the pump
    ''' price (colPrecio2), MontoIVA the difference; then the invoice total.
    ''' </summary>
    Private Sub dgManual_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgManual.CellEndEdit
        If dgManual.Columns(e.ColumnIndex).Name = "colCantidad1" Then
            With dgManual.Rows(e.RowIndex)
                Dim cantidad As Decimal = Num(.Cells("colCantidad1").Value)
                .Cells("colSubtotal1").Value = Num(.Cells("colPrecio1").Value) * cantidad
                .Cells("colTotal1").Value = Num(.Cells("colPrecio2").Value) * cantidad
                .Cells("colMonto1").Value = .Cells("colTotal1").Value - .Cells("colSubtotal1").Value
            End With
            Label2.Text = Format(dgManual.Rows.Cast(Of DataGridViewRow).Sum(Function(x) Num(x.Cells("colTotal1").Value)), "0.00")
        End If
    End Sub

    ''' <summary>
    ''' Product or date changed on the manual grid: the station's pump price of that day (colPrecio2)
    ''' and its unit price without IVA (colPrecio1). An unknown product leaves no price.
    ''' </summary>
    Private Sub dgManual_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgManual.CellValueChanged
        If e.RowIndex < 0 Then Exit Sub
        Dim columna As String = dgManual.Columns(e.ColumnIndex).Name
        If columna = "colDescripcion1" Or columna = "colFecha1" Then
            With dgManual.Rows(e.RowIndex)
                Dim producto As Integer = Array.IndexOf({"32012 - PREMIUM", "32011 - MAGNA", "34006 - DIESEL"}, CStr(.Cells("colDescripcion1").Value)) + 1
                If producto > 0 AndAlso CStr(.Cells("colFecha1").Value) <> "" Then
                    Dim fecha As Date = CDate(.Cells("colFecha1").Value)
                    PrecioProd = ws.PrecioProducto(producto, Empresa_Actual.NoEstacion, fecha)
                    .Cells("colPrecio2").Value = PrecioProd
                    .Cells("colPrecio1").Value = ws.PrecioUnitario(producto, Empresa_Actual.IVA, fecha, PrecioProd)
                Else
                    PrecioProd = Nothing
                    .Cells("colPrecio2").Value = Nothing
                    .Cells("colPrecio1").Value = 0
                End If
            End With
        End If
    End Sub
#End Region

#Region "Calendario"
    Private Sub dgManual_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgManual.CellContentClick
        If e.RowIndex >= 0 AndAlso dgManual.Columns(e.ColumnIndex).Name = "colFecha1" Then
            MuestraEtiqueta(New Point(MousePosition.X, MousePosition.Y - 200), e.ColumnIndex, e.RowIndex)
        End If
    End Sub

    ''' <summary>
    ''' A month calendar in a borderless form over the window (the shell's, or this one's when it runs
    ''' alone); the date picked goes to the cell Fila/Columna. Only one is open at a time.
    ''' </summary>
    Private Sub MuestraEtiqueta(ByVal locacion As Point, ByVal col As Integer, ByVal fil As Integer)
        If frm IsNot Nothing Then frm.Dispose()
        btn = New MonthCalendar With {.Dock = DockStyle.Fill, .Margin = New Padding(0)}
        frm = New Form With {.TopLevel = False, .FormBorderStyle = FormBorderStyle.None, .Size = New Size(228, 165), .Padding = New Padding(0)}
        frm.Controls.Add(btn)
        Dim contenedor As Control = If(Me.ParentForm, Me)
        contenedor.Controls.Add(frm)
        frm.Location = contenedor.PointToClient(locacion)
        frm.Show()
        frm.BringToFront()
        Fila = fil
        Columna = col
    End Sub

    Private Sub FechaSeleccionada(ByVal sender As Object, ByVal e As DateRangeEventArgs) Handles btn.DateSelected
        dgManual.Rows(Fila).Cells(Columna).Value = Format(btn.SelectionRange.Start, "yyyy-MM-dd")
        frm.Dispose()
    End Sub
#End Region

End Class
