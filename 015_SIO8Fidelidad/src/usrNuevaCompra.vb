' Records a purchase: the user picks a zone, warehouse and products, types quantities and prices,
' and attaches a CFDI invoice XML that supplies the supplier and a second list of invoice lines.
' Choosing a zone reloads warehouses and starts a background worker that fills the product combo,
' and a flag makes that load restart if the zone changes mid-run. Manual lines live in DataTable
' and invoice lines in dtFacturas, and sumatorias and LlenarDatosXML keep the matching quantity
' and amount labels current. Guardar accepts the purchase only when both quantity totals match and
' the invoice UUID is not yet registered. It then stores the supplier if new, the header and both
' sets of lines through ws, raises Imprime and resets the control. Several methods read and write
' shared state such as zona, UUID and the supplier fields, and report problems to the host through
' Mensaje.
Imports RG.Functions.Herramientas
Imports System.IO
Imports System.Xml

Public Class usrNuevaCompra


    ''' <summary>
    ''' Manual purchase lines; dgResultados is bound to it and Guardar reads its rows by column
    ''' index.
    ''' </summary>
    Dim DataTable As New DataTable
    ''' <summary>
    ''' Invoice lines taken from the XML, each row also carrying the invoice subtotal, IVA and total
    ''' in columns 5 to 7.
    ''' </summary>
    Dim dtFacturas As New DataTable
    Dim dataRow As DataRow
    Dim fila As Integer = 0
    Dim total As Double = 0
    ''' <summary>
    ''' Invoice total and summed invoice quantity; productosxml is accumulated while concepts are
    ''' read, so it must be zeroed before each load.
    ''' </summary>
    Dim totalxml As Double = 0
    Dim productosxml As Double = 0
    Dim productos As Double = 0
    Dim NumeroCompra As Double = 0
    ''' <summary>
    ''' Full text of the loaded XML file, passed to InsertaCompra with the purchase.
    ''' </summary>
    Dim texto_xml As String = ""
    ''' <summary>
    ''' Set when a zone change arrives while the worker is still running, so the completion handler
    ''' reruns the load for the latest zone.
    ''' </summary>
    Dim recargarProductos As Boolean = False
    Public Event Mensaje(Texto As String)
    Public Event Imprime(Datos As DataTable, RutaReporte As String)

   
    ''' <summary>
    ''' Must run before use: binds the zone list, loads warehouses for the selected zone and resets
    ''' everything through Limpiar.
    ''' </summary>
    Public Sub Inicio()
        cmbZona.DisplayMember = "NombreCorto"
        cmbZona.ValueMember = "Empresa"
        cmbZona.DataSource = CargarZonas()
        CargaAlmacenesCentral(cmbZona.SelectedValue, cmbAllmacen)
        Limpiar()
        cmbAllmacen.Enabled = False
        cmbProducto.Enabled = False

    End Sub

    ''' <summary>
    ''' Returns the control to an empty purchase: totals and labels to zero, text boxes cleared,
    ''' supplier fields emptied and both table schemas rebuilt.
    ''' </summary>
    Private Sub Limpiar()
        dgResultados.DataSource = Nothing
        txtCantidad.Text = ""
        fila = 0
        total = 0
        productos = 0
        productosxml = 0
        totalxml = 0
        texto_xml = ""
        NumeroCompra = 0
        txtRFCProveedor.Text = ""
        txtPrecio.Text = ""
        txtProveedor.Text = ""
        txtReferencia.Text = ""
        txtComentarios.Text = ""
        ' The schemas must exist before formato_grids, which looks columns up by name and would
        ' fail on a table without them.
        configurar_datatable()
        formato_grids(dgResultados)
        formato_grids(dgFactura)
        btnQuitarXML.Visible = False
        intProveedor = 0
        strProveedor = ""
        strRFCProveedor = ""
        strDireccionProveedor = ""
        strNoInteriorProveedor = ""
        strNoExteriorProveedor = ""
        strColoniaProveedor = ""
        strMunicipioProveedor = ""
        strEstadoProveedor = ""
        strTelefonoProveedor = ""
        strTelefono2Proveedor = ""
        lblTotalProductos.Text = "0.00"
        lblTotalProductosXML.Text = "0.00"
        lblTotal.Text = "0.00"
        lblTotalXML.Text = "0.00"

    End Sub

    ''' <summary>
    ''' Binds the grid to the manual-lines table and formats its numeric columns; callers that need
    ''' dtFacturas rebind it afterwards.
    ''' </summary>
    Sub formato_grids(dg As DataGridView)
        dg.DataSource = DataTable
        dg.Columns("CANTIDAD").DefaultCellStyle.Format = "##,##0.00"
        dg.Columns("PRECIO UNITARIO").DefaultCellStyle.Format = "##,##0.00"
        dg.Columns("TOTAL").DefaultCellStyle.Format = "##,##0.00"
        dg.Columns("CANTIDAD").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dg.Columns("PRECIO UNITARIO").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dg.Columns("TOTAL").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        dg.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        dg.Columns("ID PRODUCTO").Visible = False
        If dg.Name = "dtFacturas" Then
            dg.Columns("DBLSUBTOTAL").Visible = False
            dg.Columns("DBLIVA").Visible = False
            dg.Columns("DBLTOTAL").Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Both tables are emptied and rebuilt with the same first five columns, so index-based reads
    ''' stay valid in llenar_dataGrid and Guardar.
    ''' </summary>
    Sub configurar_datatable()
        DataTable.Clear()
        DataTable.Rows.Clear()
        DataTable.Columns.Clear()
        DataTable.Columns.Add("ID PRODUCTO", Type.GetType("System.String"))
        DataTable.Columns.Add("PRODUCTOS", Type.GetType("System.String"))
        DataTable.Columns.Add("CANTIDAD", Type.GetType("System.Decimal"))
        DataTable.Columns.Add("PRECIO UNITARIO", Type.GetType("System.Decimal"))
        DataTable.Columns.Add("TOTAL", Type.GetType("System.Decimal"))

        dtFacturas.Clear()
        dtFacturas.Rows.Clear()
        dtFacturas.Columns.Clear()
        dtFacturas.Columns.Add("ID PRODUCTO", Type.GetType("System.String"))
        dtFacturas.Columns.Add("PRODUCTOS", Type.GetType("System.String"))
        dtFacturas.Columns.Add("CANTIDAD", Type.GetType("System.Decimal"))
        dtFacturas.Columns.Add("PRECIO UNITARIO", Type.GetType("System.Decimal"))
        dtFacturas.Columns.Add("TOTAL", Type.GetType("System.Decimal"))
        ' Invoice-level amounts are repeated on every line row, so the save loop can send them
        ' with each line.
        dtFacturas.Columns.Add("DBLSUBTOTAL", Type.GetType("System.Decimal"))
        dtFacturas.Columns.Add("DBLIVA", Type.GetType("System.Decimal"))
        dtFacturas.Columns.Add("DBLTOTAL", Type.GetType("System.Decimal"))
    End Sub
    ''' <summary>
    ''' Products depend on the zone, so a new zone discards the manual lines already entered and
    ''' reloads the product list.
    ''' </summary>
    Private Sub cmbZona2_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles cmbZona.SelectedValueChanged

        Try

            zona = cmbZona.SelectedValue
            ' A zero value is ignored, leaving the current warehouses and products in place.
            If zona <> 0 Then
                CargaAlmacenesCentral(zona, cmbAllmacen)
                DataTable.Rows.Clear()
                cmbProducto.DataSource = Nothing
                cmbAllmacen.Enabled = False
                cmbProducto.Enabled = False
                ' If the worker is still busy from a previous zone change, the load is repeated
                ' for the current zone once that run completes.
                If BackgroundWorker1.IsBusy Then
                    recargarProductos = True
                Else
                    BackgroundWorker1.RunWorkerAsync()
                End If
            End If
        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Runs off the UI thread and only loads data for zona; the combo is bound in the completion
    ''' handler on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        CargaProductos(zona)


    End Sub
    ''' <summary>
    ''' If another zone was picked during the run, the load starts again and the combo stays
    ''' disabled until a run finishes with no reload pending.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If recargarProductos Then
            recargarProductos = False
            BackgroundWorker1.RunWorkerAsync()
            Exit Sub
        End If
        cmbProducto.Enabled = True
        cmbProducto.DisplayMember = "Descripcion"
        cmbProducto.ValueMember = "Producto"
        cmbProducto.DataSource = dtProd
    End Sub


    Private Sub Form1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown, dtFecha.KeyDown, txtComentarios.KeyDown, txtReferencia.KeyDown, txtProveedor.KeyDown, txtPrecio.KeyDown,
 txtCantidad.KeyDown, cmbZona.KeyDown, cmbProducto.KeyDown, cmbAllmacen.KeyDown
        ' Verificamos si se ha presionado la tecla Enter 
        If e.KeyCode = Keys.Enter Then
            ' Emulamos la tecla TAB para cederle el foco al control que encuentre primero a la derecha. 
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Supplier, reference, product, quantity and price are checked in that order, and focus goes
    ''' to the first failing field; the numeric checks let llenar_dataGrid convert both values.
    ''' </summary>
    Private Sub btnAgregar_Click(sender As System.Object, e As System.EventArgs) Handles btnAgregar.Click

        If txtProveedor.Text = "" Then RaiseEvent Mensaje("Asigne el Proveedor") : txtProveedor.Focus() : Exit Sub
        If txtReferencia.Text = "" Then RaiseEvent Mensaje("Asigne la referencia") : txtReferencia.Focus() : Exit Sub
        If cmbProducto.Text = "" Then RaiseEvent Mensaje("Producto invalido!") : cmbProducto.Focus() : Exit Sub
        If Not IsNumeric(txtCantidad.Text) Then RaiseEvent Mensaje("Cantidad invalida!") : txtCantidad.Focus() : Exit Sub
        If Not IsNumeric(txtPrecio.Text) Then RaiseEvent Mensaje("Precio invalido!") : txtPrecio.Focus() : Exit Sub

        llenar_dataGrid(dgResultados)
        cmbProducto.Focus()
        txtCantidad.Text = ""
        txtPrecio.Text = ""
    End Sub

    ''' <summary>
    ''' Adds one manual line. Columns are filled by position in the order configurar_datatable
    ''' created them: id, description, quantity, unit price, total.
    ''' </summary>
    Sub llenar_dataGrid(dg As DataGridView)

        dataRow = DataTable.NewRow()
        dataRow(0) = cmbProducto.SelectedValue
        dataRow(1) = cmbProducto.Text
        dataRow(2) = txtCantidad.Text
        dataRow(3) = txtPrecio.Text
        ' Line total is price times quantity, e.g. price 12.50 and quantity 4 give 50.00.
        dataRow(4) = CDbl(txtPrecio.Text) * CDbl(txtCantidad.Text)
        DataTable.Rows.Add(dataRow)
        dg.DataSource = DataTable
        dgFactura.DataSource = dtFacturas
        sumatorias()
    End Sub

    Sub sumatorias()
        total = 0
        productos = 0
        For Each dr As DataGridViewRow In dgResultados.Rows
            total += CDbl(dr.Cells("CANTIDAD").Value) * CDbl(dr.Cells("PRECIO UNITARIO").Value)
            productos += CDbl(dr.Cells("CANTIDAD").Value)
        Next

        lblTotal.Text = FormatNumber(total, 2)
        lblTotalProductos.Text = FormatNumber(productos, 2)
    End Sub



    ''' <summary>
    ''' Clicking cell content removes that row from the underlying table; sumatorias then rebuilds
    ''' the totals, and any error is silently ignored.
    ''' </summary>
    Private Sub dgResultados_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgResultados.CellContentClick
        Try
            fila = dgResultados.CurrentCell.RowIndex
            total -= CDbl(dgResultados.Rows(fila).Cells("TOTAL").Value.ToString)
            DataTable.Rows.Remove(CType(dgResultados.Rows(fila).DataBoundItem, DataRowView).Row)
            sumatorias()
            txtCantidad.Focus()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Saves the purchase after checking zone, warehouse, supplier, reference, comments, both line
    ''' lists and that the two quantity totals agree.
    ''' </summary>
    Public Sub Guardar()


        Dim strMensaje As String = ""
        If cmbZona.SelectedValue = 0 Then RaiseEvent Mensaje("Seleccione la zona!") : cmbZona.Focus() : Exit Sub
        If cmbAllmacen.Text = "" Then RaiseEvent Mensaje("Seleccione Almacen!") : cmbAllmacen.Focus() : Exit Sub
        If txtProveedor.Text = "" Then RaiseEvent Mensaje("Asigne el Proveedor") : txtProveedor.Focus() : Exit Sub
        If txtReferencia.Text = "" Then RaiseEvent Mensaje("Asigne la referencia") : txtReferencia.Focus() : Exit Sub
        If txtComentarios.Text = "" Then RaiseEvent Mensaje("Asigne algun comentario") : txtComentarios.Focus() : Exit Sub
        If dgResultados.RowCount <= 0 Then RaiseEvent Mensaje("No hay productos agregados en detalle de compra!") : txtCantidad.Focus() : Exit Sub
        If dgFactura.RowCount <= 0 Then RaiseEvent Mensaje("No hay Factura XML agredada!") : btnXML.Focus() : Exit Sub
        ' Compares the formatted labels, so 6.00 manual units against 6.00 invoice units passes
        ' while 6.00 against 5.00 stops the save.
        If CDbl(lblTotalProductos.Text) <> CDbl(lblTotalProductosXML.Text) Then RaiseEvent Mensaje("Existe diferencia en productos registrados y productos de Factura XML!") : btnXML.Focus() : Exit Sub

        ' The UUID is checked again at save time; any reply other than "0" is shown as the message
        ' and blocks the save.
        strMensaje = ws.VerificarUUID(UUID)
        If strMensaje <> "0" Then RaiseEvent Mensaje(strMensaje) : btnXML.Focus() : Exit Sub

        ' A supplier taken from the invoice but not found by RFC is inserted first, and the
        ' returned id is then used for the purchase.
        If intProveedor = 0 Then
            intProveedor = ws.InsertaProveedor(intProveedor, zona, strProveedor, strRFCProveedor, strDireccionProveedor, strNoInteriorProveedor, strNoExteriorProveedor, strColoniaProveedor, strMunicipioProveedor, strEstadoProveedor, strTelefonoProveedor, strTelefono2Proveedor, 1, IDUsuario, My.Computer.Name)
        End If

        NumeroCompra = ws.InsertaCompra(cmbZona.SelectedValue, txtProveedor.Text, txtReferencia.Text, dtFecha.Value, IDUsuario, cmbAllmacen.SelectedValue, txtComentarios.Text, texto_xml, UUID, intProveedor)

        ' Each manual row sends its product id (cell 0), unit price (cell 3) and quantity (cell 2)
        ' under the new purchase number.
        For Each dr As DataGridViewRow In dgResultados.Rows
            ws.InsertaCompraDetalle(cmbZona.SelectedValue, NumeroCompra, dr.Cells(0).Value, CDbl(dr.Cells(3).Value), CDbl(dr.Cells(2).Value), cmbAllmacen.SelectedValue, txtReferencia.Text, IDUsuario)
        Next

        ' Invoice rows send the description, unit value and quantity (both converted with CInt)
        ' and the three invoice amounts from cells 5 to 7.
        For Each dr As DataGridViewRow In dgFactura.Rows
            ws.InsertaCompraDetalleXML(cmbZona.SelectedValue, NumeroCompra, dr.Cells(1).Value, CInt(dr.Cells(3).Value), CInt(dr.Cells(2).Value), cmbAllmacen.SelectedValue, txtReferencia.Text, IDUsuario, CDbl(dr.Cells(5).Value), CDbl(dr.Cells(6).Value), CDbl(dr.Cells(7).Value))
        Next
        ' Printing is requested through the host before Limpiar clears the purchase.
        RaiseEvent Imprime(CompraImprimir(NumeroCompra), Config.Paths.PathReportes & "rptCompra.rdlc")

        Limpiar()

    End Sub

    ''' <summary>
    ''' Loads an invoice chosen by the user: leer_xml keeps the raw text for saving and
    ''' LlenarDatosXML parses the document into supplier data and lines.
    ''' </summary>
    Private Sub btnXML_Click(sender As System.Object, e As System.EventArgs) Handles btnXML.Click

        Try
            If ArchivoXML.ShowDialog = DialogResult.OK Then
                Dim ObjXMLDoc As New XmlDocument
                ' With no resolver, external DTDs or entities are not fetched while the document
                ' loads.
                ObjXMLDoc.XmlResolver = Nothing
                ' Reset before parsing because leer_xml appends to texto_xml and LlenarDatosXML
                ' adds to productosxml.
                productosxml = 0
                totalxml = 0
                texto_xml = ""
                ObjXMLDoc.Load(ArchivoXML.FileName)
                leer_xml(ArchivoXML.FileName)
                LlenarDatosXML(ObjXMLDoc)
            End If
        Catch ex As Exception
            texto_xml = ""
            dtFacturas.Rows.Clear()
            dgFactura.DataSource = dtFacturas
            RaiseEvent Mensaje("Error al importar archivo " & ArchivoXML.FileName & ex.Message.ToString)
            totalxml = 0
            productosxml = 0
            lblTotalXML.Text = FormatNumber(totalxml, 2)
            lblTotalProductosXML.Text = FormatNumber(productosxml, 2)
            btnQuitarXML.Visible = False
        End Try

    End Sub

    ''' <summary>
    ''' Appends the file line by line to texto_xml, so it relies on the caller having emptied that
    ''' field first.
    ''' </summary>
    Sub leer_xml(Direccion_archivo As String)
        ' UTF-8 applies unless a byte-order mark is found. Lines are joined with line breaks,
        ' so texto_xml keeps the separators between attributes.
        Dim lector As New StreamReader(Direccion_archivo, System.Text.Encoding.UTF8, True)
        ' Peek returns -1 at end of stream, which ends the loop.
        While lector.Peek <> -1
            Dim texto As String = lector.ReadLine()
            texto_xml = texto_xml & texto & vbCrLf
            If String.IsNullOrEmpty(texto) Then
            Else
            End If
        End While
        lector.Close()
    End Sub


    ''' <summary>
    ''' Parses the CFDI: header amounts, issuer, supplier lookup, concepts and stamp UUID. It fills
    ''' dtFacturas and shows totals only if the UUID is not already registered.
    ''' </summary>
    Sub LlenarDatosXML(ByVal ObjXMLDoc2 As XmlDocument)
        Dim partida As Integer = 1
        Dim lstNodos2 As XmlNodeList
        Dim lstNodosDomicilio As XmlNodeList
        Dim nodoConcepto As XmlElement
        Dim nodoEmisor As XmlElement
        Dim nodoComprobante As XmlElement
        Dim nodoDomicilio As XmlElement
        Dim nodoTimbre As XmlElement
        Dim strMensaje As String = ""
        Dim objConceptos As New clsFacturaDet
        Dim IVA, SUBTOTAL As Double

        SUBTOTAL = 0
        IVA = 0
        dtFacturas.Rows.Clear()
        Try

            lstNodos2 = ObjXMLDoc2.GetElementsByTagName("cfdi:Comprobante")

            For Each nodoComprobante In lstNodos2
                ' If several Comprobante nodes exist, the last one's values are kept.
                totalxml = Atributo(nodoComprobante.Attributes("total"))
                SUBTOTAL = Atributo(nodoComprobante.Attributes("subTotal"))
                ' IVA is taken as total minus subtotal, e.g. total 116.00 and subTotal 100.00 give
                ' 16.00.
                IVA = totalxml - SUBTOTAL
            Next

            lstNodos2 = ObjXMLDoc2.GetElementsByTagName("cfdi:Emisor")

            For Each nodoEmisor In lstNodos2
                txtProveedor.Text = Atributo(nodoEmisor.Attributes("nombre"))
                txtRFCProveedor.Text = Atributo(nodoEmisor.Attributes("rfc"))
            Next

            ' Fills dtProveedores by RFC. With zero rows the supplier is new. With one or more
            ' rows the last matching registered supplier is loaded.
            BuscaProveedores(zona, "", txtRFCProveedor.Text)

            If dtProveedores.Rows.Count <= 0 Then
                intProveedor = 0
                strProveedor = txtProveedor.Text
                strRFCProveedor = txtRFCProveedor.Text
            End If

            ' With several matches each row overwrites the fields, so the values from the last row
            ' are kept.
            If dtProveedores.Rows.Count >= 1 Then
                Dim dr As DataRow
                For Each dr In dtProveedores.Rows
                    intProveedor = dr("intProveedor").ToString
                    strProveedor = dr("strProveedor").ToString
                    strRFCProveedor = dr("strRFC").ToString
                    strDireccionProveedor = dr("strDireccion").ToString
                    strNoInteriorProveedor = dr("strNoInterior").ToString
                    strNoExteriorProveedor = dr("strNoExterior").ToString
                    strColoniaProveedor = dr("strColonia").ToString
                    strMunicipioProveedor = dr("strMunicipio").ToString
                    strEstadoProveedor = dr("strEstado").ToString
                    strTelefonoProveedor = dr("strTelefono").ToString
                    strTelefono2Proveedor = dr("strTelefono2").ToString
                Next
            End If

            ' For a supplier not yet registered, the address comes from the invoice's
            ' DomicilioFiscal, with fixed placeholders for the fields it lacks.
            If intProveedor = 0 Then
                lstNodosDomicilio = ObjXMLDoc2.GetElementsByTagName("cfdi:DomicilioFiscal")
                For Each nodoDomicilio In lstNodosDomicilio
                    strDireccionProveedor = Atributo(nodoDomicilio.Attributes("calle"))
                    strNoInteriorProveedor = "0"
                    strNoExteriorProveedor = "0"
                    strColoniaProveedor = "-"
                    strMunicipioProveedor = Atributo(nodoDomicilio.Attributes("municipio"))
                    strEstadoProveedor = Atributo(nodoDomicilio.Attributes("estado"))
                    strTelefonoProveedor = "0"
                    strTelefono2Proveedor = "0"

                Next
            End If

            lstNodos2 = ObjXMLDoc2.GetElementsByTagName("cfdi:Concepto")
            ' recorremos los nodos obtenidos
            For Each nodoConcepto In lstNodos2
                With objConceptos
                    .intPartida = partida
                    .strTipo = "Concepto"
                    .intCantidad = Atributo(nodoConcepto.Attributes("cantidad"))
                    .strUnidad = Atributo(nodoConcepto.Attributes("unidad"))
                    .strDescripcion = Atributo(nodoConcepto.Attributes("descripcion"))
                    .dblValorUnitario = Atributo(nodoConcepto.Attributes("valorUnitario"))
                    .dblImporteGravado = Atributo(nodoConcepto.Attributes("importe"))
                    ' Only concepts with a positive importe whose unidad is not "No Aplica"
                    ' (case-insensitive) become rows and add to productosxml; an importe of 0 is
                    ' skipped, and a missing importe makes CDbl fail and sends control to the
                    ' Catch.
                    If CDbl(Atributo(nodoConcepto.Attributes("importe"))) > 0 And UCase((Atributo(nodoConcepto.Attributes("unidad")))) <> UCase("No Aplica") Then

                        dataRow = dtFacturas.NewRow()
                        dataRow(0) = 0
                        dataRow(1) = Atributo(nodoConcepto.Attributes("descripcion"))
                        dataRow(2) = Atributo(nodoConcepto.Attributes("cantidad"))
                        dataRow(3) = Atributo(nodoConcepto.Attributes("valorUnitario"))
                        dataRow(4) = Atributo(nodoConcepto.Attributes("importe"))
                        dataRow(5) = SUBTOTAL
                        dataRow(6) = IVA
                        dataRow(7) = totalxml
                        productosxml += CDbl(Atributo(nodoConcepto.Attributes("cantidad")))
                        dtFacturas.Rows.Add(dataRow)
                    End If

                End With
                ' partida advances for every concept, including those that were skipped.
                partida += 1
            Next


            ' The stamp's UUID is stored in the shared UUID field, which Guardar and
            ' btnProveedor_Click read later.
            lstNodos2 = ObjXMLDoc2.GetElementsByTagName("tfd:TimbreFiscalDigital")
            For Each nodoTimbre In lstNodos2
                UUID = Atributo(nodoTimbre.Attributes("UUID"))
            Next

            ' A UUID already registered discards the invoice lines so the purchase cannot be saved
            ' with them.
            strMensaje = ws.VerificarUUID(UUID)
            If strMensaje <> "0" Then
                RaiseEvent Mensaje(strMensaje)
                btnXML.Focus()
                dtFacturas.Rows.Clear()
                dgFactura.DataSource = dtFacturas
                dgFactura.Columns("DBLSUBTOTAL").Visible = False
                dgFactura.Columns("DBLIVA").Visible = False
                dgFactura.Columns("DBLTOTAL").Visible = False
                Exit Sub
            End If


            ' formato_grids binds the grid to DataTable, so dtFacturas is rebound afterwards and
            ' its amount columns are hidden again.
            formato_grids(dgFactura)
            dgFactura.DataSource = dtFacturas
            dgFactura.Columns("DBLSUBTOTAL").Visible = False
            dgFactura.Columns("DBLIVA").Visible = False
            dgFactura.Columns("DBLTOTAL").Visible = False
            lblTotalXML.Text = FormatNumber(totalxml, 2)
            lblTotalProductosXML.Text = FormatNumber(productosxml, 2)
            btnQuitarXML.Visible = True
        Catch ex As Exception
            texto_xml = ""
            RaiseEvent Mensaje("Error al importar archivo " & ex.Message.ToString)
            texto_xml = ""
            dtFacturas.Rows.Clear()
            dgFactura.DataSource = dtFacturas
            totalxml = 0
            productosxml = 0
            lblTotalXML.Text = FormatNumber(totalxml, 2)
            lblTotalProductosXML.Text = FormatNumber(productosxml, 2)
            btnQuitarXML.Visible = False
        End Try
    End Sub


    ''' <summary>
    ''' Drops the loaded invoice so that Guardar's invoice checks fail until another file is loaded.
    ''' </summary>
    Private Sub btnQuitarXML_Click(sender As System.Object, e As System.EventArgs) Handles btnQuitarXML.Click
        texto_xml = ""
        texto_xml = ""
        dtFacturas.Rows.Clear()
        dgFactura.DataSource = dtFacturas
        totalxml = 0
        productosxml = 0
        lblTotalXML.Text = FormatNumber(totalxml, 2)
        lblTotalProductosXML.Text = FormatNumber(productosxml, 2)
        btnQuitarXML.Visible = False
    End Sub
    ''' <summary>
    ''' Opens a supplier dialog chosen by context; the dialog writes the supplier fields and this
    ''' handler copies them back to the text boxes.
    ''' </summary>
    Private Sub btnProveedor_Click(sender As System.Object, e As System.EventArgs) Handles btnProveedor.Click
        formulario_origen = "Proveedor:"
        ' With no registered supplier and either no invoice, or an invoice but no RFC shown, the
        ' catalog dialog opens; every other case opens frmProveedores.
        If (intProveedor = 0 And UUID = "") Or (intProveedor = 0 And UUID <> "" And txtRFCProveedor.Text = "") Then
            Dim obj As New frmCatalogo
            obj.ShowDialog()
            obj.Dispose()
            txtProveedor.Text = strProveedor
            txtRFCProveedor.Text = strRFCProveedor
            txtReferencia.Select()
        ElseIf (intProveedor = 0 And UUID <> "" And txtRFCProveedor.Text <> "") Or (intProveedor <> 0 And UUID <> "") Or (intProveedor <> 0 And UUID = "") Then
            Dim obj As New frmProveedores
            obj.ShowDialog()
            If intProveedor = 0 Then RaiseEvent Mensaje("El Proveedor No esta registrado o se ha desmarcado!")
            ' Ids from 1 to 999998 are shown as the selected supplier, 0 is reported as not
            ' registered, and 999999 is handled below.
            If intProveedor > 0 And intProveedor < 999999 Then
                txtProveedor.Text = strProveedor
                txtRFCProveedor.Text = strRFCProveedor
                txtReferencia.Select()
            End If
            ' The value 999999 resets the supplier id to 0 and clears the supplier text boxes.
            If intProveedor = 999999 Then
                intProveedor = 0
                txtProveedor.Text = ""
                txtRFCProveedor.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns an empty string for a missing attribute, so callers can read optional CFDI
    ''' attributes without a null check.
    ''' </summary>
    Private Function Atributo(ByVal attribute As XmlAttribute) As String
        If attribute Is Nothing Then
            Atributo = ""
        Else
            Atributo = attribute.InnerText
        End If
    End Function
End Class
