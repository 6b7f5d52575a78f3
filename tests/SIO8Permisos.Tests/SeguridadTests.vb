' frmSeguridad (006) opened from the LanbeTo shell, against the stand-in on 127.0.0.1:5080. Tests that save
' put the stand-in's data back as they found it.
Public Class SeguridadTests

    ''' <summary>
    ''' Collects the checked node names one level down: a root with no children counts itself, while
    ''' a root with children contributes only its checked children, so a checked zone shows up as
    ''' its stations. Deeper levels are not walked. Sorting by name lets the tests compare against
    ''' fixed arrays such as {"101", "301"} whatever the tree's order.
    ''' </summary>
    Private Shared Function Marcados(tv As TreeView) As List(Of String)
        Return tv.Nodes.Cast(Of TreeNode)().SelectMany(Function(n) If(n.Nodes.Count = 0, {n}, n.Nodes.Cast(Of TreeNode)())).
            Where(Function(n) n.Checked).Select(Function(n) n.Name).OrderBy(Function(x) x).ToList()
    End Function

    <Fact>
    Public Sub Abre_con_el_arbol_de_estaciones_y_el_menu_lateral_cambia_de_pantalla()
        Using s As New Sesion
            Assert.True(s.Frm.Visible)
            Assert.Equal("admin", s.Frm.Usuario)
            ' Nodes("1") looks a node up by its Name key, not by position, and Single throws
            ' unless the zone keyed "1" has exactly one station.
            Dim tv = s.Ctl(Of TreeView)("tvEstaciones")
            Assert.Equal({"NORTE", "GOLFO", "CENTRO"}, tv.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
            Assert.Equal("101", tv.Nodes("1").Nodes.Cast(Of TreeNode)().Single().Name)
            ' The Configuracion list holds the stations of the signed-in user.
            Assert.Equal(3, s.Ctl(Of ComboBox)("cmbEstaciones").Items.Count)

            ' Each side-menu click goes through Sesion.MenuLateral, which pumps messages before
            ' the tab index is read. The order ends on Permisos, so index 0 shows that the menu
            ' switches back, not only forward.
            Dim tab = s.Ctl(Of TabControl)("TabControl1")
            s.MenuLateral("Estaciones")
            Assert.Equal(1, tab.SelectedIndex)
            s.MenuLateral("Tipos Permisos")
            Assert.Equal(2, tab.SelectedIndex)
            s.MenuLateral("Configuracion")
            Assert.Equal(3, tab.SelectedIndex)
            s.MenuLateral("Permisos")
            Assert.Equal(0, tab.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub Busca_usuario_F4_y_modulo_F6_y_guarda_sus_permisos_especiales()
        Using s As New Sesion
            ' Filtro and Elegir are set before the key because Sesion's timer reads them once the
            ' search dialog appears: it types Filtro, searches, and accepts the row holding
            ' Elegir.
            s.Filtro = "caj" : s.Elegir = "cajero"
            s.Escribir("txtUsuarioGeneral", "", Keys.F4)
            Assert.Equal("cajero", s.Ctl(Of TextBox)("txtUsuarioGeneral").Text)
            ' Filas is the table the search dialog last showed, so this checks the dialog's data
            ' rather than the form.
            Assert.Equal("Luis Perez Gomez", s.Filas.Rows(0)("Nombre"))
            s.Filtro = "permisos" : s.Elegir = "SIO8Permisos"
            s.Escribir("txtModuloGeneral", "", Keys.F6)
            Assert.Equal("SIO8Permisos", s.Ctl(Of TextBox)("txtModuloGeneral").Text)
            Dim tv = s.Ctl(Of TreeView)("tvPermisos")
            Assert.Equal({"Administrar Permisos", "Administrar Estaciones", "Configurar Vales"}, tv.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
            Assert.Empty(Marcados(tv))

            ' Permission types are checked by their node keys. After Guardar the user box is
            ' cleared, so the form must be reloaded to see what was stored.
            tv.Nodes("10").Checked = True
            tv.Nodes("12").Checked = True
            Assert.Equal("Datos Guardados Correctamente", s.Boton("Guardar"))
            Assert.Equal("", s.Ctl(Of TextBox)("txtUsuarioGeneral").Text)

            ' Typing the user and module again with Enter reloads the stored permissions, which
            ' proves the save round-trip.
            s.Escribir("txtUsuarioGeneral", "cajero")
            s.Escribir("txtModuloGeneral", "SIO8Permisos")
            Assert.Equal({"10", "12"}, Marcados(tv))

            ' Unchecked types are not sent: the user's set becomes empty again.
            s.Ctl(Of Button)("Button2").PerformClick()
            s.Ctl(Of Button)("Button2").PerformClick()
            Assert.Empty(Marcados(tv))
            ' Saving with nothing checked stores an empty set, and the reload that follows leaves
            ' the data as the test found it.
            Assert.Equal("Datos Guardados Correctamente", s.Boton("Guardar"))
            s.Escribir("txtUsuarioGeneral", "cajero")
            s.Escribir("txtModuloGeneral", "SIO8Permisos")
            Assert.Empty(Marcados(tv))
        End Using
    End Sub

    <Fact>
    Public Sub Elige_y_guarda_las_estaciones_del_usuario_y_la_zona_marca_sus_estaciones()
        Using s As New Sesion
            s.MenuLateral("Estaciones")
            Dim tv = s.Ctl(Of TreeView)("tvEstaciones")
            ' An empty Filtro searches without filter text, and picking "cajero" loads that user's
            ' stations, which start as only 301.
            s.Filtro = "" : s.Elegir = "cajero"
            s.Escribir("txtUsuarioEstaciones", "", Keys.F4)
            Assert.Equal({"301"}, Marcados(tv))

            ' Checking a zone checks its stations, unchecking it unchecks them.
            tv.Nodes("1").Checked = True
            ' 101 appears because checking the zone carries the check down to its station.
            Assert.Equal({"101", "301"}, Marcados(tv))
            tv.Nodes("1").Checked = False
            Assert.Equal({"301"}, Marcados(tv))
            ' The zone is checked again before saving. Guardar then clears the tree, so nothing
            ' reads as checked until the user is loaded again.
            tv.Nodes("1").Checked = True
            Assert.Equal("Datos Guardados Correctamente", s.Boton("Guardar"))
            Assert.Empty(Marcados(tv))
            s.Escribir("txtUsuarioEstaciones", "cajero")
            Assert.Equal({"101", "301"}, Marcados(tv))

            ' Unchecking the station itself, not the zone, and saving brings the stored set back
            ' to 301 alone.
            tv.Nodes("1").Nodes("101").Checked = False
            Assert.Equal("Datos Guardados Correctamente", s.Boton("Guardar"))
            s.Escribir("txtUsuarioEstaciones", "cajero")
            Assert.Equal({"301"}, Marcados(tv))
        End Using
    End Sub

    ''' <summary>A key as the grid takes it from the keyboard (its ProcessTabKey, ProcessDeleteKey).</summary>
    Private Shared Sub Tecla(dg As DataGridView, metodo As String, tecla As Keys)
        ' Calls the grid's non-public key method by name through reflection, so the grid runs its
        ' own Tab or Delete handling as if the key came from the keyboard.
        GetType(DataGridView).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dg, {tecla})
    End Sub

    <Fact>
    Public Sub Edita_los_tipos_de_permiso_de_un_modulo_y_borra_con_PermisoEliminar()
        Using s As New Sesion
            s.MenuLateral("Tipos Permisos")
            Dim dg = s.Ctl(Of DataGridView)("DataGridView1")
            Assert.True(dg.AllowUserToDeleteRows)
            s.Escribir("txtModuloConfig", "SIO8Permisos")
            ' Counting excludes the grid's new-row placeholder, so 3 is the number of loaded
            ' types.
            Assert.Equal(3, dg.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
            Assert.True(dg.Rows(0).ReadOnly)

            ' A new type, typed into the grid's last row: ID, Tab, description, Tab.
            dg.CurrentCell = dg.Rows(dg.NewRowIndex).Cells(0)
            ' Each pass opens the current cell for editing, sets the editor's text and presses Tab
            ' to commit and move on. "13" goes into the ID cell, then the description into the
            ' next one, which commits the new row.
            For Each texto In {"13", "Reimprimir Vales"}
                dg.BeginEdit(True)
                dg.EditingControl.Text = texto
                Tecla(dg, "ProcessTabKey", Keys.Tab)
            Next
            Assert.Equal("Datos Guardados Correctamente", s.Boton("Guardar"))
            Assert.Equal("", s.Ctl(Of TextBox)("txtModuloConfig").Text)
            s.Escribir("txtModuloConfig", "SIO8Permisos")
            ' After the reload the new type sits at index 3, after the three existing ones.
            Assert.Equal("Reimprimir Vales", dg.Rows(3).Cells(1).Value)

            ' The row picked and deleted with the Delete key, saving sends the rest.
            dg.CurrentCell = dg.Rows(3).Cells(0)
            ' The row is made both current and selected before the Delete key is sent to the grid.
            dg.Rows(3).Selected = True
            Tecla(dg, "ProcessDeleteKey", Keys.Delete)
            Assert.Equal(3, dg.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
            Assert.Equal("Datos Guardados Correctamente", s.Boton("Guardar"))
            s.Escribir("txtModuloConfig", "SIO8Permisos")
            ' Three rows after the reload show that the deletion was stored, which puts the data
            ' back as it was.
            Assert.Equal(3, dg.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
        End Using
    End Sub

    <Fact>
    Public Sub Sin_PermisoEliminar_las_filas_cargadas_no_se_borran()
        ' With permisoEliminar False, Sesion changes the module's PermiteEliminar before the shell
        ' adds it, so the form opens without the delete permission. Delete then removes none of
        ' the three rows.
        Using s As New Sesion(permisoEliminar:=False)
            s.MenuLateral("Tipos Permisos")
            Dim dg = s.Ctl(Of DataGridView)("DataGridView1")
            s.Escribir("txtModuloConfig", "SIO8Permisos")
            Assert.False(dg.AllowUserToDeleteRows)
            dg.CurrentCell = dg.Rows(0).Cells(0)
            dg.Rows(0).Selected = True
            Tecla(dg, "ProcessDeleteKey", Keys.Delete)
            Assert.Equal(3, dg.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
        End Using
    End Sub

    <Fact>
    Public Sub Lee_y_guarda_la_configuracion_de_vales_de_una_estacion()
        Using s As New Sesion
            s.MenuLateral("Configuracion")
            Dim cmb = s.Ctl(Of ComboBox)("cmbEstaciones")
            ' Enter reads the station shown when the tab opens.
            s.Tecla("cmbEstaciones", Keys.Return)
            Assert.Equal("200", s.Ctl(Of TextBox)("txtMonto").Text)
            ' SelectedValue picks a station by its ID, and Enter reads that station's voucher
            ' settings.
            cmb.SelectedValue = "201"
            s.Tecla("cmbEstaciones", Keys.Return)
            Assert.Equal("824", s.Ctl(Of TextBox)("txtValeActual").Text)
            Assert.Equal("150.50", s.Ctl(Of TextBox)("txtMonto").Text)

            cmb.SelectedValue = "301"
            ' F2 is used here to load station 301 before editing. The reload at the end shows that
            ' F2 also reads the stored values.
            s.Tecla("cmbEstaciones", Keys.F2)
            s.Ctl(Of TextBox)("txtValeActual").Text = "777"
            s.Ctl(Of TextBox)("txtMonto").Text = "99.5"
            Assert.Equal("Configuracion Guardada Correctamente", s.Boton("Guardar"))
            cmb.SelectedValue = "201"
            ' Changing the selection clears the boxes, so values only come back after Enter or F2.
            Assert.Equal("", s.Ctl(Of TextBox)("txtValeActual").Text)
            cmb.SelectedValue = "301"
            s.Tecla("cmbEstaciones", Keys.F2)
            Assert.Equal("777", s.Ctl(Of TextBox)("txtValeActual").Text)
            Assert.Equal("99.5", s.Ctl(Of TextBox)("txtMonto").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Un_usuario_o_modulo_desconocido_se_rechaza()
        Using s As New Sesion
            ' Escribir returns the last notice the timer captured, so each unknown entry gives its
            ' own message and the permission tree stays empty.
            Assert.Equal("El Usuario No Existe", s.Escribir("txtUsuarioGeneral", "nadie"))
            Assert.Equal("El Modulo No Existe", s.Escribir("txtModuloGeneral", "NoExiste"))
            Assert.Empty(s.Ctl(Of TreeView)("tvPermisos").Nodes)
            ' Setting Text directly skips the Enter lookup, so the error only appears at Guardar,
            ' with the combined message.
            s.Ctl(Of TextBox)("txtUsuarioGeneral").Text = "nadie"
            s.Ctl(Of TextBox)("txtModuloGeneral").Text = "SIO8Permisos"
            Assert.Equal("El Usuario o Modulo No Existe", s.Boton("Guardar"))

            s.MenuLateral("Estaciones")
            Assert.Equal("El Usuario No Existe", s.Escribir("txtUsuarioEstaciones", "nadie"))
            s.Ctl(Of TextBox)("txtUsuarioEstaciones").Text = "nadie"
            Assert.Equal("El Usuario No Existe", s.Boton("Guardar"))

            s.MenuLateral("Tipos Permisos")
            s.Ctl(Of TextBox)("txtModuloConfig").Text = "NoExiste"
            Assert.Equal("El Modulo No Existe", s.Boton("Guardar"))
        End Using
    End Sub

End Class
