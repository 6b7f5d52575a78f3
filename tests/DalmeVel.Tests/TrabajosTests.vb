Imports DalmeVel
Imports DalmeVel.Tests.Anfitrion

''' <summary>The jobs of frmFacturasE and its Polizas tab, as the shell opens the window.</summary>
Public Class TrabajosTests

    ''' <summary>
    ''' The whole class uses one client. Each job test reads the invoice list through it before and
    ''' after saving, and takes the new invoice to be the last one.
    ''' </summary>
    Private ReadOnly ws As New wsFactura.wsFactura

    ''' <summary>
    ''' Credit invoices of one RFC for 101, with today as both dates. The tests compare the list's
    ''' length, so an invoice saved for the same RFC by anything else during a test would change the
    ''' count.
    ''' </summary>
    Private Function Facturas(rfc As String) As wsFactura.FacturaCredito()
        Return ws.ListaFacturaCreditos(101, Today, Today, 0, 0, "", rfc)
    End Function

    <Fact>
    Public Sub Manual_FacturaDeCreditoSeGuardaEImprime()
        Using a As New Anfitrion
            ' The count is taken before anything is typed, and the save must raise it by exactly
            ' one.
            Dim antes = Facturas("TRA990101XY2").Length
            Tecla(Campo(Of ComboBox)(a.Frm, "cmbEstacionesCM"), Keys.Enter)
            Dim rfc = Campo(Of TextBox)(a.Frm, "txtRFC")
            rfc.Text = "TRA990101XY2"
            Tecla(rfc, Keys.Enter)
            ' The RFC lookup fills the account number and the e-mail from the customer's record.
            Assert.Equal("4321", Campo(Of TextBox)(a.Frm, "txtNumeroCta").Text)
            Assert.Equal("facturas@transportes.example.com", Campo(Of Label)(a.Frm, "lblCorreo").Text)

            ' One voucher line of Magna: the station's price of the day, without IVA as unit price.
            Dim g = Campo(Of DataGridView)(a.Frm, "dgManual")
            Editar(g, 0, "colNumero1", "5601")
            g.Rows(0).Cells("colDescripcion1").Value = "32011 - MAGNA"
            Editar(g, 0, "colCantidad1", "100")
            ' 20.00 × 1.16 = 23.20 with IVA, and the printed detail shows 20.00 further down. Then
            ' 100 litres × 23.20 = 2320 in Label7.
            Assert.Equal(23.2D, CDec(g.Rows(0).Cells("colPrecio2").Value))
            Assert.Equal("2320", Campo(Of Label)(a.Frm, "Label7").Text)

            ' Queued before the bar click, since the save pop-up opens modally inside Boton. The
            ' voucher number typed here comes back at the start of the invoice's ADDENDA.
            a.Responder("frmPopUpGuardaFactura", Sub(f)
                                                     Campo(Of TextBox)(f, "txtNoVale").Text = "9"
                                                     f.DialogResult = DialogResult.OK
                                                 End Sub)
            ' Boton calls the bar's click handler through reflection, then pumps messages for 300
            ' ms so the save, the pop-up and the print all run.
            a.Boton("Guardar e Imprimir")

            Dim nueva = Facturas("TRA990101XY2")
            Assert.Equal(antes + 1, nueva.Length)
            ' Last is taken as the invoice just saved. Its number is used both to read it back and
            ' to match the success message.
            Dim datos = ws.ObtieneDatosFacturaImp(nueva.Last.NoFactura, "NA", "ONO9507278T4")
            Assert.Equal(2320D, datos.Encabezado.Total)
            Assert.Equal(1002, datos.Encabezado.ClienteUnico)
            Assert.StartsWith("AV. INDEPENDENCIA", datos.Encabezado.Direccion)
            Assert.StartsWith("VALE:9|", datos.Encabezado.ADDENDA)
            Assert.Contains(a.Mensajes, Function(m) m = "Se ha Guardado Correctamente la Factura NA-" & nueva.Last.NoFactura)
            ' Printed before the screen is cleared, then back to the station.
            Dim visor = Application.OpenForms.OfType(Of RG.Reports.frmViewer).Single()
            ' Backslashes are turned into slashes first, so GetFileName finds the report name
            ' whichever separator the path uses.
            Assert.Equal("rptFactura.rdlc", IO.Path.GetFileName(visor.PathReporte.Replace("\", "/")))
            Assert.Equal("20.00", visor.Datos.Rows(0)("DetPrecio"))
            Assert.True(Campo(Of ComboBox)(a.Frm, "cmbEstacionesCM").Enabled)
            ' After the save, the grid keeps only its new-row placeholder.
            Assert.Equal(0, g.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        End Using
    End Sub

    <Fact>
    Public Sub Rentas_FacturaConDireccionYRazonSocialElegidas()
        Using a As New Anfitrion
            Dim antes = Facturas("TRA990101XY2").Length
            Dim datos = Campo(Of GARRIDOR.ctrDatos)(a.Frm, "CtrDatos1")
            ' The Rentas tab is selected before the station's Enter is sent.
            Campo(Of TabControl)(a.Frm, "TabControl1").SelectedIndex = 2
            Tecla(Campo(Of ComboBox)(datos, "cmbEstaciones"), Keys.Enter)
            Dim rfc = Campo(Of TextBox)(datos, "txtRFC")
            rfc.Text = "TRA990101XY2"
            Tecla(rfc, Keys.Enter)
            ' Before any address is picked, the payment type comes from the customer's default
            ' data.
            Assert.Equal("TRANSFERENCIA", Campo(Of TextBox)(a.Frm, "txtTipo_Rentas").Text)

            ' The second address (area 7) and its payment data.
            a.Responder("frmDirecciones", Sub(f)
                                              ' Index 1 is the second entry of the picker's list.
                                              Campo(Of ListBox)(f, "lista").SelectedIndex = 1
                                              f.DialogResult = DialogResult.OK
                                          End Sub)
            ' The handler is called with Nothing for both sender and args. It opens frmDirecciones
            ' modally, and the queued action answers it.
            Llamar(datos, GetType(GARRIDOR.ctrDatos), "LinkLabel1_LinkClicked", Nothing, Nothing)
            ' The chosen address brings its own payment type and account, replacing the ones shown
            ' before.
            Assert.Equal("CHEQUE", Campo(Of TextBox)(a.Frm, "txtTipo_Rentas").Text)
            Assert.Equal("8765", Campo(Of TextBox)(a.Frm, "txtCuenta_Renta").Text)

            ' The second business name of the list.
            datos.MuestraEtiqueta(New Drawing.Point(10, 10))
            Campo(Of ListBox)(datos, "btn").SelectedIndex = 1
            Llamar(datos, GetType(GARRIDOR.ctrDatos), "btn_DoubleClick", Nothing, EventArgs.Empty)

            ' Total with IVA 116 for 2: subtotal 100, IVA 16, unit price 50.
            Dim g = Campo(Of DataGridView)(a.Frm, "dgrentas")
            Editar(g, 0, "colProducto_Rentas", "RENTA BODEGA")
            ' A total before the quantity gives no unit price yet.
            Editar(g, 0, "colTotal_Rentas", "116")
            ' With no quantity yet, the unit price stays 0 instead of being divided out.
            Assert.Equal(0D, CDec(g.Rows(0).Cells("colPrecio_Rentas").Value))
            Editar(g, 0, "colCantidad_Rentas", "2")
            Editar(g, 0, "colPredial", "P-77")
            ' The total is typed again after the quantity and predial, so the row is recalculated
            ' with 2 as the quantity.
            Editar(g, 0, "colTotal_Rentas", "116")
            Assert.Equal(100D, CDec(g.Rows(0).Cells("colSubtotal_Rentas").Value))
            Assert.Equal(16D, CDec(g.Rows(0).Cells("colMontoIVA_Rentas").Value))
            Assert.Equal(50D, CDec(g.Rows(0).Cells("colPrecio_Rentas").Value))
            ' Label19 shows the sum of the rental totals.
            Assert.Equal("116", Campo(Of Label)(a.Frm, "Label19").Text)

            ' The pop-up is accepted as it opens, with no voucher number typed.
            a.Responder("frmPopUpGuardaFactura", Sub(f) f.DialogResult = DialogResult.OK)
            a.Boton("Guardar")

            Dim nueva = Facturas("TRA990101XY2")
            Assert.Equal(antes + 1, nueva.Length)
            ' Customer number, business name, address, payment type and predial are all checked
            ' against the choices made above.
            Dim enc = ws.ObtieneDatosFacturaImp(nueva.Last.NoFactura, "NA", "ONO9507278T4").Encabezado
            Assert.Equal(1002, enc.ClienteUnico)
            Assert.Equal("TRANSPORTES RAPIDOS DEL GOLFO", enc.NombreFiscal)
            Assert.StartsWith("PATIO DE MANIOBRAS", enc.Direccion)
            Assert.Equal("CHEQUE", enc.TipoPago)
            Assert.Equal("P-77", enc.Predial)
        End Using
    End Sub

    <Fact>
    Public Sub Envios_ListaSeleccionaTodasEImprime()
        Using a As New Anfitrion
            Campo(Of TabControl)(a.Frm, "TabControl1").SelectedIndex = 0
            ' Before any list the print asks for an invoice, as it does after one.
            Campo(Of Button)(a.Frm, "btnPrintAll").PerformClick()
            Assert.Contains("Seleccione al menos una factura", a.Mensajes)
            Campo(Of DateTimePicker)(a.Frm, "dtFecha_inicial").Value = #1/1/2025#
            Campo(Of DateTimePicker)(a.Frm, "dtFecha_final").Value = #1/31/2025#
            ' Enter on the station box runs the search over the chosen dates and fills dtFacturas,
            ' which backs the grid.
            Tecla(Campo(Of ComboBox)(a.Frm, "cboEstacion"), Keys.Enter)
            Dim dt = Campo(Of DataTable)(a.Frm, "dtFacturas")
            ' Invoices 120 and 121, in this order.
            Assert.Equal({"120", "121"}, dt.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Factura"))).ToArray())
            ' The list takes the tab's spare height: both invoices are seen, to be checked one by one.
            Assert.Equal(2, Campo(Of DataGridView)(a.Frm, "dgListaFacturaCreditos").DisplayedRowCount(False))

            ' The same button toggles: the first click selects all, the second clears, and the
            ' third selects again before printing.
            Dim todos = Campo(Of Button)(a.Frm, "btnSeleccionaTodos")
            todos.PerformClick()
            Assert.True(dt.Rows.Cast(Of DataRow).All(Function(r) CBool(r("Seleccionar"))))
            ' hay_seleccionados follows the number of checked rows.
            Assert.Equal(2, Campo(Of Integer)(a.Frm, "hay_seleccionados"))
            todos.PerformClick()
            Assert.True(dt.Rows.Cast(Of DataRow).All(Function(r) Not CBool(r("Seleccionar"))))
            Assert.Equal(0, Campo(Of Integer)(a.Frm, "hay_seleccionados"))

            todos.PerformClick()
            ' One viewer opens for each selected invoice, in list order, so the two totals pair
            ' with 120 and 121.
            Campo(Of Button)(a.Frm, "btnPrintAll").PerformClick()
            Dim visores = Application.OpenForms.OfType(Of RG.Reports.frmViewer).ToList()
            Assert.Equal({"2280.00", "1195.00"}, visores.Select(Function(v) CStr(v.Datos.Rows(0)("FacTotal"))).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Polizas_CapturaDeCombustibleYCatalogo()
        Using a As New Anfitrion
            Campo(Of TabControl)(a.Frm, "TabControl1").SelectedIndex = 3
            Dim pol = Campo(Of ctrPoliza)(a.Frm, "CtrPoliza1")
            ' The station is chosen through SelectedValue, so "101" must be a value in the combo's
            ' data.
            Campo(Of ComboBox)(pol, "cmbEstacion").SelectedValue = "101"
            Dim fecha = Campo(Of DateTimePicker)(pol, "dtFecha")

            ' A recorded day is shown; then today's sales are saved.
            Dim vistos As String = ""
            ' On this recorded day the capture form only shows the stored sale. The action reads
            ' the Magna litres as they are displayed, with thousands separator and two decimals.
            fecha.Value = #1/15/2025#
            a.Responder("frmCapturaCombustible", Sub(f)
                                                     vistos = Campo(Of TextBox)(f, "txtLitrosMagna").Text
                                                     f.Close()
                                                 End Sub)
            Campo(Of Button)(pol, "btnCombustible").PerformClick()
            Assert.Equal("3,500.00", vistos)

            fecha.Value = Today
            a.Responder("frmCapturaCombustible", Sub(f)
                                                     Campo(Of TextBox)(f, "txtPrecioMagna").Text = "22.80"
                                                     Campo(Of TextBox)(f, "txtLitrosMagna").Text = "1000"
                                                     ' 22.80 × 1000 litres = 22800. This is the amount
                                                     ' typed and the Total read back from the service.
                                                     Campo(Of TextBox)(f, "txtPesosMagna").Text = "22800"
                                                     Llamar(f, f.GetType(), "CtrBarraMenusDinamico1_ClickBoton", "Guardar Venta")
                                                     f.Close()
                                                 End Sub)
            Campo(Of Button)(pol, "btnCombustible").PerformClick()
            Assert.Contains("Venta de combustible registrada", a.Mensajes)
            ' Single fails unless exactly one of today's rows has intProducto 2.
            Dim magna = New wsCreditos.wsCreditos().Consulta_Poliza_VentaCombustible("101", Today).Single(Function(v) v.intProducto = 2)
            Assert.Equal(22800D, magna.Total)

            ' The account type picked in the catalogue; a search there shows only what it finds.
            Dim encontrados = 0
            a.Responder("frmCatalogo", Sub(f)
                                           Dim g = Campo(Of DataGridView)(f, "dgResultados")
                                           Campo(Of TextBox)(f, "txtDescripcion").Text = "IVA"
                                           ' Tecla sends Enter to the catalogue form itself, which
                                           ' runs the search on txtDescripcion.
                                           Tecla(f, Keys.Enter)
                                           encontrados = g.RowCount
                                           ' Clearing the text and searching again lists every
                                           ' account, so row 1 exists for the pick below.
                                           Campo(Of TextBox)(f, "txtDescripcion").Text = ""
                                           Tecla(f, Keys.Enter)
                                           g.CurrentCell = g.Rows(1).Cells("NOMBRE")
                                           ' CellContentClick is called with column 1, row 1, the
                                           ' same cell made current just before.
                                           Llamar(f, f.GetType(), "dgResultados_CellContentClick", g, New DataGridViewCellEventArgs(1, 1))
                                       End Sub)
            Campo(Of Button)(pol, "btnTiposCuentas").PerformClick()
            ' encontrados is set inside the catalogue's action and checked after PerformClick
            ' returns.
            Assert.Equal(1, encontrados)
            Assert.Equal("2 - BANCOS (1102-001)", Campo(Of Label)(pol, "lblCuenta").Text)
        End Using
    End Sub

End Class
