Imports SIO8Fidelidad
Imports SIO8Fidelidad.Tests.FidelidadTests

' The gift stock of the program (purchases with their CFDI, suppliers, transfers, promotions, minimums and
' counts), through its screens, against the stand-in on 127.0.0.1:5080 (Datos/wsFidelidad.xml: central
' warehouses 10 and 20, suppliers 1-3, purchase 1). Stock is read from the service before and after.
Public Class InventarioTests

    ''' <summary>
    ''' Single fails the test unless the product appears exactly once in the warehouse's "Consulta"
    ''' list.
    ''' </summary>
    Private Shared Function Existencia(almacen As Integer, producto As Integer) As Integer
        Return Ws.ObtenerExistenciasMinimas(1, almacen, "Consulta", 0, 0).Single(Function(x) x.intProducto = producto).Existencia
    End Function

    Private Shared Sub Fijar(nombre As String, valor As Object)
        ' This writes a shared field of the program's module, for example "zona", which the
        ' screens read when they load their lists.
        ModGlobal.GetField(nombre).SetValue(Nothing, valor)
    End Sub

    ''' <summary>Runs accion; as each window of the next step's type shows, does that step to it (after
    ''' the tick, so that a step may open a dialog of its own).</summary>
    Private Shared Sub ConVentanas(accion As Action, ParamArray pasos() As Tuple(Of Type, Action(Of Form)))
        ' i points at the next step. It advances before the step runs, so a window is handled only
        ' once even though the timer keeps ticking.
        Dim i = 0
        Using t As New Timer With {.Interval = 150}
            AddHandler t.Tick, Sub()
                                   If i >= pasos.Length Then Return
                                   ' LastOrDefault takes the most recently opened visible window
                                   ' of the step's type, which is the one on top when the same
                                   ' type is already open below.
                                   Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible AndAlso pasos(i).Item1.IsInstanceOfType(x))
                                   If f Is Nothing Then Return
                                   Dim paso = pasos(i).Item2
                                   i += 1
                                   ' Posting the step lets the tick handler return first. A step
                                   ' that opens a modal window of its own then does not hold up
                                   ' the timer for the steps after it.
                                   f.BeginInvoke(Sub() paso(f))
                               End Sub
            t.Start()
            accion()
        End Using
        ' This fails when a window never appeared before accion returned.
        Assert.Equal(pasos.Length, i)
    End Sub

    Private Shared Function Paso(Of T As Form)(hacer As Action(Of T)) As Tuple(Of Type, Action(Of Form))
        ' The typed action is wrapped so it can sit in one array with steps of other form types;
        ' the cast happens when the step runs.
        Return Tuple.Create(Of Type, Action(Of Form))(GetType(T), Sub(f) hacer(CType(f, T)))
    End Function

    ''' <summary>Picks the file in the screen's open-file dialog as a user types its name and presses Open.</summary>
    Private Shared Sub CargarXML(compra As UserControl, ruta As String)
        ' Mono's OpenFileDialog keeps its window in the private field "form", and its name box and
        ' Open button as private fields too. Driving these is the same as a user typing the name
        ' and pressing Open.
        Dim dialogo = CType(M(compra, "ArchivoXML"), OpenFileDialog)
        ' (opened where the file is: Mono's dialog takes long to list a crowded folder)
        dialogo.InitialDirectory = IO.Path.GetDirectoryName(ruta)
        Dim ventana = CType(M(dialogo, "form"), Form)
        Dim hecho = False
        Using t As New Timer With {.Interval = 150}
            AddHandler t.Tick, Sub()
                                   ' hecho makes the fill happen only once. The assertion after
                                   ' the click proves the dialog actually showed.
                                   If hecho OrElse Not ventana.Visible Then Return
                                   hecho = True
                                   ventana.BeginInvoke(Sub()
                                                           CType(M(dialogo, "fileNameComboBox"), ComboBox).Text = ruta
                                                           CType(M(dialogo, "openSaveButton"), Button).PerformClick()
                                                       End Sub)
                               End Sub
            t.Start()
            CType(M(compra, "btnXML"), Button).PerformClick()
        End Using
        Assert.True(hecho)
    End Sub

    ''' <summary>The sample invoice with a UUID and an issuer RFC of its own.</summary>
    Private Shared Function Factura(uuid As String, rfc As String) As String
        ' The sample invoice is copied next to the test binaries, with its UUID and issuer RFC
        ' swapped for the given ones. Every run then loads an invoice whose UUID is not yet
        ' registered, from an issuer not yet known.
        Dim carpeta = IO.Directory.CreateDirectory(IO.Path.Combine(AppContext.BaseDirectory, "Facturas")).FullName
        Dim ruta = IO.Path.Combine(carpeta, uuid & ".xml")
        IO.File.WriteAllText(ruta, IO.File.ReadAllText(IO.Path.Combine(AppContext.BaseDirectory, "Datos", "CompraCFDI.xml")).
                             Replace("6F2A7C1E-0B3D-4E5F-9A8B-7C6D5E4F3A21", uuid).Replace("ABA100101AB1", rfc))
        Return ruta
    End Function

    Private Shared Sub Agregar(pantalla As UserControl, producto As String, cantidad As String, Optional precio As String = Nothing)
        CType(M(pantalla, "cmbProducto"), ComboBox).SelectedValue = producto
        CType(M(pantalla, "txtCantidad"), TextBox).Text = cantidad
        If precio IsNot Nothing Then CType(M(pantalla, "txtPrecio"), TextBox).Text = precio
        ' btnAgregar adds a detail line from the product, quantity and, when given, price.
        CType(M(pantalla, "btnAgregar"), Button).PerformClick()
    End Sub

    Private Shared Sub EsperarProductos(pantalla As UserControl)
        Dim prod = CType(M(pantalla, "cmbProducto"), ComboBox)
        Esperar(Function() prod.Enabled AndAlso prod.Items.Count > 0)
    End Sub

    ''' <summary>The grid (dgDatos of a usrDataGrid) with its row whose column holds the value selected.</summary>
    Private Shared Function Seleccionar(grid As Object, columna As String, valor As Object) As DataGridViewRow
        Dim datos = CType(M(grid, "dgDatos"), DataGridView)
        ' The wait covers queries that finish in the background. Comparing both sides as strings
        ' lets the integer 1 match a cell holding "1". The current cell is set because editing and
        ' printing act on the current row.
        Esperar(Function() datos.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells(columna).Value) = CStr(valor)))
        Dim fila = datos.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(columna).Value) = CStr(valor))
        datos.CurrentCell = fila.Cells(columna)
        Return fila
    End Function

    Private Shared Sub ClicFila(dg As DataGridView, columna As String, valor As String)
        ' First throws when no row holds the value. OnCellContentClick is the protected handler a
        ' click on the cell's content would raise.
        Dim fila = dg.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(columna).Value) = valor)
        dg.CurrentCell = fila.Cells(columna)
        Invocar(dg, "OnCellContentClick", New DataGridViewCellEventArgs(dg.CurrentCell.ColumnIndex, fila.Index))
    End Sub

    ''' <summary>Clicks the product's line in the screen's detail, as a user takes it out; answers the products left.</summary>
    Private Shared Function Quitar(pantalla As UserControl, producto As String) As String()
        Dim dg = CType(M(pantalla, "dgResultados"), DataGridView)
        ClicFila(dg, "ID PRODUCTO", producto)
        ' The product IDs left in the detail are read after the click has removed the line.
        Return dg.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("ID PRODUCTO").Value)).ToArray()
    End Function

    <Fact>
    Public Sub Compra_ConSuXML_ProveedorNuevo_CuadraCantidades_GuardaImprimeYNoAdmiteElMismoUUID()
        Using frm = Abrir("admin")
            Opcion(frm, "Compra")
            Dim nc = CType(M(frm, "NuevaCompra"), UserControl)
            EsperarProductos(nc)
            ' The UUID is upper-cased because it is compared later against the rejection text.
            Dim uuid = Guid.NewGuid().ToString().ToUpper()
            ' "ABA" plus twelve digits of the current time gives an RFC that is new each run, so
            ' the save must register a new supplier.
            Dim rfc = "ABA" & Date.Now.ToString("yyMMddHHmmss")
            Dim xml = Factura(uuid, rfc)
            CargarXML(nc, xml)
            ' The sample invoice has two lines totalling 15 pieces.
            Assert.Equal(2, CType(M(nc, "dgFactura"), DataGridView).Rows.Count)
            Assert.Equal(15.0, CDbl(CType(M(nc, "lblTotalProductosXML"), Label).Text))
            Assert.Equal("ARTICULOS DEL BAJIO SA DE CV", CType(M(nc, "txtProveedor"), TextBox).Text)
            Assert.Equal(rfc, CType(M(nc, "txtRFCProveedor"), TextBox).Text)

            CType(M(nc, "txtReferencia"), TextBox).Text = "F-2001"
            CType(M(nc, "txtComentarios"), TextBox).Text = "Compra de prueba"
            ' Lines are 3 of product 2 at 50 and 10 of product 1 at 80. Taking out product 2
            ' leaves 10 × 80 = 800 and 10 pieces.
            Agregar(nc, "2", "3", "50")
            Agregar(nc, "1", "10", "80")
            ' The clicked line goes, and the totals follow.
            Assert.Equal({"1"}, Quitar(nc, "2"))
            Assert.Equal(800.0, CDbl(CType(M(nc, "lblTotal"), Label).Text))
            Assert.Equal(10.0, CDbl(CType(M(nc, "lblTotalProductos"), Label).Text))
            ' 10 of the invoice's 15 pieces: refused, nothing recorded.
            Dim compras = Ws.ObtenerCompras(1, 10, Today, Today, 0).Length
            Assert.Equal({"Existe diferencia en productos registrados y productos de Factura XML!"}, Mensajes(Sub() Boton(frm, "Guardar").PerformClick()))
            Assert.Equal(compras, Ws.ObtenerCompras(1, 10, Today, Today, 0).Length)

            ' Adding 5 of product 2 makes 10 + 5 = 15 pieces, which matches the invoice, so the
            ' save opens no box.
            Agregar(nc, "2", "5", "50")
            Dim termos = Existencia(10, 1), gorras = Existencia(10, 2)
            Assert.Empty(Mensajes(Sub() Boton(frm, "Guardar").PerformClick()))
            ' The new supplier is registered and the purchase carries its number.
            Dim proveedor = Ws.ListaProveedor(0, "", rfc).Single()
            Dim compra = Ws.ObtenerCompras(1, 10, Today, Today, proveedor.intProveedor).Single()
            Assert.Equal("F-2001", compra.Comprobante)
            Assert.Equal(15, compra.suma_articulos)
            Assert.Equal(termos + 10, Existencia(10, 1))
            Assert.Equal(gorras + 5, Existencia(10, 2))
            Dim vista = Vistas().Single()
            Assert.EndsWith("rptCompra.rdlc", vista.PathReporte)
            Assert.Equal("DataSet1", vista.Datos.TableName)
            ' The purchase report has one row per purchased line, so two rows.
            Assert.Equal(2, vista.Datos.Rows.Count)
            Assert.Equal(compra.Compra, vista.Datos.Rows(0)("intCompra"))
            Assert.Equal("TERMO ACERO 500 ML", vista.Datos.Rows(0)("ProductoXML"))

            ' The same invoice again: its UUID is taken.
            Dim textos = Mensajes(Sub() CargarXML(nc, xml))
            Assert.Equal({"La factura con UUID " & uuid & " ya esta registrada en la compra " & compra.Compra}, textos)
            Assert.Equal(0, CType(M(nc, "dgFactura"), DataGridView).Rows.Count)
            IO.File.Delete(xml)
        End Using
    End Sub

    <Fact>
    Public Sub Proveedor_SeEligeDelCatalogo_SeDesmarca_YSeAgrega()
        Using frm = Abrir("admin")
            Opcion(frm, "Compra")
            Dim nc = CType(M(frm, "NuevaCompra"), UserControl)
            Dim txtProveedor = CType(M(nc, "txtProveedor"), TextBox)
            Dim btnProveedor = CType(M(nc, "btnProveedor"), Button)
            ' With no supplier chosen, btnProveedor opens the catalogue. The step searches for
            ' "golfo" and clicks the matching row.
            ConVentanas(Sub() btnProveedor.PerformClick(),
                        Paso(Of frmCatalogo)(Sub(cat)
                                                 CType(M(cat, "txtDescripcion"), TextBox).Text = "golfo"
                                                 Enter(cat)
                                                 ClicFila(CType(M(cat, "dgResultados"), DataGridView), "strProveedor", "PROMOCIONALES DEL GOLFO SA")
                                             End Sub))
            Assert.Equal("PROMOCIONALES DEL GOLFO SA", txtProveedor.Text)
            Assert.Equal("PGO0802025B2", CType(M(nc, "txtRFCProveedor"), TextBox).Text)

            ' A supplier chosen: the supplier's window shows it and "Desmarcar" takes it off.
            Dim mostrado = ""
            ' With a supplier already chosen, the same button opens the supplier window instead of
            ' the catalogue.
            ConVentanas(Sub() btnProveedor.PerformClick(),
                        Paso(Of frmProveedores)(Sub(p)
                                                    mostrado = CType(M(p, "txtRFC"), TextBox).Text
                                                    CType(M(p, "btnDesmarcar"), Button).PerformClick()
                                                End Sub))
            Assert.Equal("PGO0802025B2", mostrado)
            Assert.Equal("", txtProveedor.Text)

            ' "Agregar" in the catalogue: an empty window; the supplier saved is then listed and picked.
            Dim nombre = "REGALOS DE PRUEBA " & Date.Now.ToString("HHmmssff")
            Dim vacio = False
            ' The steps run in order. The catalogue's Agregar opens an empty supplier window above
            ' it. After Aceptar, the catalogue still open below lists the saved supplier, and the
            ' click picks it.
            ConVentanas(Sub() btnProveedor.PerformClick(),
                        Paso(Of frmCatalogo)(Sub(cat) Buscar(Of Button)(CType(M(cat, "BarraMenu"), Control), Function(b) b.Text = "Agregar").PerformClick()),
                        Paso(Of frmProveedores)(Sub(p)
                                                    vacio = CType(M(p, "txtProveedor"), TextBox).Text = ""
                                                    CType(M(p, "txtProveedor"), TextBox).Text = nombre
                                                    CType(M(p, "txtRFC"), TextBox).Text = "RPR010101AA1"
                                                    CType(M(p, "btnAceptar"), Button).PerformClick()
                                                End Sub),
                        Paso(Of frmCatalogo)(Sub(cat) ClicFila(CType(M(cat, "dgResultados"), DataGridView), "strProveedor", nombre)))
            Assert.True(vacio)
            Assert.Equal(nombre, txtProveedor.Text)
            Assert.Equal(1, Ws.ListaProveedor(1, nombre, "").Length)
        End Using
    End Sub

    <Fact>
    Public Sub Compras_SeListanPorProveedorDeLaZonaEImprimen()
        Using frm = Abrir("admin")
            Opcion(frm, "Compra")
            Boton(frm, "Consultar").PerformClick()
            Dim compras = CType(M(frm, "Compras"), UserControl)
            Assert.True(compras.Visible)
            CType(M(compras, "dtFI"), DateTimePicker).Value = #1/1/2025#
            ' The catalogue lists the suppliers of this screen's zone (1), whatever zone another screen chose last.
            Fijar("zona", 2)
            ConVentanas(Sub() CType(M(compras, "btnProveedor"), Button).PerformClick(),
                        Paso(Of frmCatalogo)(Sub(cat) ClicFila(CType(M(cat, "dgResultados"), DataGridView), "strProveedor", "REGALOS DEL NORTE SA DE CV")))
            Assert.Equal("REGALOS DEL NORTE SA DE CV", CType(M(compras, "txtProveedor"), TextBox).Text)
            Boton(frm, "Consultar").PerformClick()
            Dim grid = M(compras, "UsrDataGrid1")
            ' Purchase 1 is the only one for this supplier from the start date on.
            Dim fila = Seleccionar(grid, "Compra", 1)
            Assert.Equal(1, CType(M(grid, "dgDatos"), DataGridView).Rows.Count)
            Assert.Equal(40.0, CDbl(fila.Cells("NoArticulos").Value))
            Assert.Equal("A-100", fila.Cells("Referencia").Value)

            CType(M(grid, "btnImprimir"), Button).PerformClick()
            Dim vista = Vistas().Single()
            Assert.EndsWith("rptCompra.rdlc", vista.PathReporte)
            Assert.Equal(1, vista.Datos.Rows(0)("intCompra"))
            Assert.Equal("Termo", vista.Datos.Rows(0)("strProducto"))
        End Using
    End Sub

    <Fact>
    Public Sub Traspaso_SinExistenciaSeRechaza_SeGuardaMueveLaExistenciaYSeRecibe()
        Using frm = Abrir("admin")
            Opcion(frm, "Traspasos")
            Dim tr = CType(M(frm, "Transferencia"), UserControl)
            EsperarProductos(tr)
            ' The origin warehouse starts at 10.
            Assert.Equal("10", CType(M(tr, "cmbAlmacenDe"), ComboBox).SelectedValue)
            CType(M(tr, "cmbAlmacenA"), ComboBox).SelectedValue = "11"
            CType(M(tr, "txtComentarios"), TextBox).Text = "Traspaso de prueba"
            Dim gorras = Existencia(10, 2)
            ' Asking for one more than the stock is refused with a box that quotes the stock, and
            ' no line is added.
            Assert.Equal({"No hay existencia suficiente de Gorra en Estacion Centro (existencia: " & gorras & ")"},
                         Mensajes(Sub() Agregar(tr, "2", CStr(gorras + 1))))
            Assert.Equal(0, CType(M(tr, "dgResultados"), DataGridView).Rows.Count)
            Agregar(tr, "1", "1")
            Agregar(tr, "2", "2")
            ' The clicked line goes back to the editor.
            Assert.Equal({"2"}, Quitar(tr, "1"))
            Assert.Equal("1", CType(M(tr, "txtCantidad"), TextBox).Text)
            Assert.Equal(2.0, CDbl(CType(M(tr, "lblSumaProductos"), Label).Text))
            Dim destino = Existencia(11, 2)
            ' Guardar moves the 2 gorras from warehouse 10 to 11 without opening a box and
            ' previews the transfer.
            Boton(frm, "Guardar").PerformClick()
            Assert.Equal(gorras - 2, Existencia(10, 2))
            Assert.Equal(destino + 2, Existencia(11, 2))
            Dim vista = Vistas().Single()
            Assert.EndsWith("rptTransferencia.rdlc", vista.PathReporte)
            ' The transfer number is read from the report so it can be found in the list.
            Dim numero = CInt(vista.Datos.Rows(0)("intTransferencia"))
            Assert.Equal("Estacion Carretera", vista.Datos.Rows(0)("strAlmacenA"))

            ' Received: the transfer is found "POR ENTREGAR" among those to warehouse 11 and marked.
            Boton(frm, "Consultar").PerformClick()
            Dim ct = CType(M(frm, "ConsultaTransferencia"), UserControl)
            Fijar("zona", 2)   ' as another screen may leave it: the lists follow this screen's zone
            ' Inicio is run again after the zone changes, so the lists reload with this screen's
            ' zone.
            Invocar(ct, "Inicio")
            CType(M(ct, "cmbAlmacenA"), ComboBox).SelectedValue = "11"
            Boton(frm, "Consultar").PerformClick()
            Dim grid = M(ct, "UsrDataGrid1")
            Assert.Equal("POR ENTREGAR", Seleccionar(grid, "Traspaso", numero).Cells("Estatus").Value)
            CType(M(grid, "btnEditar"), Button).PerformClick()
            CType(M(ct, "txtComentarioFinal"), TextBox).Text = "Completo"
            CType(M(ct, "chkentregacompleta"), CheckBox).Checked = True
            Assert.Equal({"Se marco como recibida la transferencia de productos"}, Mensajes(Sub() CType(M(ct, "cmdGuardar"), Button).PerformClick()))
            ' The receiving user is recorded in upper case.
            Dim recibido = Ws.ObtenerTraspasos(10, 11, Today, Today, 1).Single(Function(x) x.intTransferencia = numero)
            Assert.Equal("ADMIN", recibido.strUsuarioRecibio)

            ' The service out of reach: the error is shown and the grid keeps what it showed.
            Dim filas = CType(M(grid, "dgDatos"), DataGridView).Rows.Count
            Dim url = Ws.Url
            ' Nothing listens on loopback port 1, so the query fails. Finally puts the URL back,
            ' because the proxy is shared with the screens and the other tests.
            Ws.Url = "http://127.0.0.1:1/wsFidelidad.asmx"
            Try
                Assert.Equal({"Error: No se pudo realizar la consulta de traspasos"}, Mensajes(Sub()
                                                                                                  Boton(frm, "Consultar").PerformClick()
                                                                                                  ' The error box appears when the worker completes.
                                                                                                  ' Waiting for it and pumping once more keeps that
                                                                                                  ' box inside Mensajes.
                                                                                                  Esperar(Function() Not CType(M(ct, "BackgroundWorker1"), ComponentModel.BackgroundWorker).IsBusy)
                                                                                                  Application.DoEvents()
                                                                                              End Sub))
            Finally
                Ws.Url = url
            End Try
            Assert.Equal(filas, CType(M(grid, "dgDatos"), DataGridView).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Promocion_SeGuardaBajaLaExistencia_SeListaEImprime()
        Using frm = Abrir("admin")
            Opcion(frm, "Promociones")
            Dim pr = CType(M(frm, "Promociones"), UserControl)
            EsperarProductos(pr)
            CType(M(pr, "cmbAlmacenDe"), ComboBox).SelectedValue = "10"
            CType(M(pr, "cboContacto"), ComboBox).SelectedValue = "3"   ' EVENTO
            CType(M(pr, "txtComentarios"), TextBox).Text = "Rifa de prueba"
            ' Lines are 1 of product 2 and 2 of product 1. Taking out product 2 returns it to the
            ' editor with quantity 1, so saving takes 2 termos from warehouse 10.
            Agregar(pr, "2", "1")
            Agregar(pr, "1", "2")
            Assert.Equal({"1"}, Quitar(pr, "2"))
            Assert.Equal("1", CType(M(pr, "txtCantidad"), TextBox).Text)
            Dim termos = Existencia(10, 1)
            Boton(frm, "Guardar").PerformClick()
            Assert.Equal(termos - 2, Existencia(10, 1))
            ' Saving may open more than one preview, so the promotion voucher is picked out by its
            ' report file.
            Dim numero = CInt(Vistas().Single(Function(v) v.PathReporte.EndsWith("rptPromocion.rdlc")).Datos.Rows(0)("intPromocion"))

            Boton(frm, "Consultar").PerformClick()
            Dim cp = CType(M(frm, "ConsultaPromociones"), UserControl)
            Assert.True(cp.Visible)
            CType(M(cp, "cmbAlmacen"), ComboBox).SelectedValue = "10"
            CType(M(cp, "cmbTipo"), ComboBox).SelectedValue = "3"
            Boton(frm, "Consultar").PerformClick()
            Dim grid = M(cp, "UsrDataGrid1")
            Dim fila = Seleccionar(grid, "Promocion", numero)
            Assert.Equal(2.0, CDbl(fila.Cells("Productos").Value))
            Assert.Equal("EVENTO", fila.Cells("TipoPromocion").Value)
            CType(M(grid, "btnImprimir"), Button).PerformClick()
            Dim vista = Vistas().Single()
            Assert.EndsWith("rptPromocion.rdlc", vista.PathReporte)
            Assert.Equal("Termo", vista.Datos.Rows(0)("strProducto"))
        End Using
    End Sub

    <Fact>
    Public Sub ExistenciaMinima_SeMuestraYSeFija_ElConteoAjustaLaExistenciaEImprime()
        Using frm = Abrir("admin")
            Opcion(frm, "Inventarios-Ajustes")
            Dim em = CType(M(frm, "ExistenciaMinima"), UserControl)
            CType(M(em, "cmbAlmacen"), ComboBox).SelectedValue = "11"
            Dim grid = M(em, "UsrDataGrid1")
            ' Seleccionar waits until product 1's row of warehouse 11 is listed and makes it the
            ' current row.
            Dim fila = Seleccionar(grid, "NOPRODUCTO", 1)
            Assert.Equal(CStr(Existencia(11, 1)), fila.Cells("EXISTENCIA").Value)

            CType(M(grid, "btnEditar"), Button).PerformClick()
            ' The new minimum is the current second plus one, between 1 and 60, which is never
            ' zero and is likely to differ from the stored value.
            Dim minimo = Date.Now.Second + 1
            CType(M(em, "txtInventarioMinimo"), TextBox).Text = CStr(minimo)
            Assert.Equal({"Existencia Minima (ReORDEN) Actualizada Correctamente!"}, Mensajes(Sub() CType(M(em, "cmdGuardar"), Button).PerformClick()))
            Assert.Equal(CStr(minimo), Seleccionar(grid, "NOPRODUCTO", 1).Cells("EXISTENCIA_MINIMA").Value)

            ' The count: product 1 is counted at 7, the rest as they stand.
            Dim antes = Existencia(11, 1)
            ' Only product 1 gets a counted value (7); the other products stay as they stand.
            Seleccionar(grid, "NOPRODUCTO", 1).Cells("REVISION").Value = "7"
            ' The confirmation is a Yes/No box, which Mensajes answers with Yes.
            Assert.Equal({"Realmente desea realizar el Ajuste de Inventario?."}, Mensajes(Sub() Boton(frm, "Revision").PerformClick()))
            Assert.Equal(7, Existencia(11, 1))
            Dim vista = Vistas().Single()
            Assert.EndsWith("rptAjuste.rdlc", vista.PathReporte)
            ' The report can hold rows from several adjustments. The newest is the one with the
            ' highest IDAjuste, and its line for product 1 must show the count of 7 and the
            ' difference 7 - antes.
            Dim id = vista.Datos.Rows.Cast(Of DataRow)().Max(Function(r) CInt(r("IDAjuste")))
            Dim linea = vista.Datos.Rows.Cast(Of DataRow)().Single(Function(r) CInt(r("IDAjuste")) = id AndAlso CInt(r("intProducto")) = 1)
            Assert.Equal(7, linea("cantidad"))
            Assert.Equal(7 - antes, linea("Ajuste"))

            ' A count the service refuses: the save stops with its reason and prints no report.
            CType(M(em, "cmbAlmacen"), ComboBox).SelectedValue = "11"
            Seleccionar(grid, "NOPRODUCTO", 1).Cells("REVISION").Value = "-1"
            Dim textos = Mensajes(Sub() Boton(frm, "Revision").PerformClick())
            ' The confirmation is answered first, so the service's reason is the last text shown.
            ' The stock stays at 7.
            Assert.EndsWith("no se guardo! (La existencia no puede ser negativa)", textos.Last())
            Assert.Empty(Vistas())
            Assert.Equal(7, Existencia(11, 1))
        End Using
    End Sub

End Class
