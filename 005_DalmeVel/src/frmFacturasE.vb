' Implements a credit invoice capture screen. The user picks a station, validates a credit client
' by RFC, and types fuel lines into the grid, where prices come from the web service and totals
' are derived per row. The grid lines are copied into Transacciones, and Guardar turns them into a
' header plus detail array for the service. Lugar, Empresa_Actual, cliente_actual,
' clientecredito_actual and Area are shared across these handlers and must be set first: station,
' then client, then lines. After a successful save, NoFactura, LetraFolio and RFCEmpresa hold the
' folio that ImprimirDirecto prints.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Drawing.Printing

Imports RG.Reports
Imports RG.Controls
Imports RG.Functions

Partial Public Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

#Region "Procedimientos"

    ''' <summary>
    ''' Returns True only when the popup is accepted, Transacciones is not empty and the service
    ''' answers with code 0. Any other outcome shows a message and returns False. On success the
    ''' stored folio fields are replaced, so a later print uses this invoice.
    ''' </summary>
    Private Function Guardar() As Boolean

        Dim fGuardaFactura As New frmPopUpGuardaFactura

        Select Case Lugar
            Case 0
            Case 1
            Case 6
            Case 9
        End Select

        ' For Lugar 2 the popup is rebuilt with (False, False). Every other Lugar keeps the
        ' instance made with the default constructor.
        If Lugar = 2 Then fGuardaFactura = New frmPopUpGuardaFactura(False, False)
        If MostrarPopUp(fGuardaFactura, False) = Windows.Forms.DialogResult.OK Then

            Try

                ' With no captured lines the service is never called. The user is asked for at
                ' least one concept, and the function returns False.
                If Transacciones.Count > 0 Then
                    '=== Agregando encabezado
                    Dim encabezado As New wsFactura.FacturaEnc
                    With encabezado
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
                        .ClienteUnico = cliente_actual.ClienteUnico
                        .NombreFiscal = clientecredito_actual.NombreFiscal
                        .RFC = clientecredito_actual.RFC

                        ' For Lugar 1 the address and payment data come from the validated credit
                        ' client. The street, interior number, exterior number and colonia are
                        ' joined with ", ".
                        If Lugar = 1 Then
                            .Direccion = clientecredito_actual.Direccion + ", " + clientecredito_actual.noint + ", " + clientecredito_actual.noext + ", " + clientecredito_actual.colonia
                            .CiudadCliente = clientecredito_actual.Ciudad + ", " + clientecredito_actual.Estado + ", " + clientecredito_actual.Pais
                            .CPCliente = clientecredito_actual.Codigo
                            .TipoPago = clientecredito_actual.TipoPago
                            .CuentaPago = clientecredito_actual.CuentaPago
                        End If

                        ' For Lugar 2 the address comes from CtrDatos1 and the payment data from
                        ' the rentas text boxes. Area is also overwritten with the address ID, and
                        ' that value is what gets passed to GuardaFacturaOtros below.
                        If Lugar = 2 Then
                            .Direccion = CtrDatos1.Direccion_Actual.Calle + ", " + CtrDatos1.Direccion_Actual.NoInterior + ", " + CtrDatos1.Direccion_Actual.NoExterior + ", " + CtrDatos1.Direccion_Actual.Colonia
                            .CiudadCliente = CtrDatos1.Direccion_Actual.Ciudad
                            .CPCliente = CtrDatos1.Direccion_Actual.CP
                            .TipoPago = txtTipo_Rentas.Text
                            .CuentaPago = txtCuenta_Renta.Text
                            Area = CtrDatos1.Direccion_Actual.ID
                        End If

                        ' The header totals start at zero here. They are replaced after the detail
                        ' loop with the sums of the lines.
                        .Tipo = 1 '1 es Credito
                        .Observaciones = fGuardaFactura.Observaciones
                        .Estatus = 0
                        .MaquinaAlta = My.Computer.Name
                        .UsuarioAlta = Usuario
                        .IVA = Empresa_Actual.IVA
                        .MontoIVA = 0
                        .Subtotal = 0
                        .Total = 0
                        If Lugar = 1 Then
                            ' The addenda is requested only for Lugar 1. It uses the client RFC
                            ' plus the vale number and Efectivo value typed in the save popup.
                            .ADDENDA = ws.ObtieneAddenda(clientecredito_actual.RFC, fGuardaFactura.NumeroVale, fGuardaFactura.Efectivo)
                        End If

                        If Lugar = 2 Then
                            ' Predial is read from the first transaction only. The Count > 0 check
                            ' above guarantees that item exists.
                            .Predial = Transacciones.Item(0).Predial
                        End If

                    End With

                    '=== Agregando Detalle
                    Dim MontoIVA As Decimal = 0
                    Dim Subtotal As Decimal = 0
                    Dim Total As Decimal = 0

                    Dim partida As Integer = 1
                    Dim i As Integer = 0
                    ' The array has one slot per transaction. i fills slots from 0, while partida
                    ' numbers the lines from 1; for three tickets that gives partidas 1, 2, 3 in
                    ' slots 0, 1, 2.
                    Dim fact(0 To Transacciones.Count - 1) As wsFactura.FacturaDet
                    For Each t As wsFactura.Ticket In Transacciones
                        Dim det As New wsFactura.FacturaDet
                        With det
                            .Cantidad = t.Cantidad
                            .Descripcion = t.Producto
                            .IVA = t.IVA
                            .MontoIVA = t.MontoIVA
                            .Partida = partida
                            .PrecioU = t.PrecioUnitario
                            .Subtotal = t.Subtotal
                            .Total = t.Total
                            .TipoProd = t.TipoProducto
                            .Transaccion = t.Transaccion
                            .Unidad = t.Unidad
                            .ValesFin = 0
                            .ValesIni = 0
                            .Producto = t.IDProducto
                        End With
                        ' Header totals are plain sums of the ticket values and are not
                        ' recalculated from quantity and price. For example, lines totalling 100
                        ' and 50 give a header Total of 150.
                        MontoIVA += t.MontoIVA
                        Subtotal += t.Subtotal
                        Total += t.Total
                        partida += 1
                        fact(i) = det
                        i += 1

                    Next
                    encabezado.MontoIVA = MontoIVA
                    encabezado.Subtotal = Subtotal
                    encabezado.Total = Total

                    '=== Guardar
                    Dim resp As wsFactura.Resultado = New wsFactura.Resultado
                    ' Logs the four extra arguments sent to the save call so they can be matched
                    ' against the service result.
                    FLogs.Escribe(clientecredito_actual.ClienteWelridor & "-" & Area & "-" & Empresa_Actual.IntEstacion & "-" & clientecredito_actual.DiasDeCredito, FLogs.TipoLogEnum.DEBUG)
                    ' Lugar 2 saves through GuardaFacturaOtros. Every other Lugar uses
                    ' GuardaFacturaCredito with the same arguments.
                    If Lugar = 2 Then
                        resp = ws.GuardaFacturaOtros(encabezado, fact, clientecredito_actual.ClienteWelridor, Area, Empresa_Actual.IntEstacion, clientecredito_actual.DiasDeCredito)
                    Else
                        resp = ws.GuardaFacturaCredito(encabezado, fact, clientecredito_actual.ClienteWelridor, Area, Empresa_Actual.IntEstacion, clientecredito_actual.DiasDeCredito)
                    End If

                    ' Code 0 means the invoice was stored. The returned folio and company RFC are
                    ' kept for printing.
                    If resp.Codigo = 0 Then
                        'Factura guardada exitosamente
                        NoFactura = resp.NoFactura
                        LetraFolio = resp.LetraFolio
                        RFCEmpresa = resp.RfcEmpresa


                        ' Queuing the e-mail is isolated in its own Try. A failure there still
                        ' leaves the invoice reported as saved, and Guardar returns True.
                        Try
                            ws.AgregarEnvio(resp.LetraFolio, resp.NoFactura, clientecredito_actual.email, Empresa_Actual.RFCEmpresa)
                        Catch ex As Exception

                        End Try


                        Mensaje("Se ha Guardado Correctamente la Factura " & LetraFolio & "-" & NoFactura)

                        Guardar = True
                    Else
                        ' For a nonzero code the user sees the code and the service message. The
                        ' exception text returned by the service goes to the debug log.
                        Mensaje("Ocurrio un Error Codigo: " & resp.Codigo & ", " & resp.Mensaje)
                        FLogs.Escribe(resp.Excepcion, FLogs.TipoLogEnum.DEBUG)

                        Guardar = False
                    End If


                Else
                    Mensaje("Capture al menos 1 concepto a facturar")
                    Guardar = False
                End If


            Catch ex As Exception
                ' Any exception while building or sending the invoice ends the save with a message
                ' and False.
                Mensaje("Error: " & ex.Message)
                Guardar = False
            End Try
        Else
            Guardar = False
        End If

        ' Reached whether or not the popup was accepted, so the background is removed on every
        ' normal exit.
        fondo.Dispose()
    End Function


    ''' <summary>
    ''' Prints the last saved invoice using NoFactura, LetraFolio and RFCEmpresa, not the current
    ''' screen. CFDI selects which report file is used. When Salir is True, the user is told to
    ''' retry later and the viewer is not started.
    ''' </summary>
    Private Sub ImprimirDirecto()


        Dim PrinterSettings As New PrinterSettings
        ' A new PrinterSettings starts on the system default printer, so the report is sent there.
        Dim Impresora As String = PrinterSettings.PrinterName()
        Dim Hoja As New Papel(27.94, 21.59, 0.762, 0.762, 0.977, 0.977)
        Dim dtp As New DataTable
        dtp = TablaFacturaImp(NoFactura, LetraFolio, RFCEmpresa)
        frmReporte = New frmViewer

        With frmReporte

            If Not CFDI Then
                .PathReporte = PathReportes & "rptFactura.rdlc"
            Else
                .PathReporte = PathReportes & "rptFacturaCFDI.rdlc"
            End If
            .Maximizado = True
            .Tipo_Consulta = RG.Reports.frmViewer.TipoConsulta.PersonalizadoRS 'Reporte
            .Impresora = Impresora
            .Datos = dtp
            If Salir = True Then
                MsgBox("Su factura no ha sido emitida todavia, por favor revisela dentro de 1 minuto")

            Else
                .Iniciar(Hoja)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Gives other code access to the shared popup helper, always passing False as its second
    ''' argument.
    ''' </summary>
    Public Function MostrarPopUp2(frm As Form) As DialogResult

        Return RG.Controls.ModShared.MostrarPopUp(frm, False)

    End Function

    ''' <summary>
    ''' Removes the background shown behind popups, the same cleanup Guardar does at its end.
    ''' </summary>
    Public Sub QuitarFondo()
        fondo.Dispose()

    End Sub

#End Region

#Region "Buscar"

    Private WithEvents btn As MonthCalendar

    Private WithEvents busqueda As frmBuscar

#End Region

#Region "Estados"

    ''' <summary>
    ''' Requires emp to be loaded with a non-empty RFCEmpresa. It switches to credit mode (Lugar 1),
    ''' enables only the RFC box, and keeps the grid disabled until a client is validated. Limpiar1
    ''' runs before Empresa_Actual is replaced.
    ''' </summary>
    Private Sub EstadoNuevo1()

        If emp.RFCEmpresa <> "" Then
            Lugar = 1
            QuitarBotones()
            AgregarBoton("Cancelar", My.Resources.close, Nothing)
            AgregarBoton("Guardar e Imprimir", My.Resources.print_diskette, Nothing)
            AgregarBoton("Guardar", My.Resources.diskette, Nothing)
            dgManual.Enabled = False
            txtRFC.Enabled = True
            txtRFC.Focus()
            cmbEstacionesCM.Enabled = False
            Limpiar1()
            Empresa_Actual = emp
        Else
            Mensaje("No Seleccionaste una Estacion Valida por favor Valida tu Seleccion")
        End If

    End Sub

    ''' <summary>
    ''' Resets the lines, the stored folio, the total label, the last fetched price and the client
    ''' fields. A print after this has no saved folio to use.
    ''' </summary>
    Private Sub Limpiar1()
        'Limpia los datos del DataGridView 
        Dim dt As New DataTable
        Transacciones.Clear()
        dgManual.Rows.Clear()

        '===================================================================================
        '===Variables globales que almacenan la informacion de la ultima
        '===factura efectivamente guardada para permitir que se pueda imprimir aunque el 
        '===usuario cambie de estacion despues de guardar
        NoFactura = 0
        LetraFolio = ""
        RFCEmpresa = ""
        '===================================================================================

        'Despliega los totales en 0.00
        Label7.Text = "0.00"
        PrecioProd = 0

        txtRFC.Clear()
        txtCURP.Clear()
        txtNoCliente.Clear()
        txtNombreCliente.Clear()
        txtTelefono.Clear()
        ctrDireccion.Limpiar()
        txtTipo.Clear()
        txtNumeroCta.Clear()


    End Sub

    ''' <summary>
    ''' Returns to station selection. The combo is enabled, while RFC entry and the grid are locked.
    ''' </summary>
    Private Sub EstadoInicio1()
        TabControl1.SelectedIndex = 1
        QuitarBotones()
        cmbEstacionesCM.Enabled = True
        txtRFC.Enabled = False
        dgManual.Enabled = False

    End Sub
#End Region

#Region "DataGridView"

    ''' <summary>
    ''' An empty IVA cell marks a row being created. Such a row gets the current date and time if it
    ''' has no date, unit "Litro" and the company IVA before the edit starts.
    ''' </summary>
    Private Sub dgManual_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgManual.CellBeginEdit
        With dgManual
            If CStr(.Rows(e.RowIndex).Cells("colIVA1").Value) = "" Then
                'Esta al crear un nuevo renglon
                If CStr(.Rows(e.RowIndex).Cells("colFecha1").Value) = "" Then .Rows(e.RowIndex).Cells("colFecha1").Value = Format(Now, "yyyy-MM-dd HH:mm:ss")
                .Rows(e.RowIndex).Cells("colUnidad1").Value = "Litro"
                .Rows(e.RowIndex).Cells("colIVA1").Value = Empresa_Actual.IVA
            End If

        End With
    End Sub

    ''' <summary>
    ''' Clicking the date cell opens the calendar near the mouse. The point is moved 200 pixels up
    ''' and converted to parent form coordinates, because the calendar host is placed on the parent
    ''' form.
    ''' </summary>
    Private Sub dgManual_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgManual.CellContentClick

        If dgManual.Columns(e.ColumnIndex).Name = "colFecha1" Then
            MuestraEtiqueta(Me.ParentForm.PointToClient(New Drawing.Point(MousePosition.X, MousePosition.Y - 200)), e.ColumnIndex, e.RowIndex)
        End If

    End Sub

    ''' <summary>
    ''' Only a quantity change recalculates the row. Subtotal is colPrecio1 × quantity, Total is
    ''' colPrecio2 × quantity, and colMonto1 is their difference. For example, 20 and 23.2 with
    ''' quantity 10 give 200, 232 and 32.
    ''' </summary>
    Private Sub dgmanual_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgManual.CellEndEdit
        Try
            With dgManual
                If .Columns(e.ColumnIndex).Name = "colCantidad1" Then
                    With .Rows(e.RowIndex)
                        Try
                            ' These Try blocks only default empty price and total cells to 0. If
                            ' the comparison with "" throws, the cell is left unchanged.
                            If .Cells("colPrecio1").Value = "" Then
                                .Cells("colPrecio1").Value = 0
                            End If

                        Catch ex As Exception

                        End Try


                        Try
                            If .Cells("colTotal1").Value = "" Then
                                .Cells("colTotal1").Value = 0
                            End If

                        Catch ex As Exception

                        End Try

                        'Subtotal
                        .Cells("colSubTotal1").Value = .Cells("colPrecio1").Value * .Cells("colCantidad1").Value
                        .Cells("colMonto1").Value = (.Cells("colPrecio2").Value * .Cells("colCantidad1").Value) - .Cells("colSubTotal1").Value
                        .Cells("colTotal1").Value = .Cells("colPrecio2").Value * .Cells("colCantidad1").Value

                    End With

                    ' The grand total is refreshed after every recalculated row.
                    SumaTotalesM()
                End If
            End With
        Catch ex As Exception
            Mensaje("Error: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds colTotal1 over every grid row and shows the sum in Label7.
    ''' </summary>
    Private Sub SumaTotalesM()

        Dim total As Double
        For Each l As DataGridViewRow In dgManual.Rows
            With l
                total += .Cells("colTotal1").Value
            End With
        Next

        Label7.Text = total

    End Sub

    ''' <summary>
    ''' Changing the description or the date refetches prices for that row. For each known
    ''' description, the service gets a product number (1, 2 or 3), the station and the row date.
    ''' colPrecio2 receives the price, and colPrecio1 the unit price derived from it with the IVA.
    ''' Any other description clears colPrecio2 and sets colPrecio1 to 0.
    ''' </summary>
    Private Sub dgManual_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgManual.CellValueChanged
        Try
            With dgManual
                If .Columns(e.ColumnIndex).Name = "colDescripcion1" Or .Columns(e.ColumnIndex).Name = "colFecha1" Then
                    Dim aux = .Rows(e.RowIndex).Cells("colDescripcion1").Value
                    If aux = "32012 - PREMIUM" Then
                        PrecioProd = ws.PrecioProducto(1, Empresa_Actual.NoEstacion, CDate(.Rows(e.RowIndex).Cells("colFecha1").Value))
                        .Rows(e.RowIndex).Cells("colPrecio2").Value = PrecioProd
                        .Rows(e.RowIndex).Cells("colPrecio1").Value = ws.PrecioUnitario(1, Empresa_Actual.IVA, CDate(.Rows(e.RowIndex).Cells("colFecha1").Value), PrecioProd)

                    ElseIf aux = "32011 - MAGNA" Then
                        PrecioProd = ws.PrecioProducto(2, Empresa_Actual.NoEstacion, CDate(.Rows(e.RowIndex).Cells("colFecha1").Value))
                        .Rows(e.RowIndex).Cells("colPrecio2").Value = PrecioProd
                        .Rows(e.RowIndex).Cells("colPrecio1").Value = ws.PrecioUnitario(2, Empresa_Actual.IVA, CDate(.Rows(e.RowIndex).Cells("colFecha1").Value), PrecioProd)

                    ElseIf aux = "34006 - DIESEL" Then
                        PrecioProd = ws.PrecioProducto(3, Empresa_Actual.NoEstacion, CDate(.Rows(e.RowIndex).Cells("colFecha1").Value))
                        .Rows(e.RowIndex).Cells("colPrecio2").Value = PrecioProd
                        .Rows(e.RowIndex).Cells("colPrecio1").Value = ws.PrecioUnitario(3, Empresa_Actual.IVA, CDate(.Rows(e.RowIndex).Cells("colFecha1").Value), PrecioProd)
                    Else
                        PrecioProd = Nothing
                        .Rows(e.RowIndex).Cells("colPrecio2").Value = PrecioProd
                        .Rows(e.RowIndex).Cells("colPrecio1").Value = 0
                    End If
                    .Rows(e.RowIndex).Cells("colUnidad1").Value = "Litro"
                    .Rows(e.RowIndex).Cells("colIVA1").Value = Empresa_Actual.IVA
                End If

            End With

        Catch ex As Exception
            ' The row index is checked before resetting the prices, because the event can carry an
            ' index below zero.
            If e.RowIndex >= 0 Then
                dgManual.Rows(e.RowIndex).Cells("colPrecio2").Value = Nothing
                dgManual.Rows(e.RowIndex).Cells("colPrecio1").Value = 0
            End If
            Mensaje("Error: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds Transacciones from the grid and skips rows without a number, such as the new row.
    ''' IDProducto and TipoProducto are fixed at 0 and Unidad at 1. The other values are converted
    ''' implicitly from the cells, so a non-numeric cell raises an error here.
    ''' </summary>
    Private Sub ObtenerTransaccionesM()
        Transacciones.Clear()
        For Each r As DataGridViewRow In dgManual.Rows
            If CStr(r.Cells("colNumero1").Value) <> "" Then
                Dim t As New wsFactura.Ticket
                With t
                    .Transaccion = r.Cells("colNumero1").Value
                    .Fecha = r.Cells("colFecha1").Value
                    .Producto = r.Cells("colDescripcion1").Value
                    .IDProducto = 0
                    .TipoProducto = 0
                    .Cantidad = r.Cells("colCantidad1").Value
                    .Unidad = 1
                    .PrecioUnitario = r.Cells("colPrecio1").Value
                    .IVA = r.Cells("colIva1").Value
                    .MontoIVA = r.Cells("colMonto1").Value
                    .Subtotal = r.Cells("colSubtotal1").Value
                    .Total = r.Cells("colTotal1").Value


                End With
                Transacciones.Add(t)
            End If
        Next
    End Sub

#End Region

#Region "Calendario"
    ''' <summary>
    ''' Writes only the selected date, without time, into the cell remembered by MuestraEtiqueta. It
    ''' then closes the calendar host.
    ''' </summary>
    Private Sub FechaSeleccionada(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs)

        dgManual.Rows(Fila).Cells(Columna).Value = Format(btn.SelectionRange.Start, "yyyy-MM-dd")
        frm.Dispose()

    End Sub

    ''' <summary>
    ''' Disposes any previous calendar host first, so only one is open at a time. Disposing when
    ''' none exists is ignored. A new borderless, non-top-level form holding a MonthCalendar is then
    ''' added to the parent form. The row and column are saved for FechaSeleccionada.
    ''' </summary>
    Sub MuestraEtiqueta(ByVal locacion As System.Drawing.Point, ByVal col As Integer, ByVal fil As Integer)

        Try
            frm.Dispose()
        Catch ex As Exception

        End Try

        btn = New MonthCalendar
        AddHandler btn.DateSelected, AddressOf FechaSeleccionada
        btn.Dock = DockStyle.Fill
        btn.Font = New Font("Arial Rounded", 14)
        btn.Margin = New Padding(0)

        frm = New Form
        frm.TopLevel = False
        frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frm.Size = New Size(228, 165)
        frm.Padding = New Padding(0)


        frm.Controls.Add(btn)
        Me.ParentForm.Controls.Add(frm)

        Dim x As Integer = locacion.X
        Dim y As Integer = locacion.Y
        frm.Location = New Point(x, y)
        frm.Show()
        frm.BringToFront()
        Fila = fil
        Columna = col


    End Sub

#End Region


#Region "  L I S T A    Y    D I R E C T O R I O"

    Private Sub cmbEstacionesCM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbEstacionesCM.KeyDown

        ' Enter or F2 loads the company for the selected station and starts credit capture, but
        ' only when the user has the permission.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.F2 Then
            If PermisoAgregarFactura Then
                emp = New wsFactura.Empresa
                emp = ws.ObtieneEmpresa(cmbEstacionesCM.SelectedValue)
                EstadoNuevo1()
            Else
                MsgBox("No cuenta con permiso para crear facturas de este tipo")
            End If
        End If
    End Sub



    ''' <summary>
    ''' Enter looks up the client by the typed RFC, trimmed and upper-cased. F4 opens a search by
    ''' NOMBRE or RFC that returns the RFC. The client is accepted only if its RFC is non-empty and
    ''' the credit validation allows this station. Only then does the grid open.
    ''' </summary>
    Private Sub txtRFC_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtRFC.KeyDown
        If e.KeyCode = Keys.Enter Then
            cliente = ws.ObtieneCliente(txtRFC.Text.Trim.ToUpper, 0, TipoBusqueda.RFC)
            ' The validation answer is a pipe-separated string. Field 0 equal to 1 allows credit,
            ' and field 1 becomes Area; for example, "1|5" allows credit with Area 5.
            credito = ws.ValidaClienteCredito(cliente.ClienteUnico, emp.IntZona, emp.IntEstacion).Split("|"c)
            If Not cliente.RFC Is Nothing AndAlso cliente.RFC <> "" Then
                If credito(0) = 1 Then
                    Area = credito(1)
                    BuscaClienteCredito()
                    cliente_actual = cliente
                    dgManual.Enabled = True
                Else
                    Mensaje("El Cliente No puede facturar credito en esta estacion")
                End If
            Else
                Mensaje("El Cliente No Existe, Registrelo en el Apartado de Clientes")
            End If
        ElseIf e.KeyCode = Keys.F4 Then
            busqueda = New frmBuscar
            busqueda.FiltroActivos = False
            Dim lista As New List(Of String)
            lista.Add("NOMBRE")
            lista.Add("RFC")
            busqueda.Filtros = lista
            busqueda.Campo_Retorno = "RFC"
            If busqueda.ShowDialog = Windows.Forms.DialogResult.OK Then
                cliente = ws.ObtieneCliente(busqueda.Valor, 0, TipoBusqueda.RFC)
                credito = ws.ValidaClienteCredito(cliente.ClienteUnico, emp.IntZona, emp.IntEstacion).Split("|"c)
                If Not cliente.RFC Is Nothing AndAlso cliente.RFC <> "" Then
                    If credito(0) = 1 Then
                        Area = credito(1)
                        BuscaClienteCredito()
                        cliente_actual = cliente
                        dgManual.Enabled = True
                    Else
                        Mensaje("El Cliente No puede facturar credito en esta estacion")
                    End If
                Else
                    Mensaje("El Cliente No Existe, Registrelo en el Apartado de Clientes")
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the filter and type in fields that the worker reads. A search requested while the
    ''' worker is busy is ignored.
    ''' </summary>
    Private Sub busqueda_Buscar(ByVal Filtro As String, ByVal Tipo As Integer) Handles busqueda.Buscar
        _filtro = ""
        _tipo = 0
        _filtro = Filtro
        _tipo = Tipo
        If Not BackgroundWorker3.IsBusy = True Then
            ' Start the asynchronous operation.
            busqueda.Cargando = True
            BackgroundWorker3.RunWorkerAsync()

        End If

    End Sub

    ''' <summary>
    ''' Runs off the UI thread and fills dtb from the filter saved by busqueda_Buscar.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        dtb = New DataTable
        dtb = BusquedaCliente(_filtro, _tipo)
    End Sub

#End Region
End Class
