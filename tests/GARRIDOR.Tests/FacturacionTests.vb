Imports GARRIDOR

''' <summary>
''' The invoice screens of frmFacturasE as the shell opens it (Usuario set before Load): station and
''' customer in the screen's data control, lines in its grid, the toolbar's Guardar / Guardar e
''' Imprimir answered in frmPopUpGuardaFactura; and the rules those saves rest on. Needs the stand-in
''' on 127.0.0.1:5080, fresh (the tickets used here can be invoiced once).
''' </summary>
Public Class FacturacionTests
    Implements IDisposable

    Private ReadOnly Frm As New frmFacturasE
    Private ReadOnly Mensajes As New List(Of String)
    Private WithEvents Reloj As New Timer With {.Interval = 100}

    Public Sub New()
        Frm.ColorFondo = RG.Controls.Fondo.Azul
        Frm.ColorLetra = RG.Controls.ColorLetras.Blanco
        Frm.Usuario = "admin"
        Frm.Size = New Size(1280, 800)
        Frm.Show()
        Esperar(300)
        Reloj.Start()
    End Sub

    ''' <summary>Closes message boxes (keeping their text) and accepts the save pop-up.</summary>
    Private Sub Reloj_Tick(sender As Object, e As EventArgs) Handles Reloj.Tick
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible).ToList()
            If TypeOf f Is frmPopUpGuardaFactura Then
                f.DialogResult = DialogResult.OK
            Else
                Dim texto = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If texto IsNot Nothing Then Mensajes.Add(CStr(texto.GetValue(f)))
                f.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Stop()
        For Each f In Application.OpenForms.OfType(Of RG.Reports.frmViewer).ToList()
            f.Close()
        Next
        Frm.Close()
        Frm.Dispose()
    End Sub

    Private Shared Function Campo(Of T)(obj As Object, nombre As String) As T
        Const b = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        Dim tipo = obj.GetType()
        Do While tipo IsNot Nothing
            Dim p = tipo.GetProperty(nombre, b)
            If p IsNot Nothing Then Return CType(p.GetValue(obj), T)
            Dim f = tipo.GetField(nombre, b)
            If f IsNot Nothing Then Return CType(f.GetValue(obj), T)
            tipo = tipo.BaseType
        Loop
        Throw New MissingMemberException(nombre)
    End Function

    Private Shared Sub Esperar(ms As Integer)
        Dim fin = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < fin
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Shared Sub Tecla(c As Control, k As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
        Esperar(100)
    End Sub

    Private ReadOnly Property Ws As wsFactura.wsFactura
        Get
            Return Campo(Of wsFactura.wsFactura)(Frm, "ws")
        End Get
    End Property

    ''' <summary>A side-menu entry, then the first station (101) and the customer with credit there.</summary>
    Private Sub Pantalla(menu As String, datos As String)
        If menu <> "" Then
            Dim b = Campo(Of RG.Controls.ctrBarraMenusDesplegable)(Frm, "MenuD").Controls.OfType(Of RG.Controls.ctrBotonFijo).Single(Function(x) x.Texto = menu)
            b.Controls.OfType(Of Button).First().PerformClick()
            Esperar(100)
        End If
        Dim ctr = Campo(Of ctrDatos)(Frm, datos)
        Tecla(Campo(Of ComboBox)(ctr, "cmbEstaciones"), Keys.Enter)
        Dim rfc = Campo(Of TextBox)(ctr, "txtRFC")
        rfc.Text = "TRA990101XY2"
        Tecla(rfc, Keys.Enter)
    End Sub

    Private Sub Boton(nombre As String)
        GetType(RG.Controls.frmPlantilla).GetMethod("CtrBarraMenus1_ClickBoton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Frm, {nombre})
        Esperar(300)
    End Sub

    ''' <summary>Types into a cell (begin edit, text, end edit); a list cell takes the item chosen.</summary>
    Private Shared Sub Editar(g As DataGridView, fila As Integer, columna As String, valor As String)
        g.CurrentCell = g.Rows(fila).Cells(columna)
        g.BeginEdit(True)
        If TypeOf g.EditingControl Is ComboBox Then
            g.EndEdit()
            g.CurrentCell.Value = valor
        Else
            g.EditingControl.Text = valor
            g.EndEdit()
        End If
        Esperar(50)
    End Sub

    ''' <summary>The folio the next invoice of station 101 (letter NA) gets.</summary>
    Private Function Siguiente() As Integer
        Return Ws.ConsultaFolioFactura("NA", 101)
    End Function

    ''' <summary>The invoice saved under that folio, as the invoice search reads it.</summary>
    Private Function Guardada(folio As Integer) As wsFactura.FacturaImpresion
        Return Ws.ObtieneDetalleHistorialFactura("ONO9507278T4", "NA", folio)
    End Function

    <Fact>
    Public Sub Tickets_AgregaQuitaGuardaEImprime()
        Dim folio = Siguiente()
        Pantalla("", "CtrDatos1")
        Dim ticket = Campo(Of TextBox)(Frm, "TextBox1")
        For Each t In {"1001", "1002"}
            ticket.Text = t
            Tecla(ticket, Keys.Enter)
        Next
        Assert.Equal("1100", Campo(Of Label)(Frm, "lblCantTotal").Text)
        ' The second ticket is removed from the grid.
        Dim grid = Campo(Of DataGridView)(Campo(Of RG.Controls.ctrGrid)(Frm, "CtrGrid1"), "dgDir")
        grid.Rows(1).Selected = True
        Campo(Of Button)(Campo(Of RG.Controls.ctrGrid)(Frm, "CtrGrid1"), "Button3").PerformClick()
        Assert.Equal("600", Campo(Of Label)(Frm, "lblCantTotal").Text)
        ' The invoice is sent to the customer's first address, checked.
        Campo(Of CheckedListBox)(Campo(Of ctrDatos)(Frm, "CtrDatos1"), "chkCorreos").SetItemChecked(0, True)

        Boton("Guardar e Imprimir")
        Assert.Contains("Se ha Guardado Correctamente la Factura NA-" & folio, Mensajes)
        Dim f = Guardada(folio)
        Dim historial = Ws.ObtieneHistorialFactura(1, folio, "NA", "TRA990101XY2", Today, Today).Single
        Assert.Equal("Emitida", historial.Estatus)
        Assert.Equal("facturas@transportes.example.com", historial.Correo)
        Assert.Equal({1001}, f.Detalle.Select(Function(d) d.Transaccion).ToArray())
        Assert.Equal(600D, f.Encabezado.Total)
        Assert.Equal(517.24D, f.Encabezado.Subtotal)
        ' Printed, then back to the station.
        Dim visor = Application.OpenForms.OfType(Of RG.Reports.frmViewer).Single()
        Assert.Equal("NA-" & folio, visor.Datos.Rows(0)("Factura"))
        Assert.True(Campo(Of ComboBox)(Campo(Of ctrDatos)(Frm, "CtrDatos1"), "cmbEstaciones").Enabled)
    End Sub

    <Fact>
    Public Sub Tickets_DesconocidoOYaFacturadoSeRechaza()
        Pantalla("", "CtrDatos1")
        Dim ticket = Campo(Of TextBox)(Frm, "TextBox1")
        For Each t In {"9999", "1003"}
            ticket.Text = t
            Tecla(ticket, Keys.Enter)
        Next
        Boton("Guardar")
        ' A ticket already on an invoice of the station is refused the next time.
        Pantalla("", "CtrDatos1")
        ticket.Text = "1003"
        Tecla(ticket, Keys.Enter)
        Assert.Contains("El ticket 9999 no existe en la estacion 101", Mensajes)
        Assert.Contains("El ticket 1003 ya fue facturado", Mensajes)
        Assert.Equal(0, Campo(Of List(Of wsFactura.Ticket))(Frm, "Transacciones").Count)
    End Sub

    <Fact>
    Public Sub Aditivos_LineaConIVAYGuardar()
        Pantalla("Nueva Factura Aditivos", "CtrDatos2")
        Dim g = Campo(Of DataGridView)(Frm, "dgLubricantes")
        Editar(g, 0, "colCantidad", "2")
        Editar(g, 0, "colTipo", "Aditivos")
        Editar(g, 0, "colTotal", "116")
        ' The total includes IVA (0.16 at the station): subtotal, IVA and unit price are worked back.
        Assert.Equal(100D, CDec(g.Rows(0).Cells("colSubTotal").Value))
        Assert.Equal(16D, CDec(g.Rows(0).Cells("colMontoIva").Value))
        Assert.Equal(50D, CDec(g.Rows(0).Cells("colPrecio").Value))
        Assert.Equal("Pza", g.Rows(0).Cells("colUnidad").Value)
        Assert.Equal("116.00", Campo(Of Label)(Frm, "lblTotalL").Text)

        Dim folio = Siguiente()
        Boton("Guardar")
        Dim f = Guardada(folio)
        Assert.Equal(5, f.Encabezado.Tipo)
        Assert.Equal("Aditivos", f.Detalle.Single.Descripcion)
        Assert.Equal(16D, f.Encabezado.MontoIVA)
        Assert.Equal(5, Campo(Of TabControl)(Frm, "TabControl1").SelectedIndex)
        Assert.Equal(0, g.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
    End Sub

    <Fact>
    Public Sub Vales_BajoElMinimoSeRechazaSobreElMinimoSeGuardaConSusNumeros()
        Dim conf = Ws.ObtieneConfEst(101)
        Pantalla("Nueva Factura Vales", "CtrDatos3")
        Dim g = Campo(Of DataGridView)(Frm, "dgVales")
        Assert.Equal(4, g.Rows.Count)
        Assert.Equal("1.50", Campo(Of Label)(Frm, "lblComision").Text)
        ' Two vouchers of $50: 100.00, under the station's minimum.
        Editar(g, 0, "CantidadVales", "2")
        Boton("Guardar")
        Assert.Contains("El monto minimo para vales es de " & conf.MontoMinimo, Mensajes)
        Assert.Equal(conf.ValeActual, Ws.ObtieneConfEst(101).ValeActual)
        ' And three of $100: 400.00, numbered from the station's current voucher on.
        Editar(g, 1, "CantidadVales", "3")
        Assert.Equal("400.00", Campo(Of Label)(Frm, "lblTotalV").Text)
        Assert.Equal("6.00", Campo(Of Label)(Frm, "lblTotalComision").Text)
        Assert.Equal(CStr(conf.ValeActual + 1), Campo(Of TextBox)(Frm, "txtFI").Text)
        Assert.Equal(CStr(conf.ValeActual + 5), Campo(Of TextBox)(Frm, "txtFF").Text)
        Dim folio = Siguiente()
        Boton("Guardar")
        Dim f = Guardada(folio)
        Assert.Equal(400D, f.Encabezado.Total)
        Assert.Equal({conf.ValeActual + 1, conf.ValeActual + 3}, f.Detalle.Select(Function(d) d.ValesIni).ToArray())
        Assert.Equal(conf.ValeActual + 5, Ws.ObtieneConfEst(101).ValeActual)
        ' A voucher sold is captured for its own amount: no earlier invoice holds its code.
        Dim codigo = "101" & (conf.ValeActual + 3).ToString("000000")
        Assert.Equal("Vale " & codigo & " consumido: 100.00", Ws.ConsumirVales(codigo, 101, Today, "admin").Mensaje)
        ' Plain Guardar prints the five vouchers sold.
        Assert.Equal(5, Application.OpenForms.OfType(Of RG.Reports.frmViewer).Single(Function(v) v.PathReporte.EndsWith("rptVales.rdlc")).Datos.Rows.Count)
    End Sub

    <Fact>
    Public Sub Manual_FechaDelCalendarioPrecioDelDiaYTotal()
        Pantalla("Nueva Factura Manual", "CtrDatos4")
        Dim g = Campo(Of DataGridView)(Frm, "dgManual")
        Editar(g, 0, "colNumero1", "7001")
        Editar(g, 0, "colDescripcion1", "32011 - MAGNA")
        Assert.Equal(23.2D, CDec(g.Rows(0).Cells("colPrecio2").Value))
        ' The date pop-up: a day before the last price change gives that day's price.
        GetType(frmFacturasE).GetMethod("dgManual_CellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Frm, {g, New DataGridViewCellEventArgs(1, 0)})
        Dim cal = Campo(Of MonthCalendar)(Frm, "btn")
        Assert.True(cal.Visible)
        cal.SetDate(#1/15/2025#)
        GetType(MonthCalendar).GetMethod("OnDateSelected", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cal, {New DateRangeEventArgs(#1/15/2025#, #1/15/2025#)})
        Assert.Equal("2025-01-15", g.Rows(0).Cells("colFecha1").Value)
        Assert.Equal(22.8D, CDec(g.Rows(0).Cells("colPrecio2").Value))
        Editar(g, 0, "colCantidad1", "10")
        Assert.Equal("228.00", Campo(Of Label)(Frm, "Label2").Text)

        Dim folio = Siguiente()
        Boton("Guardar")
        Dim f = Guardada(folio)
        Assert.Equal(9, f.Encabezado.Tipo)
        Assert.Equal(228D, f.Encabezado.Total)
        Assert.Equal(7001, f.Detalle.Single.Transaccion)
    End Sub

    <Fact>
    Public Sub ValesManual_SeGuarda()
        Pantalla("Factura Manual Vales", "CtrDatos5")
        Dim g = Campo(Of DataGridView)(Frm, "dgValesManual")
        Editar(g, 3, "CantidadValesManual", "1")
        Dim folio = Siguiente()
        Boton("Guardar")
        Dim f = Guardada(folio)
        Assert.Equal(12, f.Encabezado.Tipo)
        Assert.Equal(500D, f.Encabezado.Total)
        Assert.Equal(12, Campo(Of TabControl)(Frm, "TabControl1").SelectedIndex)
    End Sub
End Class
