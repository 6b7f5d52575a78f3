Imports GARRIDOR

''' <summary>
''' frmFacturasE as the LanbeTo shell opens it: the invoice search and its actions, the voucher reports
''' and capture, the configuration screen, the notice page and the server light, against the stand-in's
''' invoices and vouchers (Datos\wsFactura.xml).
''' </summary>
Public Class ConsultasTests

#Region "Ayudas"
    ''' <summary>
    ''' In VB a WithEvents member is a property whose backing field carries a leading underscore.
    ''' Campo reads fields only, so the control is fetched by "_" plus its name.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(frm As frmFacturasE, nombre As String) As T
        Return Campo(Of T)(frm, "_" & nombre)
    End Function

    ''' <summary>Closes each message box as it appears and keeps its text; runs an action on other dialogs.</summary>
    Private Class Cerrador
        Implements IDisposable
        ''' <summary>
        ''' Text of every message box closed, in the order they appeared, for the whole life of the
        ''' window.
        ''' </summary>
        Public ReadOnly Textos As New List(Of String)
        ''' <summary>
        ''' Dialogo is called on each tick for each modal form that is not a message box, for as
        ''' long as that form stays open. Actions therefore check the form's type, or a flag, so
        ''' they act only once.
        ''' </summary>
        Public Dialogo As Action(Of Form)
        Private WithEvents t As New Timer With {.Interval = 100}
        Public Sub New()
            t.Start()
        End Sub
        ''' <summary>
        ''' Unlike Anfitrion, this timer does not check Visible. A modal form captioned "Reportes"
        ''' is treated as a message box, and its text is read from the private msgbox_text field.
        ''' </summary>
        Private Sub t_Tick(sender As Object, e As EventArgs) Handles t.Tick
            For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                If f.Text = "Reportes" Then
                    Textos.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                    f.Close()
                ElseIf Dialogo IsNot Nothing Then
                    Dialogo(f)
                End If
            Next
        End Sub
        ''' <summary>
        ''' Only the timer is stopped. Dialogo and Textos stay as they are.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            t.Stop()
        End Sub
    End Class

    ''' <summary>The service client of a pop-up: its first call of one method fails as a dropped connection would.</summary>
    Private Class ServicioSinAlta
        Inherits wsFactura.wsFactura
        ''' <summary>
        ''' The method name looked for in the SOAPAction header. It is cleared at the first match,
        ''' so only that first call fails and later calls reach the service.
        ''' </summary>
        Public Metodo As String
        ''' <summary>
        ''' The request is aborted and the error thrown before any response is read, which is how a
        ''' connection lost mid-call looks to the caller.
        ''' </summary>
        Protected Overrides Function GetWebResponse(request As Net.WebRequest) As Net.WebResponse
            If Metodo IsNot Nothing AndAlso request.Headers("SOAPAction").Contains(Metodo) Then
                Metodo = Nothing
                request.Abort()
                Throw New Net.WebException("Se perdio la conexion")
            End If
            Return MyBase.GetWebResponse(request)
        End Function
    End Class

    ''' <summary>Opens a pop-up from the bar, types in one box and saves while the add call fails; returns the error.</summary>
    Private Shared Function GuardarSinAlta(c As Cerrador, frm As frmFacturasE, opcion As String, caja As String, metodo As String) As Exception
        ' Also works as the guard: once an error is caught, later ticks leave the form alone.
        Dim fallo As Exception = Nothing
        c.Dialogo = Sub(f)
                        ' No such box means the modal form is not the wanted pop-up yet, so
                        ' nothing is done until a later tick.
                        Dim texto = Buscar(Of TextBox)(f, Function(x) x.Name = caja)
                        If fallo IsNot Nothing OrElse texto Is Nothing Then Exit Sub
                        ' Only this pop-up's private ws client is replaced, so the main window's
                        ' calls are untouched.
                        f.GetType().GetField("ws", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, New ServicioSinAlta With {.Metodo = metodo})
                        texto.Text = "OTRO"
                        Try
                            ' Reflection wraps the handler's exception in
                            ' TargetInvocationException, and the catch unwraps it.
                            f.GetType().GetMethod("CtrBarraMenus1_Guardar", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
                        Catch ex As TargetInvocationException
                            fallo = ex.InnerException
                        End Try
                        f.Close()
                    End Sub
        ' Boton returns only after the pop-up has closed, so fallo is set by then. Dialogo is
        ' reset so later dialogs are not handled by this action.
        Boton(frm, opcion)
        c.Dialogo = Nothing
        ' Nothing if the save ran without a failed call.
        Return fallo
    End Function

    ''' <summary>A button of the window's toolbar, or the item of its "..." menu when it does not fit.</summary>
    Private Shared Function BotonBarra(frm As frmFacturasE, texto As String) As Action
        ' A visible button on the bar is tried first. Buttons that do not fit are only in the
        ' private Menu2 overflow menu.
        Dim barra = Buscar(Of RG.Controls.ctrBarraMenusDinamico)(frm)
        Dim boton = Buscar(Of Button)(barra, Function(b) b.Text = texto)
        If boton IsNot Nothing Then Return AddressOf boton.PerformClick
        Dim menu = CType(barra.GetType().GetField("Menu2", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(barra), ContextMenuStrip)
        Dim opcion = menu.Items.OfType(Of ToolStripMenuItem).FirstOrDefault(Function(o) o.Text = texto)
        ' Nothing when the text is neither a button nor a menu item. HayBoton relies on this.
        Return If(opcion Is Nothing, Nothing, New Action(AddressOf opcion.PerformClick))
    End Function

    Private Shared Sub Boton(frm As frmFacturasE, texto As String)
        Dim clic = BotonBarra(frm, texto)
        ' Fails with the missing button's text rather than a NullReferenceException.
        Assert.True(clic IsNot Nothing, "Sin boton " & texto)
        clic()
        Application.DoEvents()
    End Sub

    Private Shared Function HayBoton(frm As frmFacturasE, texto As String) As Boolean
        Return BotonBarra(frm, texto) IsNot Nothing
    End Function

    Private Shared Sub Menu(frm As frmFacturasE, texto As String)
        ' The side menu MenuD holds ctrBotonFijo items matched by their Texto. Each is clicked
        ' through the Button inside it.
        Dim b = Buscar(Of RG.Controls.ctrBotonFijo)(Ctl(Of Control)(frm, "MenuD"), Function(x) x.Texto = texto)
        Buscar(Of Button)(b).PerformClick()
        Application.DoEvents()
    End Sub

    Private Shared Sub Enter(frm As frmFacturasE, manejador As String)
        ' The handler gets Nothing as sender and an Enter KeyEventArgs, so the key path runs
        ' without giving any control focus.
        frm.GetType().GetMethod(manejador, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, New KeyEventArgs(Keys.Enter)})
        Application.DoEvents()
    End Sub

    ''' <summary>The search screen: one option and its filters, "Consultar", the grid's rows as Folio-Factura → Estatus.</summary>
    Private Shared Function Consultar(frm As frmFacturasE, opcion As String, filtros As Dictionary(Of String, Object)) As Dictionary(Of String, String)
        ' When the bar offers "Regresar", it takes the window back to the search; otherwise the
        ' side menu's "Busca Factura" is used.
        If HayBoton(frm, "Regresar") Then Boton(frm, "Regresar") Else Menu(frm, "Busca Factura")
        Ctl(Of RadioButton)(frm, opcion).Checked = True
        For Each f In filtros
            Dim c = Ctl(Of Control)(frm, f.Key)
            ' Pickers take a date through Value. Other controls get Text through CStr, so an
            ' Integer filter such as 501 becomes "501".
            If TypeOf c Is DateTimePicker Then CType(c, DateTimePicker).Value = CDate(f.Value) Else c.Text = CStr(f.Value)
        Next
        Boton(frm, "Consultar")
        Return Filas(frm)
    End Function

    Private Shared Function Filas(frm As frmFacturasE) As Dictionary(Of String, String)
        ' The new-row placeholder is skipped. ToDictionary throws if two rows share a
        ' Folio-Factura key.
        Return Ctl(Of DataGridView)(frm, "dgHistorial").Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).
            ToDictionary(Function(r) CStr(r.Cells("Folio").Value & "-" & r.Cells("Factura").Value), Function(r) CStr(r.Cells("Estatus").Value))
    End Function

    ''' <summary>Selects the row of an invoice in the grid, as a click does.</summary>
    Private Shared Sub Seleccionar(frm As frmFacturasE, folio As String)
        Dim dg = Ctl(Of DataGridView)(frm, "dgHistorial")
        ' First throws if the invoice is not in the grid. Moving CurrentCell to the row's first
        ' cell changes the selection the way a click does.
        dg.CurrentCell = dg.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("Folio").Value & "-" & r.Cells("Factura").Value = folio).Cells(0)
        Application.DoEvents()
    End Sub

    Private Shared Function Folio(frm As frmFacturasE, letra As String, no As Integer) As Dictionary(Of String, String)
        ' cmbRFCB is emptied so that no RFC filter is left over from an earlier search.
        Return Consultar(frm, "RFolio", New Dictionary(Of String, Object) From {{"cmbRFCB", ""}, {"txtLetraB", letra}, {"txtFacturaB", no}})
    End Function

    Private Shared Function Visor() As RG.Reports.frmViewer
        ' The viewer opened last, or Nothing when none is open, in which case the callers' .Datos
        ' would throw.
        Return Application.OpenForms.OfType(Of RG.Reports.frmViewer).LastOrDefault()
    End Function
#End Region

    <Fact>
    Public Sub Busqueda_PorFolioClienteYRango()
        ' A Using with two resources disposes them in reverse order, so the Cerrador's timer stops
        ' before the window goes.
        Using frm = Abrir("admin"), c As New Cerrador
            Dim f = Folio(frm, "NA", 501)
            Assert.Equal({"NA-501"}, f.Keys.ToArray())
            ' The row selected is the invoice the toolbar acts on, with its summary.
            Seleccionar(frm, "NA-501")
            ' The private Historial field holds the invoice of the selected row.
            Assert.Equal(501, Campo(Of wsFactura.FacturaHistorial)(frm, "Historial").NoFactura)
            Assert.Equal("JUAN GOMEZ MARTINEZ", Ctl(Of Label)(frm, "lblNombre").Text)
            Assert.Equal(2, Ctl(Of ListBox)(frm, "ListBox1").Items.Count)
            Assert.True(HayBoton(frm, "Reenviar") AndAlso HayBoton(frm, "Imprimir Todas"))

            ' A range of a few days, within the limit: one RFC's invoices across two series.
            f = Consultar(frm, "RCliente", New Dictionary(Of String, Object) From {{"txtRFCB", "GOMJ800101AB1"}, {"dtpFI", #12/1/2026#}, {"dtpFF", #12/5/2026#}})
            ' Keys are sorted because the grid's row order is not what is being checked.
            Assert.Equal({"CA-120", "CA-121", "NA-501"}, f.Keys.OrderBy(Function(k) k).ToArray())
            Assert.False(Ctl(Of Panel)(frm, "Panel1").Visible)

            ' The folio range is inclusive at both ends, so 501 to 503 gives three rows.
            f = Consultar(frm, "RFolios", New Dictionary(Of String, Object) From {{"txtLF", "NA"}, {"txtNFI", "501"}, {"txtNFF", "503"}})
            Assert.Equal({"NA-501", "NA-502", "NA-503"}, f.Keys.OrderBy(Function(k) k).ToArray())

            ' Enter in a filter box searches too.
            Ctl(Of RadioButton)(frm, "RFolio").Checked = True
            Ctl(Of TextBox)(frm, "txtLetraB").Text = "GA"
            Ctl(Of TextBox)(frm, "txtFacturaB").Text = "301"
            ' The Enter search replaces the grid's earlier rows, leaving the one invoice.
            Enter(frm, "Filtros_KeyDown")
            Assert.Equal({"GA-301"}, Filas(frm).Keys.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub Busqueda_MasDe7DiasSeRechaza()
        Using frm = Abrir("admin"), c As New Cerrador
            ' A range of over a month. The rows returned are ignored; only the refusal message is
            ' checked.
            Consultar(frm, "RCliente", New Dictionary(Of String, Object) From {{"txtRFCB", ""}, {"dtpFI", #11/1/2026#}, {"dtpFF", #12/5/2026#}})
            Assert.Contains("No puede consultar mas de 7 dias de historial", c.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Cancelar_CambiaElEstatusYNoSeRepite()
        Using frm = Abrir("admin"), c As New Cerrador
            Folio(frm, "CA", 121)
            Seleccionar(frm, "CA-121")
            ' After Cancelar the grid is searched again, which is why the status can be read at
            ' once.
            Boton(frm, "Cancelar")
            ' Searched again at once: the grid shows the new status.
            Assert.Equal("Cancelada", Filas(frm)("CA-121"))
            Seleccionar(frm, "CA-121")
            Boton(frm, "Cancelar")
            ' The second cancel is refused by message, and the status is left as it was.
            Assert.Contains(c.Textos, Function(x) x.Contains("ya esta cancelada"))
            Assert.Equal("Cancelada", Filas(frm)("CA-121"))
        End Using
    End Sub

    <Fact>
    Public Sub Reenviar_YReemitirErrorTimbre()
        Using frm = Abrir("admin"), c As New Cerrador
            ' No row matches, so the grid is empty and nothing is selected when Reenviar is
            ' pressed.
            Assert.Empty(Folio(frm, "ZZ", 1))
            Boton(frm, "Reenviar")
            Assert.Contains("Seleccione una Factura para Reenviarla", c.Textos)
            Folio(frm, "NA", 503)
            Seleccionar(frm, "NA-503")
            Boton(frm, "Reenviar")
            ' The message names the customer's address that the invoice went to.
            Assert.Contains("Factura enviada a pagos@transportes.example.com", c.Textos)

            ' NA-502 is seeded in "Error Timbre": re-issued it is "Emitida", and only once.
            Folio(frm, "NA", 502)
            Seleccionar(frm, "NA-502")
            Boton(frm, "ReEmitir")
            ' Folio searches again so that the re-issued status is read from fresh rows.
            Assert.Equal("Emitida", Folio(frm, "NA", 502)("NA-502"))
            Seleccionar(frm, "NA-502")
            Boton(frm, "ReEmitir")
            ' Now that the invoice is "Emitida", a second re-issue is refused.
            Assert.Contains("Solo se pueden Reemitir Facturas con Estatus: Error Timbre", c.Textos)
        End Using
    End Sub

    <Fact>
    Public Sub Imprimir_FacturaValesYTodas()
        Using frm = Abrir("admin"), c As New Cerrador
            Folio(frm, "NA", 501)
            Seleccionar(frm, "NA-501")
            Boton(frm, "Imprimir")
            ' The print of NA-501 feeds two data rows to the viewer.
            Assert.Equal(2, Visor().Datos.Rows.Count)
            Assert.Equal("NA-501", Visor().Datos.Rows(0)("Factura"))
            Visor().Close()

            Folio(frm, "GA", 301)
            Seleccionar(frm, "GA-301")
            Boton(frm, "Vales")
            ' The vales of GA-301, compared as text in the viewer's row order.
            Assert.Equal({"201000821", "201000822", "201000823", "201000824"}, Visor().Datos.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Vale"))).ToArray())
            Visor().Close()

            ' Every "Emitida" of the list goes to the printer, counted as printed or failed.
            Dim f = Consultar(frm, "RFolios", New Dictionary(Of String, Object) From {{"txtLF", "NA"}, {"txtNFI", "501"}, {"txtNFF", "501"}})
            ' The range holds only NA-501, so one invoice is processed.
            Boton(frm, "Imprimir Todas")
            Dim total = Campo(Of Integer)(frm, "procesadas")
            Assert.Equal(1, total)
            ' Each processed invoice is counted either as correct or as an error, never both and
            ' never neither.
            Assert.Equal(total, Campo(Of Integer)(frm, "correctas") + Campo(Of Integer)(frm, "Errores"))
            Assert.Contains(c.Textos, Function(x) x.StartsWith("Facturas Impresas:"))
        End Using
    End Sub

    <Fact>
    Public Sub Configuracion_EstacionYPermisosDeUnUsuario()
        Using frm = Abrir("admin"), c As New Cerrador
            Menu(frm, "Configuracion")
            ' The private Lugar field, read after the menu is used: 4 here and 2 after "Busca
            ' Factura" below.
            Assert.Equal(4, Campo(Of Integer)(frm, "Lugar"))
            ' Station settings: Enter reads those of the station shown.
            Dim cmb = Ctl(Of ComboBox)(frm, "cmbConfEst")
            Enter(frm, "cmb_KeyDown")
            ' txtMonto is compared with MontoMinimo read from the service for the station the
            ' combo shows.
            Assert.Equal(CStr(Campo(Of wsFactura.wsFactura)(frm, "ws").ObtieneConfEst(CInt(cmb.SelectedValue)).MontoMinimo), Ctl(Of TextBox)(frm, "txtMonto").Text)
            cmb.SelectedValue = "301"
            ' Random.Next's upper bound is exclusive, so the value is 100 to 998. Being random, a
            ' value left by an earlier run is unlikely to pass the read-back.
            Dim vale = New Random().Next(100, 999)
            ' The Integer is converted to text by the assignment.
            Ctl(Of TextBox)(frm, "txtVale").Text = vale
            Ctl(Of TextBox)(frm, "txtMonto").Text = "250"
            ' The user's permissions and stations as the screen shows them, then one more of each.
            Ctl(Of TextBox)(frm, "txtUsuarioConfig").Text = "cajero"
            ' Enter loads cajero's permission checks and the station tree.
            Enter(frm, "txtUsuarioConfig_KeyDown")
            Assert.True(Ctl(Of CheckBox)(frm, "chkfacGas").Checked AndAlso Ctl(Of CheckBox)(frm, "chkcrearcli").Checked)
            Ctl(Of CheckBox)(frm, "chkbusfac").Checked = True
            Ctl(Of CheckBox)(frm, "chkimpfac").Checked = True
            ' The node is found by its key, "101".
            Ctl(Of TreeView)(frm, "tvEstaciones").Nodes("101").Checked = True
            Boton(frm, "Guardar")
            Assert.Contains("Configuracion Guardada Correctamente", c.Textos)
            Dim ws = Campo(Of wsFactura.wsFactura)(frm, "ws")
            Assert.Equal(vale, ws.ObtieneConfEst(301).ValeActual)
            ' 101 is added to the station cajero already had, 301.
            Assert.Equal({101, 301}, ws.ListaEstaciones_Desktop("cajero").Select(Function(e) e.NoEstacion).OrderBy(Function(n) n).ToArray())
        End Using
        ' What the screen saved is what the user gets at start.
        Using frm = Abrir("cajero"), c As New Cerrador
            Menu(frm, "Busca Factura")
            ' Reopened as cajero, the saved permissions decide what the window allows.
            Assert.Equal(2, Campo(Of Integer)(frm, "Lugar"))
            Assert.True(Campo(Of Boolean)(frm, "PermisoImprimeFactura"))
            Assert.False(Campo(Of Boolean)(frm, "PermisoCancelaFactura"))
            ' The window's station list has one row for each of cajero's two stations.
            Assert.Equal(2, CType(Ctl(Of ComboBox)(frm, "cmbEstaciones").DataSource, DataTable).Rows.Count)
            ' The stand-in is shared by the other test projects: cajero keeps his one station.
            Dim ws = Campo(Of wsFactura.wsFactura)(frm, "ws")
            ws.QuitarPermisoEstacion("cajero")
            ws.AgregaPermisoEstacion("cajero", {301})
        End Using
    End Sub

    <Fact>
    Public Sub Reportes_ValesYClientesValesConCSV()
        ' A new file name on each run, so no earlier export can satisfy the read.
        Dim archivo = IO.Path.Combine(IO.Path.GetTempPath(), "clientesvales_" & Guid.NewGuid().ToString("N") & ".csv")
        Using frm = Abrir("admin"), c As New Cerrador
            Menu(frm, "Reportes")
            Ctl(Of ComboBox)(frm, "cmbzona").SelectedIndex = 1
            Ctl(Of TextBox)(frm, "txtyear").Text = "2026"
            Ctl(Of ComboBox)(frm, "cmbmes").SelectedIndex = 11
            ' Button9 runs the vales report for the zone, year and month chosen, giving four rows.
            Ctl(Of Button)(frm, "Button9").PerformClick()
            Assert.Equal(4, Visor().Datos.Rows.Count)
            Assert.Equal("SI", Visor().Datos.Rows(0)("Consumido"))
            Visor().Close()

            Menu(frm, "Reporte Cliente Vales")
            Ctl(Of ComboBox)(frm, "cmbzonaRFC").Text = "ESA930602UV1"
            Boton(frm, "Consultar")
            ' The grid's DataSource is the report table, with one row for the RFC typed in.
            Dim dt = CType(Ctl(Of DataGridView)(frm, "RgGrid1").DataSource, DataTable)
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal("4", dt.Rows(0)("Vendidos"))

            ' The export writes the report to the file chosen in the save dialog.
            c.Dialogo = Sub(f)
                            ' The save dialog is recognised by its editable file-name combo. Other
                            ' modal forms have none and are skipped.
                            Dim nombre = Buscar(Of ComboBox)(f, Function(x) x.DropDownStyle = ComboBoxStyle.DropDown)
                            If nombre Is Nothing Then Exit Sub
                            nombre.Text = archivo
                            ' The "&" mnemonic marker is removed before the button text is
                            ' compared.
                            Buscar(Of Button)(f, Function(b) b.Text.Replace("&", "") = "Save").PerformClick()
                        End Sub
            Boton(frm, "Exportar")
            Dim lineas = IO.File.ReadAllLines(archivo)
            ' A header line plus one data row, with the RFC written in quotes.
            Assert.Equal(2, lineas.Length)
            Assert.StartsWith("Empresa,RFC,Cliente,Vendidos", lineas(0))
            Assert.Contains("""TRA990101XY2""", lineas(1))
        End Using
        ' Deleted only after the window and its timer are gone.
        IO.File.Delete(archivo)
    End Sub

    <Fact>
    Public Sub CapturaVales_UnCodigoUsadoSeRechaza()
        Using frm = Abrir("admin"), c As New Cerrador
            Menu(frm, "Captura Vales")
            Dim ws = Campo(Of wsFactura.wsFactura)(frm, "ws")
            ' The first voucher of NA-503 not yet consumed. First throws if every voucher is
            ' already used.
            Dim libre = ws.ObtieneValesDatosImp("ONO9507278T4", "NA", 503).First(Function(v) Not v.Consumido).Codigo
            Ctl(Of TextBox)(frm, "txtCodigoVale").Text = libre
            Enter(frm, "txtCodigoVale_KeyDown")
            ' A consumed voucher adds a line with its amount to ListBox2, and the code box is
            ' cleared for the next one.
            Assert.Contains("Vale " & libre & " consumido: 50.00", Ctl(Of ListBox)(frm, "ListBox2").Items.Cast(Of String))
            Assert.Equal("", Ctl(Of TextBox)(frm, "txtCodigoVale").Text)
            Ctl(Of TextBox)(frm, "txtCodigoVale").Text = libre
            ' The same code is sent again, this time through Button1 instead of Enter.
            Ctl(Of Button)(frm, "Button1").PerformClick()
            Assert.Contains(c.Textos, Function(x) x.StartsWith("El vale " & libre & " ya fue consumido"))
            ' A rejected code adds no line.
            Assert.Equal(1, Ctl(Of ListBox)(frm, "ListBox2").Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub Aviso_YLuzDelServidor()
        ' No Cerrador here: this user opens straight on tab 11, where the notice is shown.
        Using frm = Abrir("aviso")
            Assert.Equal(11, Ctl(Of TabControl)(frm, "TabControl1").SelectedIndex)
            Dim aviso = Ctl(Of Label)(frm, "lblAviso")
            Assert.Equal("Servicio de facturacion de prueba.", aviso.Text)
            aviso.Text = ""
            ' Timer1_Tick writes the notice again after it was cleared.
            frm.GetType().GetMethod("Timer1_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
            Assert.Equal("Servicio de facturacion de prueba.", aviso.Text)
            ' Timer2_Tick writes the time in ms and sets ImageIndex to 0 or 1.
            frm.GetType().GetMethod("Timer2_Tick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {Nothing, EventArgs.Empty})
            Dim luz = Ctl(Of Label)(frm, "lblping")
            Assert.EndsWith(" ms", luz.Text)
            Assert.InRange(luz.ImageIndex, 0, 1)
        End Using
    End Sub

    <Fact>
    Public Sub Clientes_AnexoDesdeLaBarra()
        Using frm = Abrir("admin"), c As New Cerrador
            Menu(frm, "Clientes")
            ' The field name already carries the underscore, so Campo is used instead of Ctl.
            Dim ctr = Campo(Of ctrCliente)(frm, "_DatosCliente")
            ctr.RFCSeleccionado = "TRA990101XY2"
            ' Setting RFCSeleccionado loads the customer; DoEvents lets that finish before the bar
            ' is used.
            Application.DoEvents()
            ' A random value, so the read-back proves this run's save.
            Dim nacionalidad = "MEXICANA " & New Random().Next(1000)
            c.Dialogo = Sub(f)
                            ' Message boxes never reach here, since Cerrador handles them first;
                            ' any other modal form is skipped.
                            If TypeOf f IsNot frmPopUpAnexo Then Exit Sub
                            Buscar(Of TextBox)(f, Function(x) x.Name = "txtNacionalidad").Text = nacionalidad
                            f.GetType().GetMethod("CtrBarraMenus1_Guardar", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
                        End Sub
            Boton(frm, "Anexo")
            Dim ws = Campo(Of wsFactura.wsFactura)(frm, "ws")
            Assert.Equal(nacionalidad, ws.ObtenerAnexo(2).Nacionalidad)
            ' The Apoderado button is needed for the second failing save below.
            Assert.True(HayBoton(frm, "Apoderado"))

            ' The add failing after the removal (a dropped connection): the stored record stays.
            Assert.IsType(Of Net.WebException)(GuardarSinAlta(c, frm, "Anexo", "txtNacionalidad", "AgregarAnexo"))
            Assert.Equal(nacionalidad, ws.ObtenerAnexo(2).Nacionalidad)
            Assert.IsType(Of Net.WebException)(GuardarSinAlta(c, frm, "Apoderado", "txtNombre", "AgregarApoderado"))
            ' "MARIA" is the stored representative, still there after the failed add.
            Assert.Equal("MARIA", ws.ObtenerApoderado(2).Nombre)
        End Using
    End Sub

    <Fact>
    Public Sub Clientes_EditarUnCodigoLoReemplaza()
        Using frm = Abrir("admin"), c As New Cerrador
            Menu(frm, "Clientes")
            Dim ctr = Campo(Of ctrCliente)(frm, "_DatosCliente")
            ctr.RFCSeleccionado = "TRA990101XY2"
            Application.DoEvents()
            Dim ws = Campo(Of wsFactura.wsFactura)(frm, "ws")
            ' Each call queues the pop-up action, then double-clicks the row holding the old code.
            Dim editar = Sub(de As String, a As String)
                             c.Dialogo = Sub(f)
                                             If TypeOf f IsNot frmPopUpCodigos Then Exit Sub
                                             Buscar(Of TextBox)(f, Function(x) x.Name = "TextBox1").Text = a
                                             f.GetType().GetMethod("CtrBarraMenus1_Guardar", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
                                         End Sub
                             ' The grid row is taken to be at the same index as the code in
                             ' ObtenerCodigos(2).
                             Dim fila = Array.FindIndex(ws.ObtenerCodigos(2), Function(x) x.Codigo = de)
                             ' The handler is called with column 0 and that row, as a double-click
                             ' would send.
                             ctr.GetType().GetMethod("dgCodigos_CellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctr, {Nothing, New DataGridViewCellEventArgs(0, fila)})
                         End Sub
            editar("7500000000024", "7500000000093")
            Dim codigos = ws.ObtenerCodigos(2).Select(Function(x) x.Codigo).ToList()
            ' The new code is stored, and the next assertion shows the old one is gone, so an edit
            ' replaces instead of adding.
            Assert.Contains("7500000000093", codigos)
            Assert.DoesNotContain("7500000000024", codigos)
            editar("7500000000093", "7500000000024")   ' the stand-in's last code back, so the order stays
        End Using
    End Sub
End Class
