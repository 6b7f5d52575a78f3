Imports Monitor_Servicios
Imports Monitor_Servicios.wsMonitorInternet

' WinForms under Mono: the tests create their windows in the test method and run one at a time. They need the
' stand-in server (wsMonitorInternet and wsLanbeTo) on 127.0.0.1:5080; its data changes as they run, so each
' test compares against what the service answers before and after.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MonitorServiciosTests

    ' Under Mono a process's first X connection made after web calls or a child process fails now and then (about
    ' one run in ten here): the window system is started before any test calls the service.
    Shared Sub New()
        ' Shared Sub New runs once, before the class is first used, so this message pump comes
        ' before any test's service call.
        Application.DoEvents()
    End Sub

    ' --- Helpers: the windows' own controls and handlers, and answering their dialogs ---

    Private Shared Function Servicio() As Service1
        ' Each call builds a new proxy that carries the admin credentials in its Authentication
        ' header.
        Return New Service1 With {.AuthenticationValue = New Authentication With {.User = "admin", .Password = "x"}}
    End Function

    ''' <summary>
    ''' This is a depth-first search by Name and type in Controls order, and raiz itself is never
    ''' tested. It returns Nothing when there is no match instead of throwing.
    ''' </summary>
    Private Shared Function Ctl(Of T As Control)(raiz As Control, nombre As String) As T
        For Each c As Control In raiz.Controls
            If c.Name = nombre AndAlso TypeOf c Is T Then Return CType(c, T)
            Dim x = Ctl(Of T)(c, nombre)
            If x IsNot Nothing Then Return x
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' ToolStrip items are not in Controls, so every control is walked with a stack to reach each
    ''' ToolStrip, and the item collections, drop-downs included, are flattened recursively. First
    ''' throws when no item has the name, and the cast fails if the item is not a ToolStripMenuItem.
    ''' </summary>
    Private Shared Function Menu(raiz As Control, nombre As String) As ToolStripMenuItem
        Dim todos As New List(Of ToolStripItem)
        Dim agregar As Action(Of ToolStripItemCollection) = Sub(items)
                                                               For Each i As ToolStripItem In items
                                                                   todos.Add(i)
                                                                   If TypeOf i Is ToolStripDropDownItem Then agregar(CType(i, ToolStripDropDownItem).DropDownItems)
                                                               Next
                                                           End Sub
        Dim pila As New Stack(Of Control)({raiz})
        Do While pila.Count > 0
            Dim c = pila.Pop()
            If TypeOf c Is ToolStrip Then agregar(CType(c, ToolStrip).Items)
            For Each h As Control In c.Controls : pila.Push(h) : Next
        Loop
        Return CType(todos.First(Function(i) i.Name = nombre), ToolStripMenuItem)
    End Function

    Private Shared Function Campo(obj As Object, nombre As String) As Object
        ' Reads a private instance field by reflection. Only fields declared on the object's own
        ' runtime type are found, not private fields of its base classes.
        Return obj.GetType().GetField(nombre, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(obj)
    End Function

    Private Shared Sub Invocar(obj As Object, metodo As String, ParamArray args As Object())
        ' Calls a method of any access by name. GetMethod throws when the name is overloaded, so
        ' the name must be unique on the type.
        obj.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(obj, args)
    End Sub

    ''' <summary>
    ''' Pumps messages every 10 ms until hasta is true or ms milliseconds have passed; with no hasta
    ''' it waits the full time. It never fails on its own, so the caller asserts afterwards.
    ''' </summary>
    Private Shared Sub Esperar(ms As Integer, Optional hasta As Func(Of Boolean) = Nothing)
        Dim fin = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < fin AndAlso (hasta Is Nothing OrElse Not hasta())
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Returns the last visible form of type T in OpenForms, or Nothing when none is open.
    ''' </summary>
    Private Shared Function Abierta(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).LastOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>Runs accion once, on the UI thread, as soon as a window of type T is open (also inside a modal loop).</summary>
    Private Shared Sub AlAbrir(Of T As Form)(accion As Action(Of T))
        ' A WinForms timer ticks on the UI thread even inside a ShowDialog loop, which lets the
        ' action reach a window that blocks the caller. The timer stops before running the action,
        ' so ticks raised while the action pumps messages cannot run it twice.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f = Abierta(Of T)()
                                If f Is Nothing Then Exit Sub
                                tm.Stop()
                                accion(f)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>Answers every message box with the button named in respuestas (in turn; the last one repeats) and keeps their texts.</summary>
    Private Class Contestador
        Implements IDisposable
        ''' <summary>
        ''' The message texts, in the order the boxes were seen.
        ''' </summary>
        Public ReadOnly Textos As New List(Of String)
        Private ReadOnly tm As New Timer With {.Interval = 100}
        Public Sub New(ParamArray respuestas As String())
            AddHandler tm.Tick, Sub()
                                    ' Any visible form whose type name contains MessageBox counts
                                    ' as a box. Its text is taken from the first private String
                                    ' field with "text" in its name.
                                    Dim caja = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name.Contains("MessageBox"))
                                    If caja Is Nothing Then Exit Sub
                                    Textos.Add(CStr(caja.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).
                                        First(Function(fi) fi.FieldType Is GetType(String) AndAlso fi.Name.ToLower().Contains("text")).GetValue(caja)))
                                    ' The nth box gets respuestas(n-1), and once n passes the
                                    ' count it gets the last entry. With ("No", "Yes"), the first
                                    ' box gets No and every later one Yes.
                                    Dim r = respuestas(Math.Min(Textos.Count, respuestas.Length) - 1)
                                    ' Captions may carry & mnemonics, so these are removed before
                                    ' the caption is compared with the answer.
                                    Buscar(Of Button)(caja, Function(b) b.Text.Replace("&", "") = r).PerformClick()
                                End Sub
            tm.Start()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Disposing the timer stops it, so boxes from later tests are no longer answered.
            tm.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Here cumple is required. The search is depth-first over the descendants of raiz, and raiz
    ''' itself is never tested.
    ''' </summary>
    Private Shared Function Buscar(Of T As Control)(raiz As Control, cumple As Func(Of T, Boolean)) As T
        For Each c As Control In raiz.Controls
            If TypeOf c Is T AndAlso cumple(CType(c, T)) Then Return CType(c, T)
            Dim x = Buscar(c, cumple)
            If x IsNot Nothing Then Return x
        Next
        Return Nothing
    End Function

    ''' <summary>frmMonitor as the program starts it: its Load opens LoginForm1, which is answered here.</summary>
    Private Shared Function AbrirMonitor(usuario As String, password As String) As frmMonitor
        ' The answer is armed before Show because the form's Load opens the sign-in while Show is
        ' still running.
        Dim f As New frmMonitor
        AlAbrir(Of LoginForm1)(Sub(l)
                                   Ctl(Of TextBox)(l, "UsernameTextBox").Text = usuario
                                   Ctl(Of TextBox)(l, "PasswordTextBox").Text = password
                                   Ctl(Of Button)(l, "OK").PerformClick()
                               End Sub)
        f.Show()
        Return f
    End Function

    Private Shared Function Verde(pb As PictureBox) As Boolean
        ' A light counts as green when the pixel at (12, 12) of its image has a green channel
        ' above 150; this needs an image to be set.
        Return CType(pb.Image, Bitmap).GetPixel(12, 12).G > 150
    End Function

    ' --- frmMonitor ---

    <Fact>
    Public Sub Monitor_IniciaSesion_RechazaUsuarioErroneoYCargaServicios()
        Using avisos As New Contestador("OK")
            ' A wrong user is refused and the sign-in stays open; then the right one gets in.
            AlAbrir(Of LoginForm1)(Sub(l)
                                       Ctl(Of TextBox)(l, "UsernameTextBox").Text = "pepe"
                                       Ctl(Of TextBox)(l, "PasswordTextBox").Text = "x"
                                       Ctl(Of Button)(l, "OK").PerformClick()
                                       Ctl(Of TextBox)(l, "UsernameTextBox").Text = "admin"
                                       Ctl(Of TextBox)(l, "PasswordTextBox").Text = "admin"
                                       Ctl(Of Button)(l, "OK").PerformClick()
                                   End Sub)
            Using f As New frmMonitor
                f.Show()
                Assert.Equal({"Usuario o contraseña incorrectos"}, avisos.Textos)
                Assert.Equal("admin", f.Usuario)
                Assert.True(Ctl(Of TableLayoutPanel)(f, "TableLayoutPanel1").Enabled)
                Dim tiles = Ctl(Of TableLayoutPanel)(f, "tlpServicios").Controls.OfType(Of usrServiceV2).ToList()
                ' The tiles must match the service list one to one and in the same order.
                Assert.Equal(Servicio().ServiciosV2().Select(Function(s) s.Servicio), tiles.Select(Function(t) t.Servicio.Servicio))
            End Using
        End Using
        ' Cancelled sign-in: the window stays inert.
        AlAbrir(Of LoginForm1)(Sub(l) Ctl(Of Button)(l, "Cancel").PerformClick())
        Using f As New frmMonitor
            f.Show()
            Assert.False(Ctl(Of TableLayoutPanel)(f, "TableLayoutPanel1").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Monitor_PanelesPorEmpresaYFacturasDeUnaEmpresa()
        ' The company totals are fetched before the window opens, so the panel is compared with a
        ' known answer.
        Dim esperado = Servicio().ObtieneDatosMonitor("Efectivo")
        Using f = AbrirMonitor("admin", "admin")
            Dim panel = Ctl(Of usrFacturas)(f, "UsrFacturas1")
            Dim columnas = Ctl(Of TableLayoutPanel)(panel, "controles1")
            ' The links are filled in after Show, so the test waits up to 10 s for as many as the
            ' service returned.
            Esperar(10000, Function() columnas.Controls.OfType(Of LinkLabel).Count() = esperado.Length)
            Dim links = columnas.Controls.OfType(Of LinkLabel).ToList()
            ' Each link is named after its company and shows that company's total as its text.
            Assert.Equal(esperado.Select(Function(d) d.RazonSocial & "=" & d.Total), links.Select(Function(l) l.Name & "=" & l.Text))

            ' A click on a company's total opens its invoices; the list stays open over the panel's refresh,
            ' which disposes the total clicked, and is closed after it.
            Dim filas As Integer = -1, titulo As String = Nothing
            ' filas and titulo are captured inside the handler because the list window is gone
            ' once it closes.
            AlAbrir(Of frmFacturasRevision)(Sub(r)
                                                filas = Ctl(Of DataGridView)(r, "DataGridView1").Rows.Count
                                                titulo = r.Text
                                                Esperar(10000, Function() links(0).IsDisposed)
                                                r.Close()
                                            End Sub)
            ' The two mouse messages go straight to the link's WndProc, with wParam 1 for the left
            ' button and the point packed as y << 16 Or x. For (5, 5) that is 327685, a spot on
            ' the link text.
            For Each boton In {&H201, &H202}   ' left button down and up, as the mouse sends them
                Invocar(links(0), "WndProc", Message.Create(links(0).Handle, boton, New IntPtr(1), New IntPtr(5 << 16 Or 5)))
            Next
            ' The wait ends once the handler has run and no list is left open. It is longer than
            ' the handler's own wait because it includes the panel refresh.
            Esperar(15000, Function() titulo IsNot Nothing AndAlso Abierta(Of frmFacturasRevision)() Is Nothing)
            Assert.True(links(0).IsDisposed)
            ' The first company's Total is expected to equal the number of invoice rows its list
            ' shows.
            Assert.Equal(esperado(0).Total, filas)
            Assert.Equal("Facturas Efectivo " & esperado(0).RazonSocial, titulo)
        End Using
    End Sub

    <Fact>
    Public Sub Monitor_GraficaMensual()
        ' Format gives the first day of the current month as yyyy-MM-01, the key the chart data
        ' are fetched for.
        Dim g = Servicio().ObtieneFacturasGrafica(Format(Now, "yyyy-MM-01"))
        Using f = AbrirMonitor("admin", "admin")
            ' Timer1_Tick is invoked directly instead of waiting for the timer's interval.
            Invocar(f, "Timer1_Tick", Nothing, EventArgs.Empty)
            Dim ds = CType(Campo(f, "ds"), DataSet)
            ' _Timer1 is the field behind the form's Timer1. The refresh is taken as done once
            ' four tables exist and the timer is enabled again.
            Esperar(10000, Function() ds.Tables.Count = 4 AndAlso CType(Campo(f, "_Timer1"), Timer).Enabled)
            Assert.Equal(g.DatosFacturas.Length, ds.Tables(0).Rows.Count)
            Assert.Equal(g.DatosFacturas4.Length, ds.Tables(3).Rows.Count)
            ' Mono has no chart: the control shows the titles instead.
            Dim total = String.Format("Total de Facturas: {0}", g.DatosFacturas.Sum(Function(x) x.Cantidad))
            ' The label is expected to hold the summed Cantidad, so counts of 3 and 4 would show
            ' "Total de Facturas: 7".
            Assert.Contains(total, Ctl(Of usrGraficaDoble)(f, "UsrGrafica1").Controls.OfType(Of Label).Single().Text)
        End Using
    End Sub

    <Fact>
    Public Sub Monitor_PorEnviarErroresYReactivarErrores()
        Dim ws = Servicio()
        Dim enviar = ws.ObtieneFacturasXEnviar(), errores = ws.ObtieneErrores()
        ' The first message box is answered Yes, and the second and any later one OK.
        Using f = AbrirMonitor("admin", "admin"), avisos As New Contestador("Yes", "OK")
            ' Label4 shows the error count and Label3 the count to send, once the first load has
            ' finished.
            Esperar(10000, Function() Ctl(Of Label)(f, "Label4").Text = CStr(errores))
            Assert.Equal(CStr(enviar), Ctl(Of Label)(f, "Label3").Text)
            ' Sized to its text: Mono draws a LinkLabel's text in no shorter box, and not all of it in a wider one.
            Dim reenviar = Ctl(Of LinkLabel)(f, "LinkLabel1")
            Assert.Equal(reenviar.PreferredSize, reenviar.Size)
            ' The handler is called with no sender or arguments and is expected to show exactly
            ' two message boxes.
            Invocar(f, "LinkLabel1_LinkClicked", Nothing, Nothing)
            Assert.Equal(2, avisos.Textos.Count)
            ' Every error is moved back to the queue: errors drop to 0 and the send count grows by
            ' their number, so 5 to send and 3 errors give 8.
            Assert.Equal(0, ws.ObtieneErrores())
            Assert.Equal(enviar + errores, ws.ObtieneFacturasXEnviar())
            Esperar(10000, Function() Ctl(Of Label)(f, "Label4").Text = "0")
            Assert.Equal("0", Ctl(Of Label)(f, "Label4").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Monitor_ReenviarFactura()
        Dim ws = Servicio()
        ' Marking the invoice as sent first means that resending it raises the send count by
        ' exactly one.
        ws.MarcarFacturaEnviada("ESP0612185S9", "PA", 4002)
        Dim enviar = ws.ObtieneFacturasXEnviar()
        Using f = AbrirMonitor("admin", "admin")
            AlAbrir(Of frmDatos)(Sub(d)
                                     Ctl(Of TextBox)(d, "txtRFC").Text = "ESP0612185S9"
                                     Ctl(Of TextBox)(d, "txtLetraFolio").Text = "PA"
                                     Ctl(Of TextBox)(d, "txtNoFactura").Text = "4002"
                                     Ctl(Of Button)(d, "btnAceptar").PerformClick()
                                 End Sub)
            ' The menu item opens frmDatos, which the timer fills with the invoice's RFC, series
            ' and number before accepting.
            Menu(f, "ReenviarFacturaToolStripMenuItem").PerformClick()
        End Using
        ' The count is read again after the window is disposed.
        Assert.Equal(enviar + 1, ws.ObtieneFacturasXEnviar())
    End Sub

    ''' <summary>The tile of a service, as frmMonitor builds it, and the command window it opens.</summary>
    Private Shared Function Tile(f As frmMonitor, nombre As String) As usrServiceV2
        ' Single expects exactly one tile for each service name.
        Return Ctl(Of TableLayoutPanel)(f, "tlpServicios").Controls.OfType(Of usrServiceV2).Single(Function(t) t.Servicio.Servicio = nombre)
    End Function

    <Fact>
    Public Sub Monitor_LucesYComandosDeServicioEnCadaServidor()
        Dim ws = Servicio()
        Dim svc = ws.ServiciosV2().First(Function(s) s.Servicio = "EnvioCorreos")
        ' With the service started on server 1 and stopped on server 2, only the first light
        ' should be green.
        ws.IniciarServicioV2(svc, Servers.Server1) : ws.DetenerServicioV2(svc, Servers.Server2)
        Using f = AbrirMonitor("admin", "admin")
            Dim t = Tile(f, "EnvioCorreos")
            Dim luz1 = Ctl(Of PictureBox)(t, "PictureBox1"), luz2 = Ctl(Of PictureBox)(t, "PictureBox2")
            ' The light's image is only set after loading, so the test waits until it exists and
            ' shows green.
            Esperar(10000, Function() luz1.Image IsNot Nothing AndAlso Verde(luz1))
            Assert.True(Verde(luz1)) : Assert.False(Verde(luz2))

            Dim estados As New List(Of String)
            ' Each entry joins the server's state with its light's green test, such as
            ' "DetenidoFalse", so the light is expected to follow each command before the next
            ' click.
            AlAbrir(Of frmComandos)(Sub(c)
                                        Ctl(Of Button)(c, "btnDetener1").PerformClick()
                                        estados.Add(ws.EstadoServicioV2(svc, Servers.Server1).ToString() & Verde(luz1))
                                        Ctl(Of Button)(c, "btnIniciar2").PerformClick()
                                        estados.Add(ws.EstadoServicioV2(svc, Servers.Server2).ToString() & Verde(luz2))
                                        Ctl(Of Button)(c, "btnReiniciar2").PerformClick()
                                        estados.Add(ws.EstadoServicioV2(svc, Servers.Server2).ToString() & Verde(luz2))
                                        Ctl(Of Button)(c, "btnDetener2").PerformClick()
                                        estados.Add(ws.EstadoServicioV2(svc, Servers.Server2).ToString() & Verde(luz2))
                                        Ctl(Of Button)(c, "btnEditar").PerformClick()
                                    End Sub)
            ' The tile's click handler opens frmComandos, which the timer drives.
            Invocar(t, "Servicio_Click")
            ' A restart on server 2 ends in Iniciado, the same state as before it.
            Assert.Equal({"DetenidoFalse", "IniciadoTrue", "IniciadoTrue", "DetenidoFalse"}, estados)
        End Using
    End Sub

    <Fact>
    Public Sub Comandos_IniciarConElServicioEnElOtroServidorPideConfirmacion()
        Dim ws = Servicio()
        Dim svc = ws.ServiciosV2().First(Function(s) s.Servicio = "CancelacionCFDI")
        ' The service is stopped on server 1 and started on server 2, so starting it on server 1
        ' should ask for confirmation.
        ws.DetenerServicioV2(svc, Servers.Server1) : ws.IniciarServicioV2(svc, Servers.Server2)
        Using c As New frmComandos With {.Servicio = svc}, avisos As New Contestador("No", "Yes")
            ' Estado1 and Estado2 are set by hand to match the service, since this window is not
            ' opened from a tile.
            c.Estado1 = Estados.Detenido : c.Estado2 = Estados.Iniciado
            c.Show()
            Ctl(Of Button)(c, "btnIniciar1").PerformClick()      ' answered No: nothing is started
            Assert.Equal(Estados.Detenido, ws.EstadoServicioV2(svc, Servers.Server1))
            Ctl(Of Button)(c, "btnIniciar1").PerformClick()      ' answered Yes
            Assert.Equal(Estados.Iniciado, ws.EstadoServicioV2(svc, Servers.Server1))
            ' Each of the two clicks asked once, and the first box carries the warning about the
            ' other server.
            Assert.Equal(2, avisos.Textos.Count)
            Assert.StartsWith("Ya esta iniciado este servicio en otro servidor", avisos.Textos(0))
            ' With the other server stopped, starting asks nothing.
            Ctl(Of Button)(c, "btnDetener2").PerformClick()
            Ctl(Of Button)(c, "btnDetener1").PerformClick()
            Ctl(Of Button)(c, "btnIniciar1").PerformClick()
            Assert.Equal(Estados.Iniciado, ws.EstadoServicioV2(svc, Servers.Server1))
            ' The count stays at 2 because this start showed no box.
            Assert.Equal(2, avisos.Textos.Count)
        End Using
        ' Both servers are stopped so the service is left idle for later tests.
        ws.DetenerServicioV2(svc, Servers.Server1) : ws.DetenerServicioV2(svc, Servers.Server2)
    End Sub

    <Fact>
    Public Sub Comandos_VerYBorrarUnLog()
        Dim ws = Servicio()
        ' The service with most log files on server 2 (each run deletes one).
        Dim svc = ws.ServiciosV2().OrderByDescending(Function(s) ws.ArchivosLogV2(s, Servers.Server2).Length).First()
        ' The service is started on server 2 before its logs are read, and the reader is later
        ' expected to contain its start line.
        ws.IniciarServicioV2(svc, Servers.Server2)
        Dim logs = ws.ArchivosLogV2(svc, Servers.Server2)
        Assert.NotEmpty(logs)
        Using c As New frmComandos With {.Servicio = svc}
            ' Estado2 marks server 2 as started, which the window reads when it is opened here.
            c.Estado2 = Estados.Iniciado
            c.Show()
            ' Abrir: the chosen file is shown in the reader.
            AlAbrir(Of frmlogs)(Sub(l)
                                    Ctl(Of ListBox)(l, "ListBox1").SelectedIndex = 0
                                    Ctl(Of Button)(l, "btnAbrir").PerformClick()
                                End Sub)
            ' btnLogs2 opens frmlogs, where the timer picks the first file and opens it. The
            ' reader stays open after the click returns.
            Ctl(Of Button)(c, "btnLogs2").PerformClick()
            Dim lector = Abierta(Of frmLector)()
            ' The reader's title is the first file's path under Temp/, for example Temp/a.log for
            ' a file named a.log.
            Assert.Equal("Temp/" & logs(0), lector.Text)
            Assert.Contains("Inicio del servicio " & svc.Servicio, Ctl(Of TextBox)(lector, "TextBox1").Text)
            lector.Close()
            ' Borrar with nothing chosen deletes nothing; with a file chosen, deletes it on the server.
            AlAbrir(Of frmlogs)(Sub(l) Ctl(Of Button)(l, "btnBorrar").PerformClick())
            Ctl(Of Button)(c, "btnLogs2").PerformClick()
            ' The file list is unchanged, compared item by item.
            Assert.Equal(logs, ws.ArchivosLogV2(svc, Servers.Server2))
            AlAbrir(Of frmlogs)(Sub(l)
                                    Ctl(Of ListBox)(l, "ListBox1").SelectedIndex = 0
                                    Ctl(Of Button)(l, "btnBorrar").PerformClick()
                                End Sub)
            Ctl(Of Button)(c, "btnLogs2").PerformClick()
            ' Only the first file is gone, and the rest remain in their order.
            Assert.Equal(logs.Skip(1), ws.ArchivosLogV2(svc, Servers.Server2))
        End Using
    End Sub

    ' --- Form1 (legacy window) ---

    <Fact>
    Public Sub Form1_TilesDeServiciosYSusComandos()
        Dim ws = Servicio()
        ' One service is started and another stopped so that their tiles begin from known states.
        ws.IniciarServicio("EnvioCorreos")
        Dim otro = ws.Servicios().First(Function(s) s <> "EnvioCorreos")
        ws.DetenerServicio(otro)
        Using f As New Form1
            f.Show()
            Dim tiles = Ctl(Of TableLayoutPanel)(f, "tlpServicios").Controls.OfType(Of usrService).ToList()
            Assert.Equal(ws.Servicios(), tiles.Select(Function(t) t.Nombre))
            Dim t1 = tiles.Single(Function(t) t.Nombre = "EnvioCorreos")
            ' the first status check (Timer1's first tick) has set the tiles before any command
            Esperar(5000, Function() CInt(Campo(f, "t1")) > 0 AndAlso Not CType(Campo(f, "_BackgroundWorker2"), ComponentModel.BackgroundWorker).IsBusy)
            Assert.Equal("Iniciado", t1.Estado)

            ' Each command once the one before has finished: a click while one runs is not queued.
            Dim libre = Function() Not CType(Campo(f, "_BackgroundWorker3"), ComponentModel.BackgroundWorker).IsBusy
            Ctl(Of Button)(t1, "btnDetener").PerformClick()
            Esperar(5000, Function() t1.Estado = "Detenido" AndAlso libre())
            Assert.Equal(Estados.Detenido, ws.EstadoServicio("EnvioCorreos"))
            Ctl(Of Button)(t1, "btnIniciar").PerformClick()
            Esperar(5000, Function() t1.Estado = "Iniciado" AndAlso libre())
            Assert.Equal(Estados.Iniciado, ws.EstadoServicio("EnvioCorreos"))
            ' Another tile's command while the restart runs leaves the restart on its own service.
            Ctl(Of Button)(t1, "btnReiniciar").PerformClick()
            Ctl(Of Button)(tiles.Single(Function(t) t.Nombre = otro), "btnIniciar").PerformClick()
            Esperar(3000, libre)
            Assert.Equal("Iniciado", t1.Estado)
            Assert.Equal(Estados.Iniciado, ws.EstadoServicio("EnvioCorreos"))
            ' The second click came while the restart was running, so the other service stays
            ' Detenido and EnvioCorreos ends Iniciado.
            Assert.Equal(Estados.Detenido, ws.EstadoServicio(otro))
        End Using
    End Sub

    <Fact>
    Public Sub Form1_VerUnLog()
        Dim ws = Servicio()
        ' First takes the first service with at least one log file and throws if there is none.
        Dim svc = ws.Servicios().First(Function(s) ws.ArchivosLog(s).Length > 0)
        Dim logs = ws.ArchivosLog(svc)
        Assert.True(IO.File.Exists("Temp/README.txt"))   ' the folder of RutaTemporal, shipped with the program
        Using f As New Form1
            f.Show()
            AlAbrir(Of frmlogs)(Sub(l)
                                    Ctl(Of ListBox)(l, "ListBox1").SelectedIndex = 0
                                    Ctl(Of Button)(l, "btnAbrir").PerformClick()
                                End Sub)
            Dim tile = Ctl(Of TableLayoutPanel)(f, "tlpServicios").Controls.OfType(Of usrService).Single(Function(t) t.Nombre = svc)
            ' btnLogs opens frmlogs, where the timer picks the first file and opens it in the
            ' reader.
            Ctl(Of Button)(tile, "btnLogs").PerformClick()
            Dim lector = Abierta(Of frmLector)()
            Assert.Equal("Temp/" & logs(0), lector.Text)
            lector.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Form1_TableroYFacturasEnRevision()
        Dim ws = Servicio()
        ' These counts are read before the window loads, so they can be compared with what it
        ' shows.
        Dim emitir = ws.ObtieneFacturasXEmitir()
        Dim revision0 = ws.ObtieneFacturas8(0, Obtencion.Facturas)
        Using f As New Form1
            f.Show()
            Dim lbl = Ctl(Of Label)(f, "lblEfectivo")
            Esperar(10000, Function() lbl.Text = "EFECTIVO " & revision0.Cantidad)
            Assert.Equal("EFECTIVO " & revision0.Cantidad, lbl.Text)
            Dim grid = Ctl(Of DataGridView)(f, "DataGridView1")
            ' The row index is 1 plus the RFC's position in this list, so the first RFC maps to
            ' row 1.
            Dim fila = 1 + Array.IndexOf({"ONO9507278T4", "ESE930624B79", "ESA930602UV1", "ESP0612185S9", "ECN7809184IA"}, "ONO9507278T4")
            ' Column 1 is expected to hold the type-0 amounts of that RFC, summed over every
            ' invoice to issue.
            Dim efectivo = emitir.Where(Function(x) x.RFC = "ONO9507278T4" AndAlso x.Tipo = 0).Sum(Function(x) x.Cantidad)
            Assert.Equal(efectivo, CInt(grid.Rows(fila).Cells(1).Value))
            ' Mono draws no text line taller than its box: the rows and the error count hold their font's line, the
            ' RFC column its RFC, and the Reenviar link is sized to its text (Mono cuts an aligned link's text).
            Dim fuente = grid.DefaultCellStyle.Font
            Assert.True(grid.Rows(fila).Height >= fuente.GetHeight())
            Assert.True(grid.Columns(0).Width >= TextRenderer.MeasureText("ONO9507278T4", fuente).Width)
            Dim cuenta = Ctl(Of Label)(f, "Label4")
            Assert.True(cuenta.ClientSize.Height >= cuenta.Font.GetHeight())
            Dim reenviar = Ctl(Of LinkLabel)(f, "LinkLabel1")
            Assert.Equal(reenviar.PreferredSize, reenviar.Size)

            ' Clicking the cash label opens the invoices in review, listed as series plus folio in
            ' the order the service gives.
            Invocar(f, "lblEfectivo_Click", lbl, EventArgs.Empty)
            Dim r = Abierta(Of frmFacturasRevision)()
            Assert.Equal(revision0.Facturas.Select(Function(x) x.LetraFolio & x.Numero),
                         Ctl(Of DataGridView)(r, "DataGridView1").Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells("Serie").Value) & CStr(x.Cells("Folio").Value)))
            r.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Form1_Tablero_ReglasDeCeldasPorTipo()
        Using f As New Form1
            f.Show()
            ' ListaRFCS holds entries of the form RFC-amount-type. The completion handler is
            ' invoked directly, so the grid is rebuilt from the list without running the worker.
            Dim lista = CType(Campo(f, "ListaRFCS"), ArrayList)
            Dim grid = Ctl(Of DataGridView)(f, "DataGridView1")
            Dim refrescar = Sub(entradas As String())
                                lista.Clear() : lista.AddRange(entradas)
                                Invocar(f, "BackgroundWorker1_RunWorkerCompleted", Nothing, New ComponentModel.RunWorkerCompletedEventArgs(Nothing, Nothing, False))
                            End Sub
            ' Types 0-2 overwrite their cell, type 3 adds up; unknown RFCs and the empty notice change nothing.
            refrescar({"ONO9507278T4-4-0", "ONO9507278T4-9-1", "ONO9507278T4-2-2", "ONO9507278T4-2-3", "ONO9507278T4-5-3", "ECN7809184IA-3-1", "XAXX010101000-8-0"})
            ' In row 1, types 0, 1 and 2 keep their single value (4, 9 and 2), while type 3 sums 2
            ' + 5 = 7.
            Assert.Equal({"4", "9", "2", "7"}, {1, 2, 3, 4}.Select(Function(c) CStr(grid.Rows(1).Cells(c).Value)))
            ' Row 5's type-1 column gets 3, and the RFC that is not in the list leaves every row
            ' alone.
            Assert.Equal("3", CStr(grid.Rows(5).Cells(2).Value))
            ' Each refresh starts from zero.
            refrescar({"No hay Facturas por Emitir"})
            Assert.Equal({"0", "0", "0", "0"}, {1, 2, 3, 4}.Select(Function(c) CStr(grid.Rows(1).Cells(c).Value)))
        End Using
    End Sub

    ''' <summary>
    ''' The answer for frmDatos is armed before the item is clicked, because the item opens that
    ''' window while the click runs.
    ''' </summary>
    Private Shared Sub ConFactura(f As Form1, menuItem As String, rfc As String, serie As String, folio As Integer)
        AlAbrir(Of frmDatos)(Sub(d)
                                 Ctl(Of TextBox)(d, "txtRFC").Text = rfc
                                 Ctl(Of TextBox)(d, "txtLetraFolio").Text = serie
                                 Ctl(Of TextBox)(d, "txtNoFactura").Text = CStr(folio)
                                 Ctl(Of Button)(d, "btnAceptar").PerformClick()
                             End Sub)
        Menu(f, menuItem).PerformClick()
    End Sub

    <Fact>
    Public Sub Form1_PonerEnRevisionYMarcarEnviada()
        Dim ws = Servicio()
        ' The invoice is first queued for sending, so putting it in review takes it out of the
        ' send count.
        ws.ReenviarFactura("ECN7809184IA", "CA", 5003)    ' to send
        Dim revision = ws.ObtieneFacturas8(0, Obtencion.Cantidad).Cantidad
        Dim enviar = ws.ObtieneFacturasXEnviar()
        Using f As New Form1
            f.Show()
            ConFactura(f, "PonerFacturaEnRevisionToolStripMenuItem", "ECN7809184IA", "CA", 5003)
            ' Review gains one and the send count loses one. Marking the invoice sent then removes
            ' it from review and leaves the send count as it was.
            Assert.Equal(revision + 1, ws.ObtieneFacturas8(0, Obtencion.Cantidad).Cantidad)
            Assert.Equal(enviar - 1, ws.ObtieneFacturasXEnviar())
            ConFactura(f, "MarcarFacturaComoEnviadaToolStripMenuItem", "ECN7809184IA", "CA", 5003)
            Assert.Equal(revision, ws.ObtieneFacturas8(0, Obtencion.Cantidad).Cantidad)
            Assert.Equal(enviar - 1, ws.ObtieneFacturasXEnviar())
        End Using
    End Sub

    <Fact>
    Public Sub Form1_FacturasPorEmitirPorRFC()
        Dim esperadas = Servicio().FacturasXEmitir("ONO9507278T4")
        Using f As New Form1
            f.Show()
            ' The window stays open after the click returns, so it is found among the open forms
            ' and closed at the end.
            Menu(f, "ObtenerFacturasPorEmitirToolStripMenuItem").PerformClick()
            Dim fe = Abierta(Of frmFacEmitir)()
            Ctl(Of TextBox)(fe, "txtRFC").Text = "ONO9507278T4"
            Ctl(Of Button)(fe, "btnConsultar").PerformClick()
            Dim grid = Ctl(Of DataGridView)(fe, "DataGridView1")
            ' The grid is expected to show all 43 columns of the rows returned.
            Assert.Equal(43, grid.Columns.Count)
            Assert.Equal(esperadas.Select(Function(x) x.Comp_Folio), grid.Rows.Cast(Of DataGridViewRow).Select(Function(x) CStr(x.Cells("Comp_Folio").Value)))
            fe.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Form1_BorrarTodosLosArchivos()
        Dim ws = Servicio()
        ' The confirmation is answered OK and its text kept.
        Using f As New Form1, avisos As New Contestador("OK")
            f.Show()
            Menu(f, "BorrarTodosLosArchivosToolStripMenuItem").PerformClick()
            Assert.Equal({"Se borraron todos los archivos"}, avisos.Textos)
        End Using
        ' Every service's log list is expected to be empty afterwards.
        Assert.All(ws.Servicios(), Sub(s) Assert.Empty(ws.ArchivosLog(s)))
    End Sub

End Class
