Imports System.Reflection
Imports SIO8Fidelidad

' WinForms under Mono: one test at a time. The tests open frmFidelidad as the program starts it and
' use its screens against the stand-in server on 127.0.0.1:5080 (wsLanbeTo: module Fidelidad for
' "admin" and "cajero"; wsFidelidad: Datos/wsFidelidad.xml, customers 1001, 1002, 2001 and 3001).
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FidelidadTests

    ''' <summary>
    ''' This combines every visibility and both instance and shared lookups, so reflection reaches
    ''' the private and Friend controls of the screens.
    ''' </summary>
    Friend Const Todo = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
    ''' <summary>
    ''' The module is found by name in the program's assembly. Its shared fields are then read and
    ''' set through this Type.
    ''' </summary>
    Friend Shared ReadOnly ModGlobal As Type = GetType(frmFidelidad).Assembly.GetType("SIO8Fidelidad.ModGlobal")

    ''' <summary>A member of o (a control of a screen, also a private or Friend one), by name.</summary>
    Friend Shared Function M(o As Object, nombre As String) As Object
        ' M starts at the runtime type and climbs the base types, asking each level only for what
        ' it declares itself. At each level a property wins over a field. If no level declares the
        ' name, MissingMemberException is thrown.
        Dim t = o.GetType()
        Do While t IsNot Nothing
            Dim p = t.GetProperty(nombre, Todo Or BindingFlags.DeclaredOnly)
            If p IsNot Nothing Then Return p.GetValue(o)
            Dim f = t.GetField(nombre, Todo Or BindingFlags.DeclaredOnly)
            If f IsNot Nothing Then Return f.GetValue(o)
            t = t.BaseType
        Loop
        Throw New MissingMemberException(nombre)
    End Function

    Friend Shared Sub Invocar(o As Object, metodo As String, ParamArray args() As Object)
        ' This reaches protected or private methods, such as OnKeyDown or a screen's Inicio. The
        ' arguments must match the method's parameters.
        o.GetType().GetMethod(metodo, Todo).Invoke(o, args)
    End Sub

    Friend Shared Sub Enter(c As Control)
        ' Calling the protected OnKeyDown directly raises the control's KeyDown handlers as if
        ' Enter had been pressed, with no real keystroke.
        Invocar(c, "OnKeyDown", New KeyEventArgs(Keys.Enter))
    End Sub

    Friend Shared ReadOnly Property Ws As SIO8Fidelidad.wsFidelidad.wsFidelidad
        Get
            ' This is the same proxy object the screens use. A test that changes its Url therefore
            ' changes it for the program too.
            Return CType(ModGlobal.GetField("ws").GetValue(Nothing), SIO8Fidelidad.wsFidelidad.wsFidelidad)
        End Get
    End Property

    Friend Shared Sub Esperar(cumple As Func(Of Boolean), Optional segundos As Double = 10)
        ' The loop pumps the message queue every 20 ms so that BackgroundWorker completions and
        ' timers run. When time runs out it returns without failing, and the assertions that
        ' follow report the problem.
        Dim fin = Date.Now.AddSeconds(segundos)
        Do Until cumple() OrElse Date.Now > fin
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Friend Shared Function Buscar(Of T As Control)(raiz As Control, Optional cumple As Func(Of T, Boolean) = Nothing) As T
        ' The search is depth-first and pre-order: a control is tested before its children, and
        ' the first match in Controls order wins. It returns Nothing when none matches.
        For Each c As Control In raiz.Controls
            Dim x = TryCast(c, T)
            If x IsNot Nothing AndAlso (cumple Is Nothing OrElse cumple(x)) Then Return x
            Dim y = Buscar(c, cumple)
            If y IsNot Nothing Then Return y
        Next
        Return Nothing
    End Function

    ''' <summary>Opens the program's main window for the user, as the program's start does.</summary>
    Friend Shared Function Abrir(usuario As String) As frmFidelidad
        ' The permission flags are module-wide and only ever raised: each window starts from none.
        For i = 1 To 8
            ' The loop clears Permiso1 through Permiso8.
            ModGlobal.GetField("Permiso" & i).SetValue(Nothing, False)
        Next
        Dim frm As New frmFidelidad With {.Usuario = usuario}
        ' DoEvents after Show lets Load and the first layout finish before the test touches any
        ' control.
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>A button of the title bar (the buttons of the active option).</summary>
    Friend Shared Function Boton(frm As Form, texto As String) As Button
        ' The match on Text is exact, including case.
        Return Buscar(Of Button)(CType(M(frm, "BarraMenus"), Control), Function(b) b.Text = texto)
    End Function

    ''' <summary>Clicks the option's button of the side menu.</summary>
    Friend Shared Sub Opcion(frm As Form, texto As String)
        ' The side entry is matched by its Texto, but the click goes to the Button nested inside
        ' it.
        Dim lateral = Buscar(Of RG.Controls.ctrBotonFijo)(frm, Function(b) b.Texto = texto)
        Buscar(Of Button)(lateral).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Runs the action and closes each message box it opens (answering Yes where it asks); returns their texts.</summary>
    Friend Shared Function Mensajes(accion As Action) As List(Of String)
        Dim textos As New List(Of String)
        ' A message box is modal and blocks accion, but a WinForms Timer still ticks inside its
        ' loop. Boxes are recognised by Mono's form type name and its private fields msgbox_text
        ' and msgbox_buttons.
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                       textos.Add(CStr(f.GetType().GetField("msgbox_text", Todo).GetValue(f)))
                                       If CType(M(f, "msgbox_buttons"), MessageBoxButtons) = MessageBoxButtons.YesNo Then
                                           Invocar(f, "YesClick", f, EventArgs.Empty)
                                       Else
                                           f.Close()
                                       End If
                                   Next
                               End Sub
            t.Start()
            ' Only boxes that appear while accion runs are handled, because the timer is disposed
            ' as soon as accion returns. The texts come back in the order the boxes were found.
            accion()
        End Using
        Return textos
    End Function

    ''' <summary>The report previews opened (and closes them).</summary>
    Friend Shared Function Vistas() As List(Of RG.Reports.frmViewer)
        ' The list is taken before closing, so callers can still read PathReporte and Datos. It is
        ' empty when no preview opened.
        Dim v = Application.OpenForms.OfType(Of RG.Reports.frmViewer).ToList()
        v.ForEach(Sub(x) x.Close())
        Return v
    End Function

    <Fact>
    Public Sub Saldo_PorTarjetaYPorNombre_TarjetaVaciaRechazada()
        Using frm = Abrir("admin")
            Dim saldo = CType(M(frm, "Saldo"), UserControl)
            Assert.True(saldo.Visible)
            Dim tarjeta = CType(M(saldo, "TextBox1"), TextBox)
            Dim puntos = CType(M(saldo, "lblPuntos"), Label)
            Dim nombre = CType(M(saldo, "lblNombre"), Label)
            ' The expected text comes from the service. CInt rounds the balance to a whole number
            ' before " ptos" is appended, so a balance of 1250 gives "1250 ptos".
            Dim esperado = CInt(Ws.ObtenerCliente(2001, 0).Saldo) & " ptos"

            tarjeta.Text = "2001" : Enter(tarjeta)
            Assert.Equal("ANA MARIA TORRES", nombre.Text)
            Assert.Equal(esperado, puntos.Text)
            ' An unknown card shows its message in the name label and opens no box.
            tarjeta.Text = "9999" : Enter(tarjeta)
            Assert.Equal("No Existe el Cliente", nombre.Text)
            tarjeta.Text = ""
            ' An empty card and an eleven-digit card are both refused with the same single box.
            Assert.Equal({"Proporcione un numero correcto!"}, Mensajes(Sub() Enter(tarjeta)))
            tarjeta.Text = "99999999999"
            Assert.Equal({"Proporcione un numero correcto!"}, Mensajes(Sub() Enter(tarjeta)))

            ' By name: the catalogue lists who matches; a click on a row takes its card and balance.
            Using t As New Timer With {.Interval = 200}
                ' The catalogue opens modally from cmdNombre's click, so the steps run from the
                ' timer. The timer stops at the first visible catalogue so it acts once. Enter on
                ' the form runs the search, and a click on the first row's Nombre cell picks that
                ' row.
                AddHandler t.Tick, Sub()
                                       Dim cat = Application.OpenForms.OfType(Of frmCatalogo).FirstOrDefault()
                                       If cat Is Nothing OrElse Not cat.Visible Then Return
                                       t.Stop()
                                       CType(M(cat, "txtDescripcion"), TextBox).Text = "torres"
                                       Enter(cat)
                                       Dim dg = CType(M(cat, "dgResultados"), DataGridView)
                                       dg.CurrentCell = dg.Rows(0).Cells("Nombre")
                                       Invocar(dg, "OnCellContentClick", New DataGridViewCellEventArgs(dg.CurrentCell.ColumnIndex, 0))
                                   End Sub
                t.Start()
                ' PerformClick returns only after the catalogue closes, which is why the labels
                ' can be checked right after.
                CType(M(saldo, "cmdNombre"), Button).PerformClick()
            End Using
            Assert.Equal("2001", tarjeta.Text)
            Assert.Equal("ANA MARIA TORRES", nombre.Text)
            Assert.Equal(esperado, puntos.Text)
        End Using
    End Sub

    ''' <summary>Fills the new redemption: zone 1, warehouse 10, product 1 (300 points) paid in points.</summary>
    Private Shared Sub Preparar(nc As UserControl, tarjeta As String)
        ' Inicio leaves the warehouses empty until a zone is chosen, as a user does.
        Dim zona = CType(M(nc, "cmbzona2"), ComboBox)
        Dim prod = CType(M(nc, "cmbProducto"), ComboBox)
        ' Choosing zone 2 and then 1 makes the value really change to 1, even when 1 is already
        ' shown. This fires the loading of warehouses and products, and each step waits for the
        ' product list to fill.
        For Each z In {"2", "1"}
            zona.SelectedValue = z
            Esperar(Function() prod.Enabled AndAlso prod.Items.Count > 0)
        Next
        CType(M(nc, "cmbAlmacen2"), ComboBox).SelectedValue = "10"
        prod.SelectedValue = "1"
        Dim rPuntos = CType(M(nc, "rPuntos"), RadioButton)
        ' The two radio texts carry product 1's prices for both kinds of redemption.
        Assert.Equal("300 Puntos", rPuntos.Text)
        Assert.Equal("150 Puntos + 50 Pesos", CType(M(nc, "rPuntosPesos"), RadioButton).Text)
        rPuntos.Checked = True
        CType(M(nc, "txtcliente"), TextBox).Text = tarjeta
    End Sub

    <Fact>
    Public Sub NuevoCanje_GuardaImprimeYDescuentaLosPuntos_SinSaldoSeRechaza()
        Using frm = Abrir("admin")
            Opcion(frm, "Canje")
            Boton(frm, "Nuevo").PerformClick()
            Dim nc = CType(M(frm, "NuevoCanje"), UserControl)
            Assert.True(nc.Visible)
            Preparar(nc, "3001")
            Dim antes = Ws.ObtenerCliente(3001, 0).Saldo
            Dim textos = Mensajes(Sub() Boton(frm, "Guardar").PerformClick())
            ' In the text "Canje # N Guardado…", the folio N is the third word when split on
            ' spaces.
            Dim folio = CInt(textos.Single().Split(" "c)(2))
            Assert.Equal("Canje # " & folio & " Guardado Correctamente, Presione Aceptar para Imprimir", textos.Single())
            ' One unit at 300 points is taken off the card's balance.
            Assert.Equal(antes - 300, Ws.ObtenerCliente(3001, 0).Saldo)
            ' The voucher is previewed over the list of redemptions.
            Dim vista = Vistas().Single()
            Assert.EndsWith("rptFidelidad.rdlc", vista.PathReporte)
            Assert.Equal("dsDatos", vista.Datos.TableName)
            Assert.Equal(folio, vista.Datos.Rows(0)("intCanje"))
            ' The voucher shows the balance after the deduction, not before.
            Assert.Equal(antes - 300, vista.Datos.Rows(0)("Saldo"))
            Assert.Equal("Termo", vista.Datos.Rows(0)("strProducto"))
            Assert.True(CType(M(frm, "Canjes"), UserControl).Visible)

            ' 1002 has 50 points: the same redemption is refused and nothing is recorded.
            Boton(frm, "Nuevo").PerformClick()
            Preparar(nc, "1002")
            ' Counting today's redemptions for the card before and after shows that nothing was
            ' written.
            Dim canjes = Ws.ObtenerCanjes(0, 0, 1002, "", Today, Today).Length
            Assert.Equal({"|El Cliente no tiene el Saldo de Puntos necesario"}, Mensajes(Sub() Boton(frm, "Guardar").PerformClick()))
            Assert.Equal(canjes, Ws.ObtenerCanjes(0, 0, 1002, "", Today, Today).Length)
            Assert.Empty(Vistas())

            ' 1001 has the points for one but not for two.
            Preparar(nc, "1001")
            ' With quantity 2 the cost becomes 2 × 300 = 600 points.
            CType(M(nc, "txtCantidad"), TextBox).Text = "2"
            canjes = Ws.ObtenerCanjes(0, 0, 1001, "", Today, Today).Length
            Assert.Equal({"|El Cliente no tiene el Saldo de Puntos necesario"}, Mensajes(Sub() Boton(frm, "Guardar").PerformClick()))
            Assert.Equal(canjes, Ws.ObtenerCanjes(0, 0, 1001, "", Today, Today).Length)

            ' A product of one kind of redemption, with none checked, is not given away.
            Preparar(nc, "3001")
            ' Product 2 is chosen, then the points option is unchecked, leaving no kind of
            ' redemption selected.
            CType(M(nc, "cmbProducto"), ComboBox).SelectedValue = "2"
            CType(M(nc, "rPuntos"), RadioButton).Checked = False
            canjes = Ws.ObtenerCanjes(0, 0, 3001, "", Today, Today).Length
            Assert.Equal({"|Seleccione un Tipo de Canje Valido"}, Mensajes(Sub() Boton(frm, "Guardar").PerformClick()))
            Assert.Equal(canjes, Ws.ObtenerCanjes(0, 0, 3001, "", Today, Today).Length)
        End Using
    End Sub

    <Fact>
    Public Sub Canjes_ListaYReimprimeElVale()
        Using frm = Abrir("admin")
            Opcion(frm, "Canje")
            Dim canjes = CType(M(frm, "Canjes"), UserControl)
            ' The list that opening the option started must finish first; otherwise its result
            ' could overwrite the search.
            Esperar(Function() Not CType(M(canjes, "BackgroundWorker1"), ComponentModel.BackgroundWorker).IsBusy)
            CType(M(canjes, "txtTarjeta"), TextBox).Text = "1001"
            CType(M(canjes, "dtFI"), DateTimePicker).Value = #1/1/2025#
            Boton(frm, "Consultar").PerformClick()
            Dim grid = M(canjes, "UsrDataGrid1")
            Dim datos = CType(M(grid, "dgDatos"), DataGridView)
            ' (until the list of the search replaces the one that Inicio asked for)
            Esperar(Function() datos.Rows.Count > 0 AndAlso datos.Rows.Cast(Of DataGridViewRow).All(Function(r) CStr(r.Cells("Cliente").Value) = "1001"))
            ' Grid values are compared as text.
            Assert.Equal("1", datos.Rows(0).Cells("FolioCanje").Value)
            Assert.Equal("MARIA GARZA LOPEZ", datos.Rows(0).Cells("Nombre").Value)

            ' Printing uses the current row, so the first row is selected beforehand.
            datos.CurrentCell = datos.Rows(0).Cells(0)
            CType(M(grid, "btnImprimir"), Button).PerformClick()
            Dim vista = Vistas().Single()
            Assert.Equal(1, vista.Datos.Rows(0)("intCanje"))
            Assert.Equal("Gorra", vista.Datos.Rows(0)("strProducto"))
        End Using
    End Sub

    <Fact>
    Public Sub Clientes_ListaFiltraEditaYGuarda()
        Using frm = Abrir("admin")
            Opcion(frm, "Cliente")
            Dim cli = CType(M(frm, "Cliente"), UserControl)
            Boton(frm, "Consultar").PerformClick()
            Dim grid = M(cli, "UsrDataGrid1")
            Dim datos = CType(M(grid, "dgDatos"), DataGridView)
            Esperar(Function() datos.Rows.Count > 0)
            Assert.Equal(3, datos.Rows.Count)   ' zone 1: 1001, 1002, 3001

            ' The filter row above the grid keeps the rows whose column holds the text typed.
            Dim filtros = CType(M(grid, "dgFiltros"), DataGridView)
            ' Setting the filter cell's value must re-filter the grid and update the record count
            ' straight away.
            filtros.Rows(0).Cells("Cliente").Value = "garza"
            Assert.Equal(1, datos.Rows.Count)
            Assert.Equal("Registros: 1", CType(M(grid, "lblRegistros"), ToolStripStatusLabel).Text)

            datos.CurrentCell = datos.Rows(0).Cells(0)
            CType(M(grid, "btnEditar"), Button).PerformClick()
            Dim edita = CType(M(frm, "NuevoCliente"), UserControl)
            Assert.True(edita.Visible)
            Assert.Equal("MARIA GARZA LOPEZ", CType(M(edita, "txtNombre"), TextBox).Text)
            Assert.Equal("1", CType(M(edita, "cmbEstado"), ComboBox).SelectedValue)
            ' The city is either 1 or 2, so 3 - ciudad always picks the other one (1 gives 2, 2
            ' gives 1). Every run therefore makes a real change.
            Dim ciudad = Ws.ObtenerCliente(1001, 0).Ciudad   ' 1 or 2, both of state 1
            Assert.Equal(CStr(ciudad), CType(M(edita, "cmbCiudad"), ComboBox).SelectedValue)

            ' The time down to hundredths of a second makes the phone number differ from what a
            ' previous run saved.
            Dim telefono = "81" & Date.Now.ToString("HHmmssff")
            CType(M(edita, "txtTelefono2"), TextBox).Text = telefono
            CType(M(edita, "cmbCiudad"), ComboBox).SelectedValue = CStr(3 - ciudad)
            Assert.Equal({"Cliente 1001 guardado"}, Mensajes(Sub() Boton(frm, "Guardar").PerformClick()))
            ' After saving, the list screen is shown again.
            Assert.True(cli.Visible)
            Dim guardado = Ws.ObtenerCliente(1001, 0)
            Assert.Equal(telefono, guardado.Telefono2)
            Assert.Equal(3 - ciudad, guardado.Ciudad)
        End Using
    End Sub

    <Fact>
    Public Sub SinRealizaCanje_LasOpcionesConservanSuPosicion()
        ' The cajero user gets the Cliente screen with its Consultar and Cancelar buttons, while
        ' NuevoCanje stays hidden.
        Using frm = Abrir("cajero")
            Opcion(frm, "Cliente")
            Assert.True(CType(M(frm, "Cliente"), UserControl).Visible)
            Assert.NotNull(Boton(frm, "Consultar"))
            Assert.NotNull(Boton(frm, "Cancelar"))
            Assert.False(CType(M(frm, "NuevoCanje"), UserControl).Visible)
        End Using
    End Sub

End Class
