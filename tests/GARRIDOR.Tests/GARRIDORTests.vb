Imports GARRIDOR

' WinForms under Mono: one test at a time. The tests need the stand-in on 127.0.0.1:5080.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' frmFacturasE as the LanbeTo shell opens it (Usuario and colours set before Load), its start-up
''' and the customer jobs through ctrCliente as the window joins it.
''' </summary>
Public Class GARRIDORTests

    ''' <summary>
    ''' Pumps the message loop in 10 ms steps until ms milliseconds have passed or, when given,
    ''' hasta returns True. The condition is tested before each pump, so a hasta that is already
    ''' True returns at once. For example, Esperar(300, f) where f first holds on the third check
    ''' returns after roughly 20 ms.
    ''' </summary>
    Private Shared Sub Esperar(ms As Integer, Optional hasta As Func(Of Boolean) = Nothing)
        Dim fin = Date.Now.AddMilliseconds(ms)
        ' With no condition, OrElse short-circuits on hasta Is Nothing, so only the clock ends the
        ' wait.
        Do While Date.Now < fin AndAlso (hasta Is Nothing OrElse Not hasta())
            ' DoEvents lets timers such as Cerrador's tick while the test thread waits, and Sleep
            ' keeps the loop from spinning the CPU.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Closes every message box (frmPlantilla.Mensaje's "Reportes", ctrCliente's "Clientes") as it
    ''' appears, answering Yes where asked, and keeps the texts shown.
    ''' </summary>
    Private Class Cerrador
        Implements IDisposable
        ''' <summary>
        ''' Filled in the order the boxes are closed. The tests only use Assert.Contains, so order
        ''' and repeats make no difference.
        ''' </summary>
        Public ReadOnly Textos As New List(Of String)
        ''' <summary>
        ''' A WinForms Timer ticks on the UI thread through the message loop. It fires inside a
        ''' modal box's own loop, so it can close the box while the code under test is still blocked
        ''' in ShowDialog.
        ''' </summary>
        Private WithEvents t As New Timer With {.Interval = 100}
        Public Sub New()
            t.Start()
        End Sub
        Private Sub t_Tick(sender As Object, e As EventArgs) Handles t.Tick
            ' Only modal forms titled "Reportes" or "Clientes" are handled, and other modals such
            ' as frmBuscar are left to their own handlers. ToList takes a snapshot because closing
            ' a form changes Application.OpenForms during the loop.
            For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso (x.Text = "Reportes" OrElse x.Text = "Clientes")).ToList()
                ' Mono's message box draws its text: it is in the form's field msgbox_text.
                Dim campoTexto = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                ' Without the msgbox_text field, the text is rebuilt by joining, with spaces, the
                ' captions of every label nested anywhere in the box.
                Textos.Add(If(campoTexto IsNot Nothing, CStr(campoTexto.GetValue(f)), String.Join(" ", Todos(f).OfType(Of Label).Select(Function(l) l.Text))))
                ' A Yes button is recognised by its DialogResult or by its caption with the "&"
                ' mnemonic removed, so "&Sí" matches "Sí".
                Dim si = Todos(f).OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.Yes OrElse {"Yes", "Sí", "Si"}.Contains(b.Text.Replace("&", "")))
                ' Clicking Yes answers prompts such as "Desea Registrarlo?" so the flow goes on; a
                ' box with no Yes button is simply closed.
                If si IsNot Nothing Then si.PerformClick() Else f.Close()
            Next
        End Sub
        ''' <summary>
        ''' Flattens the control tree depth-first, each control followed by all its descendants; the
        ''' sequence is built lazily by LINQ.
        ''' </summary>
        Private Shared Function Todos(c As Control) As IEnumerable(Of Control)
            Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Todos(x)))
        End Function
        ''' <summary>
        ''' In the tests' Using blocks the Cerrador is listed after the window, so it is disposed
        ''' first and its timer stops before the window closes.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            t.Stop()
        End Sub
    End Class

    ''' <summary>
    ''' A single DoEvents is enough, because any message box the click raises runs its own modal
    ''' loop, where Cerrador closes it before PerformClick returns.
    ''' </summary>
    Private Shared Sub Boton(frm As frmFacturasE, texto As String)
        Buscar(Of Button)(frm, Function(b) b.Text = texto).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Side-menu entries are ctrBotonFijo matched by their Texto property; the click goes to the
    ''' Button inside the entry, since that is what PerformClick can raise.
    ''' </summary>
    Private Shared Sub Menu(frm As frmFacturasE, texto As String)
        Dim menuD = Campo(Of RG.Controls.ctrBarraMenusDesplegable)(frm, "_MenuD")
        Dim b = Buscar(Of RG.Controls.ctrBotonFijo)(menuD, Function(x) x.Texto = texto)
        Buscar(Of Button)(b).PerformClick()
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub Inicio_LlegaALaPrimeraPantalla()
        Using frm = Abrir("admin")
            ' Probe, version, permissions, stations, catalogues, cities, menu: the gasoline screen first.
            Assert.Equal("127.0.0.1:5080", Campo(Of Label)(frm, "_lblServidor").Text)
            Dim tab = Campo(Of TabControl)(frm, "_TabControl1")
            Assert.Equal(0, tab.SelectedIndex)
            ' Lugar holds the current screen's index: 0 here, and 1 after the Clientes entry,
            ' matching the tab index.
            Assert.Equal(0, Campo(Of Integer)(frm, "Lugar"))
            Dim menuD = Campo(Of RG.Controls.ctrBarraMenusDesplegable)(frm, "_MenuD")
            ' Every screen of the side menu.
            Assert.Equal(11, menuD.Controls.OfType(Of RG.Controls.ctrBotonFijo).Count)
            Assert.Equal(3, CType(Campo(Of ComboBox)(frm, "_cmbEstaciones").DataSource, DataTable).Rows.Count)
            Assert.Equal(2, Campo(Of DataTable)(frm, "dtPaises").Rows.Count)
            Assert.Equal(4, Campo(Of DataTable)(frm, "dtciudades").Rows.Count)
            Assert.Contains("CHEQUE", Campo(Of DataTable)(frm, "dtTipos").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("NOMBRE"))))

            ' The side menu switches screens, and Lugar follows the screen.
            Menu(frm, "Clientes")
            Assert.Equal(1, tab.SelectedIndex)
            Assert.Equal(1, Campo(Of Integer)(frm, "Lugar"))
            ' The customer control is expected somewhere inside the second tab page.
            Assert.NotNull(Buscar(Of GARRIDOR.ctrCliente)(tab.TabPages(1)))
        End Using
    End Sub

    ''' <summary>The service the window found at start-up.</summary>
    Private Shared Function Servicio(frm As frmFacturasE) As wsFactura.wsFactura
        Return Campo(Of wsFactura.wsFactura)(frm, "ws")
    End Function

    ''' <summary>The customer screen as the side menu opens it.</summary>
    Private Shared Function Clientes(frm As frmFacturasE) As ctrCliente
        Menu(frm, "Clientes")
        Return Campo(Of ctrCliente)(frm, "_DatosCliente")
    End Function

    ''' <summary>
    ''' Invokes the RFC box's KeyDown handler by reflection with a null sender, so it runs
    ''' synchronously without focus or real keystrokes. Enter looks the RFC up, and F4 opens the
    ''' search.
    ''' </summary>
    Private Shared Sub Tecla(ctr As ctrCliente, tecla As Keys)
        ctr.GetType().GetMethod("txtRFCCL_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctr, {Nothing, New KeyEventArgs(tecla)})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns any control by its Name, not only text boxes.
    ''' </summary>
    Private Shared Function Texto(ctr As Control, nombre As String) As Control
        Return Buscar(Of Control)(ctr, Function(c) c.Name = nombre)
    End Function

    ''' <summary>
    ''' Pads inicio with random capital letters up to largo letters, then appends "010101AB1". For
    ''' example, ("N", 3) gives 3 + 9 = 12 characters, the length of a company RFC, while ("V", 4)
    ''' gives 13.
    ''' </summary>
    Private Shared Function RFCNuevo(inicio As String, largo As Integer) As String
        Dim r As New Random
        ' The random letters make a rerun likely to pick an RFC not yet registered.
        Dim letras = inicio & New String(Enumerable.Range(0, largo - inicio.Length).Select(Function(i) ChrW(AscW("A"c) + r.Next(26))).ToArray())
        Return letras & "010101AB1"
    End Function

    <Fact>
    Public Sub Clientes_BuscaPorRFCYMuestra()
        Using frm = Abrir("admin"), c As New Cerrador
            Dim ctr = Clientes(frm)
            Texto(ctr, "txtRFC_CL").Text = "TRA990101XY2"
            Tecla(ctr, Keys.Enter)
            Assert.Equal("TRANSPORTES RAPIDOS SA DE CV", Texto(ctr, "txtNombre_CL").Text)
            ' RadioButton2 is the choice that the create test saves as Tipo 2.
            Assert.True(CType(Texto(ctr, "RadioButton2"), RadioButton).Checked)
            ' The count skips the placeholder new row of an editable grid.
            Assert.Equal(2, CType(Texto(ctr, "dgDirecciones"), DataGridView).Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.Equal("PATIO DE MANIOBRAS", CType(Texto(ctr, "dgDirecciones"), DataGridView).Rows(1).Cells(0).Value)
            Assert.Equal(2, CType(Texto(ctr, "dgCorreos"), DataGridView).Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            Assert.Equal("INACTIVO", CType(Texto(ctr, "dgCodigos"), DataGridView).Rows(1).Cells(1).Value)
            Assert.Equal(2, ctr.ListaRazones.Count)
            Assert.Equal("MARIA", Texto(ctr, "txtNombre_Apo").Text)
            Assert.True(CType(Texto(ctr, "chkGolfo"), CheckBox).Checked AndAlso CType(Texto(ctr, "chkCentro"), CheckBox).Checked)
            ' The window offers the change of what was found.
            Assert.NotNull(Buscar(Of Button)(frm, Function(b) b.Text = "Guardar Cambios"))
        End Using
    End Sub

    <Fact>
    Public Sub Clientes_F4BuscaPorNombre()
        Using frm = Abrir("admin"), c As New Cerrador
            Dim ctr = Clientes(frm)
            ' paso makes the timer act in two steps, so the search is run once and its result is
            ' accepted only after rows have arrived.
            Dim paso = 0
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick,
                Sub()
                    ' F4 opens frmBuscar modally and blocks Tecla until the search closes, so the
                    ' search has to be driven from this timer, whose ticks run inside the search's
                    ' own loop.
                    Dim b = Application.OpenForms.OfType(Of RG.Controls.frmBuscar).FirstOrDefault()
                    If b Is Nothing Then Exit Sub
                    Dim grid = Buscar(Of DataGridView)(b)
                    If paso = 0 Then
                        ' Index 1 of the search's combo picks the second search field, used here
                        ' for part of the customer name.
                        Buscar(Of ComboBox)(b).SelectedIndex = 1
                        Buscar(Of TextBox)(b).Text = "rapidos"
                        Buscar(Of Button)(b, Function(x) x.Text = "Buscar").PerformClick()
                        paso = 1
                    ElseIf paso = 1 AndAlso grid.Rows.Count > 0 Then
                        ' The timer is stopped before Aceptar so that no later tick acts on the
                        ' closing search form.
                        t.Stop()
                        Buscar(Of Button)(b, Function(x) x.Text = "Aceptar").PerformClick()
                    End If
                End Sub
            t.Start()
            Tecla(ctr, Keys.F4)
            ' Stopping here also covers the case where no rows arrived and the timer never reached
            ' Aceptar.
            t.Stop()
            Assert.Equal("TRA990101XY2", Texto(ctr, "txtRFC_CL").Text)
            Assert.Equal("TRANSPORTES RAPIDOS SA DE CV", Texto(ctr, "txtNombre_CL").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Clientes_CreaMoralConDireccionesCorreosRazonesYApoderado()
        Dim rfc = RFCNuevo("N", 3)
        Using frm = Abrir("admin"), c As New Cerrador
            Dim ctr = Clientes(frm)
            ' The last row (the Datos Personales, Domicilios and Otros panels) takes the screen's spare height.
            Assert.True(CType(Texto(ctr, "tlpPrincipal"), TableLayoutPanel).GetRowHeights().Last() > 100)
            Texto(ctr, "txtRFC_CL").Text = rfc
            Tecla(ctr, Keys.Enter)        ' not found: "Desea Registrarlo?" is answered Yes
            Assert.Contains(c.Textos, Function(x) x.Contains("Desea Registrarlo"))
            CType(Texto(ctr, "RadioButton2"), RadioButton).Checked = True
            Texto(ctr, "txtNombre_CL").Text = "NUEVA EMPRESA SA"
            Texto(ctr, "txtCurp_CL").Text = "GOMJ800101HPLMRN09"
            Texto(ctr, "txtTelefono_CL").Text = "5550001111"
            Dim dgD = CType(Texto(ctr, "dgDirecciones"), DataGridView)
            dgD.Rows.Add("AV UNO", "1", "0", "CENTRO", "72000", 3, "PUEBLA")
            dgD.Rows.Add("AV DOS", "2", "0", "CENTRO", "91700", 2, "VERACRUZ")
            Dim dgC = CType(Texto(ctr, "dgCorreos"), DataGridView)
            dgC.Rows.Add(0, "uno@nueva.example.com")
            dgC.Rows.Add(0, "dos@nueva.example.com")
            ctr.ListaRazones.Add("NUEVA EMPRESA COMERCIAL")
            Texto(ctr, "txtNombre_Apo").Text = "PEDRO"
            Texto(ctr, "txtApP_apo").Text = "RAMOS"
            Texto(ctr, "txtApM_apo").Text = "LUNA"
            Texto(ctr, "txtCurp_apo").Text = "RALP800101HPLMNS01"
            Texto(ctr, "txtRFC_apo").Text = "RALP800101AB1"
            ' PerformClick blocks while the success box is shown, and Cerrador closes it there, so
            ' its text is already in Textos when Boton returns.
            Boton(frm, "Guardar")
            Assert.Contains(c.Textos, Function(x) x.Contains("Cliente Guardado Correctamente"))

            ' The customer is read back through the service, not the screen, so the assertions
            ' check what was stored.
            Dim nuevo = Servicio(frm).ObtieneClienteGARRIDOR(rfc, 0, 0)
            Assert.Equal("NUEVA EMPRESA SA", nuevo.NombreFiscal)
            Assert.Equal(2, nuevo.Tipo)
            ' The second address and e-mail go under the new customer's id, not under 0.
            Assert.Equal({"AV UNO", "AV DOS"}, Servicio(frm).ObtieneDirecciones(nuevo.ID).Select(Function(d) d.Calle).ToArray())
            Assert.Equal(2, Servicio(frm).ObtieneCorreos(nuevo.ID).Length)
            Assert.Equal({"NUEVA EMPRESA COMERCIAL"}, Servicio(frm).ConsultaRazonSocial(rfc))
            Assert.Equal("PEDRO", Servicio(frm).ObtenerApoderado(nuevo.ID).Nombre)
        End Using
    End Sub

    <Fact>
    Public Sub Clientes_ModificaTelefonoYAgregaCorreo()
        Using frm = Abrir("admin"), c As New Cerrador
            Dim ctr = Clientes(frm)
            Texto(ctr, "txtRFC_CL").Text = "GOMJ800101AB1"
            Tecla(ctr, Keys.Enter)
            ' The e-mails of id 1 are counted, so the test relies on GOMJ800101AB1 having id 1 in
            ' the service's data.
            Dim antes = Servicio(frm).ObtieneCorreos(1).Length
            ' Eight random digits, prefixed with "22", make a ten-digit phone number. The same
            ' digits also name the mailbox, so each run adds a new address.
            Dim telefono = New Random().Next(10000000, 99999999).ToString()
            Texto(ctr, "txtTelefono_CL").Text = "22" & telefono
            CType(Texto(ctr, "dgCorreos"), DataGridView).Rows.Add(0, telefono & "@gomez.example.com")
            Boton(frm, "Guardar Cambios")
            Assert.Contains(c.Textos, Function(x) x.Contains("Cliente Guardado Correctamente"))
            Assert.Equal("22" & telefono, Servicio(frm).ObtieneClienteGARRIDOR("GOMJ800101AB1", 0, 0).Telefono)
            Assert.Equal(antes + 1, Servicio(frm).ObtieneCorreos(1).Length)
        End Using
    End Sub

    <Fact>
    Public Sub Clientes_RFCVacioSeRechaza()
        Using frm = Abrir("admin"), c As New Cerrador
            Dim ctr = Clientes(frm)
            ' The customer count must be the same after the save, which shows that the refused
            ' save stored nothing.
            Dim cuantos = Servicio(frm).BuscaClientes("", 0).Length
            Texto(ctr, "txtRFC_CL").Text = RFCNuevo("V", 4)
            Tecla(ctr, Keys.Enter)        ' not found: registered as new
            ' The RFC is cleared after the new customer is set up, so the save reaches validation
            ' with an empty RFC.
            Texto(ctr, "txtRFC_CL").Text = ""
            Texto(ctr, "txtNombre_CL").Text = "SIN RFC"
            CType(Texto(ctr, "dgDirecciones"), DataGridView).Rows.Add("AV UNO", "1", "0", "CENTRO", "72000", 3, "PUEBLA")
            CType(Texto(ctr, "dgCorreos"), DataGridView).Rows.Add(0, "sinrfc@example.com")
            Boton(frm, "Guardar")
            Assert.Contains(c.Textos, Function(x) x.Contains("Por favor verifique los campos marcados con error"))
            Assert.Equal(cuantos, Servicio(frm).BuscaClientes("", 0).Length)
        End Using
    End Sub
End Class
