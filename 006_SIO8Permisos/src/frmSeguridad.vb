' Windows form that manages access rights through two web service proxies: each user's special
' permissions within a module, the stations a user may work in, the catalogue of permission types
' per module, and per-station settings. A side menu moves between four tab pages whose headers are
' hidden. The selected page index is kept in Lugar, which sends the shared Guardar and Cancelar
' toolbar buttons to that page's save or clear routine. User and module lookups open a frmBuscar
' dialog, and its searches run on BackgroundWorker1, with the filter and the search kind handed
' over through form fields.
Imports RG.Controls.ModGeneral

Public Class frmSeguridad
    ''' <summary>
    ''' Proxy for station data and station settings; its Url is chosen in Form1_Load.
    ''' </summary>
    Private ws As New wsFactura.wsFactura
    ''' <summary>
    ''' Proxy for users, modules and special permissions; its Url is chosen in Form1_Load.
    ''' </summary>
    Private ws1 As New wsLanbeto.wsLanbeTo
    ''' <summary>
    ''' Index of the selected tab page, kept by TabControl1_SelectedIndexChanged;
    ''' form_BotonPresionado uses it to pick which page's save or clear runs.
    ''' </summary>
    Private Lugar As Integer
    ''' <summary>
    ''' Toggle for Button1. It records the last bulk action on the station tree, not the tree's
    ''' actual check state, so after manual clicks the next press may repeat a state.
    ''' </summary>
    Private Marcado As Boolean
    ''' <summary>
    ''' Same kind of toggle as Marcado, used by Button2 for the permission tree.
    ''' </summary>
    Private MarcadoP As Boolean
    ''' <summary>
    ''' Declared WithEvents so busqueda_Buscar stays attached to each new frmBuscar assigned by the
    ''' key handlers.
    ''' </summary>
    Private WithEvents busqueda As RG.Controls.frmBuscar
    'Buscar
    Dim dtB As New DataTable
    ''' <summary>
    ''' Search text set on the UI thread by busqueda_Buscar and read on the worker thread by DoWork.
    ''' </summary>
    Private _Filtro As String
    ''' <summary>
    ''' Set by each key handler before its dialog opens, because the dialog's Buscar event does not
    ''' decide which kind of search runs.
    ''' </summary>
    Private _TipoBusqueda As Tipos
    Public Enum Tipos
        Usuarios = 0
        Modulos = 1
    End Enum
    ''' <summary>
    ''' Each service is probed with EstaActivo at its address setting and then at its _Respaldo one.
    ''' If both fail, the exception aborts the load.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ws.Url = My.Settings.SIO8Permisos_wsFactura_wsFactura
            ws.EstaActivo()
        Catch ex As Exception
            Try
                ws.Url = My.Settings.SIO8Permisos_wsFactura_wsFactura_Respaldo
                ws.EstaActivo()
            Catch ex1 As Exception
                Throw New Exception("No se pudo conectar con el servicio web Facturacion")
            End Try

        End Try
        Try
            ws1.Url = My.Settings.SIO8Permisos_wsLanbeto_wsLanbeTo
            ws1.EstaActivo()
        Catch ex As Exception
            Try
                ws1.Url = My.Settings.SIO8Permisos_wsLanbeto_wsLanbeTo_Respaldo
                ws1.EstaActivo()
            Catch ex1 As Exception
                Throw New Exception("No se pudo conectar con el servicio web Principal")
            End Try


        End Try
        ' Both proxies allow 600000 ms, ten minutes, per call.
        ws.Timeout = 600000
        ws1.Timeout = 600000
        TabControl1.SelectedIndex = 0
        EstadoInicio1()
        Icono = My.Resources.Security32
        Titulo = "Permisos"
        ' A one-pixel item height shrinks the tab headers, so pages are reached through the MenuD
        ' buttons.
        TabControl1.ItemSize = New Size(0, 1)
        CreaBotonesMenuD()
        ' Runs after the service Urls are set, because it calls ws at once.
        ObtenerEstaciones()
    End Sub
#Region "Form"
    Private Sub form_BotonPresionado(ByVal Nombre As String) Handles MyBase.BotonPresionado
        ' Lugar 0 is permissions, 1 stations, 2 permission types and 3 station settings, matching
        ' the tab order.
        Select Case Lugar
            Case 0
                Select Case Nombre
                    Case "Guardar"
                        ' Both checks run against the service, since the text boxes can be edited
                        ' after a lookup.
                        If ValidaUsuario(txtUsuarioGeneral.Text) And ValidaModulo(txtModuloGeneral.Text) Then
                            GuardarPermisos(txtUsuarioGeneral.Text, txtModuloGeneral.Text)
                            EstadoInicio1()
                            Mensaje("Datos Guardados Correctamente")
                        Else
                            Mensaje("El Usuario o Modulo No Existe")
                        End If

                    Case "Cancelar"
                        Limpiar1()
                End Select
            Case 1
                Select Case Nombre
                    Case "Guardar"
                        If ValidaUsuario(txtUsuarioEstaciones.Text) Then
                            GuardarEstaciones(txtUsuarioEstaciones.Text)
                            EstadoInicio3()
                            Mensaje("Datos Guardados Correctamente")
                        Else
                            Mensaje("El Usuario No Existe")
                        End If
                    Case "Cancelar"
                        Limpiar3()
                End Select
            Case 2
                Select Case Nombre
                    Case "Guardar"
                        If ValidaModulo(txtModuloConfig.Text) Then
                            ' The module sent comes from LeerTiposPermisos, which stamps
                            ' txtModuloConfig.Text on each row.
                            ws1.GuardarTiposPermisosEspeciales(LeerTiposPermisos)
                            EstadoInicio4()
                            Mensaje("Datos Guardados Correctamente")
                        Else
                            Mensaje("El Modulo No Existe")
                        End If
                    Case "Cancelar"
                        Limpiar4()
                End Select
            Case 3
                Select Case Nombre
                    Case "Guardar"
                        GuardarConfiguracion()
                    Case "Cancelar"
                        Limpiar()
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' The button texts are the names matched in MenuD_Click_Boton, so a text changed here must
    ''' change there too.
    ''' </summary>
    Private Sub CreaBotonesMenuD()
        Dim colorF As Color = RG.Controls.ModGeneral.ColorFondo(ColorFondo)
        Dim colorB As Color = Color.Silver
        Dim colorL As Color = Color.Silver
        'Menu Desplegables
        Dim boton As New RG.Controls.ctrBotonFijo
        'Permisos
        With boton
            .Texto = "Permisos"
            .ColorBoton = colorF
            .ColorBorde = colorB
            .ColorLetra = colorL
            .Imagen = My.Resources.home
            .ImagenSeleccionada = My.Resources.home1
            ' Only the first button starts selected, matching tab 0, which Form1_Load shows first.
            .Seleccionado = True
            .TamañoBorde = 2
        End With
        'Estaciones
        Dim boton1 As New RG.Controls.ctrBotonFijo
        With boton1
            .Texto = "Estaciones"
            .ColorBoton = colorF
            .ColorBorde = colorB
            .ColorLetra = colorL
            .Imagen = My.Resources.world
            .ImagenSeleccionada = My.Resources.world1
            .Seleccionado = False
            .TamañoBorde = 2
        End With
        'Tipos Permisos
        Dim boton3 As New RG.Controls.ctrBotonFijo
        With boton3
            .Texto = "Tipos Permisos"
            .ColorBoton = colorF
            .ColorBorde = colorB
            .ColorLetra = colorL
            .Imagen = My.Resources.technical_hammer
            .ImagenSeleccionada = My.Resources.technical_hammer1
            .Seleccionado = False
            .TamañoBorde = 2
        End With

        'Configuracion
        Dim boton4 As New RG.Controls.ctrBotonFijo
        With boton4
            .Texto = "Configuracion"
            .ColorBoton = colorF
            .ColorBorde = colorB
            .ColorLetra = colorL
            .Imagen = My.Resources.gear
            .ImagenSeleccionada = My.Resources.gear1
            .Seleccionado = False
            .TamañoBorde = 2
        End With

        MenuD.AgregarBoton(boton)
        MenuD.AgregarBoton(boton1)
        MenuD.AgregarBoton(boton3)
        MenuD.AgregarBoton(boton4)
    End Sub
    ''' <summary>
    ''' Each page is reset whenever it is entered, so edits left on a page are dropped when another
    ''' page is opened.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Titulo = TabControl1.TabPages(TabControl1.SelectedIndex).Text
        Lugar = TabControl1.SelectedIndex
        Select Case Lugar
            Case 0
                EstadoInicio1()
            Case 1
                EstadoInicio3()
            Case 2
                EstadoInicio4()
            Case 3
                Limpiar()
                ' Limpiar clears estacionactual. Calling the selection handler rebuilds it from
                ' the combo's current item, so Enter or F2 can load settings without choosing the
                ' station again.
                If cmbEstaciones.SelectedIndex >= 0 Then cmb_SelectedValueChanged(cmbEstaciones, EventArgs.Empty)
        End Select
    End Sub
    Private Sub MenuD_Click_Boton(ByVal Nombre As String) Handles MenuD.Click_Boton
        Select Case Nombre
            Case "Permisos"
                TabControl1.SelectedIndex = 0
            Case "Estaciones"
                TabControl1.SelectedIndex = 1
            Case "Tipos Permisos"
                TabControl1.SelectedIndex = 2
            Case "Configuracion"
                TabControl1.SelectedIndex = 3
        End Select
    End Sub
#End Region
#Region "Buscadores"
    ''' <summary>
    ''' Builds the table frmBuscar shows. The first column holds the value that Campo_Retorno hands
    ''' back: Usuario for users and Modulo for modules.
    ''' </summary>
    Private Function BuscarDatos(ByVal valor As String, ByVal TipoBusqueda As Tipos) As DataTable
        Dim dt As New DataTable

        If TipoBusqueda = Tipos.Usuarios Then
            dt.Columns.Add("Usuario")
            dt.Columns.Add("Nombre")
            dt.Columns.Add("ID")
            Dim clientes() As wsLanbeto.Usuario
            clientes = ws1.BuscarUsuario(0, valor)
            For Each cli As wsLanbeto.Usuario In clientes
                Dim drT As DataRow = dt.NewRow
                drT(0) = cli.Usuario1
                ' Name and both surnames are joined with single spaces into one display column.
                drT(1) = cli.Nombre & " " & cli.AppPat & " " & cli.AppMat
                drT(2) = cli.LlaveUsuario
                dt.Rows.Add(drT)
            Next
        End If
        If TipoBusqueda = Tipos.Modulos Then
            dt.Columns.Add("Modulo")
            dt.Columns.Add("ID")
            Dim productos() As wsLanbeto.Modulos
            productos = ws1.ObtenerTodosModulosLike(valor)
            For Each producto As wsLanbeto.Modulos In productos
                Dim drT As DataRow = dt.NewRow
                With producto
                    drT(0) = .Nombre
                    drT(1) = .LlaveModulo
                End With
                dt.Rows.Add(drT)
            Next
        End If
        Return dt
    End Function
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' The table is replaced before the search, so if BuscarDatos throws, dtB is an empty table
        ' and the dialog shows no rows.
        dtB = New DataTable
        'el codigo que se ejecutara en segundo plano
        dtB = BuscarDatos(_Filtro, _TipoBusqueda)
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        busqueda.Datos = dtB
        busqueda.Cargando = False
        ' The error text is reported after the dialog already has the empty table.
        If e.Error IsNot Nothing Then Mensaje("Error al Buscar " & e.Error.Message)
    End Sub
    ''' <summary>
    ''' The Tipo argument is ignored. The kind of search comes from _TipoBusqueda.
    ''' </summary>
    Private Sub busqueda_Buscar(ByVal Filtro As String, ByVal Tipo As Integer) Handles busqueda.Buscar
        _Filtro = Filtro
        ' While a search is running, a new request starts nothing; only _Filtro is updated.
        If BackgroundWorker1.IsBusy = False Then
            ' El método IsBusy nos indica si se está ejecutando el hilo de fondo  
            ' Si no se está ejecutando  
            busqueda.Cargando = True
            BackgroundWorker1.RunWorkerAsync()
            ' Iniciamos el hilo de fondo  
        End If
    End Sub
#End Region
#Region "Funciones"
    Private Function ValidaUsuario(ByVal Usuario1 As String) As Boolean
        ' A user counts as existing when this search returns at least one match.
        Dim usuarioL = ws1.BuscarUsuario(2, Usuario1)
        If usuarioL.Length > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    Private Function ValidaModulo(ByVal Modulo As String) As Boolean
        If ws1.ValidaModulo(Modulo) Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region
#Region "Estaciones"
    ''' <summary>
    ''' Builds the tree of every station grouped under one root node per zone. Root names hold the
    ''' zone id and child names hold the station number. The settings combo is filled separately,
    ''' with only the stations returned for Usuario.
    ''' </summary>
    Private Sub ObtenerEstaciones()
        tvEstaciones.Nodes.Clear()
        For Each obj In ws.ListaEstaciones
            Dim nodo As New TreeNode
            nodo.Name = obj.NoEstacion
            nodo.Text = obj.NombreEstacion
            NodoPadre(obj.intZona, obj.strZona).Nodes.Add(nodo)
        Next
        Dim dt As New DataTable
        dt = PermisosEstaciones()
        cmbEstaciones.DataSource = dt
        cmbEstaciones.DisplayMember = "NOMBRE"
        cmbEstaciones.ValueMember = "ID"
    End Sub
    Private Function PermisosEstaciones() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("ID")
        dt.Columns.Add("NOMBRE")
        For Each estacion In ws.ListaEstaciones_Desktop(Usuario)
            Dim dr As DataRow = dt.NewRow
            dr("ID") = estacion.NoEstacion
            dr("NOMBRE") = estacion.NombreEstacion
            dt.Rows.Add(dr)
        Next
        Return dt
    End Function
    ''' <summary>
    ''' Returns the root node whose Name equals the zone id, or creates and adds one, so stations of
    ''' the same zone share a single parent. For example, two stations in zone 3 both end up under
    ''' the root named 3.
    ''' </summary>
    Private Function NodoPadre(ByVal ID As String, ByVal nombre As String) As TreeNode
        Dim nodo As New TreeNode
        For Each nd As TreeNode In tvEstaciones.Nodes
            If nd.Name = ID Then
                nodo = nd
                Exit For
            End If
        Next
        If nodo.Name <> ID Then
            nodo.Name = ID
            nodo.Text = nombre
            tvEstaciones.Nodes.Add(nodo)
        End If
        Return nodo
    End Function
    ''' <summary>
    ''' Collects the numbers of every checked station node across all zones. Root check marks are
    ''' ignored, and node names become integers through implicit conversion.
    ''' </summary>
    Private Function LeerEstaciones() As List(Of Integer)
        Dim lista As New List(Of Integer)
        For Each nodoP As TreeNode In tvEstaciones.Nodes
            For Each numero As Integer In LeerEstaciones(nodoP)
                lista.Add(numero)
            Next
        Next
        Return lista
    End Function
    Private Function LeerEstaciones(ByVal Nodo As TreeNode) As List(Of Integer)
        Dim lista As New List(Of Integer)
        For Each n As TreeNode In Nodo.Nodes
            If n.Checked Then
                lista.Add(n.Name)
            End If
        Next
        Return lista
    End Function
    ''' <summary>
    ''' Only adds check marks and never clears them, so callers run DesmarcarTodo first to show
    ''' exactly one user's stations.
    ''' </summary>
    Private Sub MarcarEstaciones(ByVal lista As List(Of Integer))
        For Each numero As Integer In lista
            For Each nodoP As TreeNode In tvEstaciones.Nodes

                MarcarEstaciones(nodoP, numero)
            Next
        Next
    End Sub
    Private Sub MarcarEstaciones(ByVal Nodo As TreeNode, ByVal e As Integer)
        For Each n As TreeNode In Nodo.Nodes
            If n.Name = e Then
                n.Checked = True
            End If
        Next
    End Sub
    Private Sub DesmarcarTodo()
        For Each x As TreeNode In tvEstaciones.Nodes
            x.Checked = False
            DesmarcarLeerNodo(x)
        Next
        Marcado = False
    End Sub
    Private Sub MarcarTodo()
        For Each x As TreeNode In tvEstaciones.Nodes
            x.Checked = True
            marcarLeerNodo(x)
        Next
        Marcado = True
    End Sub
    Private Sub DesmarcarLeerNodo(ByVal Nodo As TreeNode)
        For Each n As TreeNode In Nodo.Nodes
            n.Checked = False
        Next
    End Sub
    Private Sub marcarLeerNodo(ByVal Nodo As TreeNode)
        For Each n As TreeNode In Nodo.Nodes
            n.Checked = True
        Next
    End Sub
    ''' <summary>
    ''' The user's station rights are removed first and then replaced by the checked set, so the
    ''' saved set matches the tree exactly.
    ''' </summary>
    Private Sub GuardarEstaciones(ByVal Usuario As String)
        ws.QuitarPermisoEstacion(Usuario)
        ' The array is sized as count minus one. For example, three checked stations give
        ' arreglo(2) with slots 0 to 2, and none checked gives an empty array.
        Dim arreglo(LeerEstaciones.Count - 1) As Integer
        Dim con As Integer = 0
        For Each num As Integer In LeerEstaciones
            arreglo(con) = num
            con += 1
        Next
        ws.AgregaPermisoEstacion(Usuario, arreglo)
    End Sub
    Private Function EstacionesPermisos(ByVal usuario As String) As List(Of Integer)
        Dim lista As New List(Of Integer)
        For Each estacion As wsFactura.Estacion In ws.ListaEstaciones_Desktop(usuario)
            lista.Add(estacion.NoEstacion)
        Next
        Return lista
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Marcado Then
            DesmarcarTodo()
        Else
            MarcarTodo()
        End If
    End Sub
    ''' <summary>
    ''' F4 opens a user search and Return checks the typed user. Both clear the tree and then check
    ''' the stations the service lists for that user.
    ''' </summary>
    Private Sub txtUsuarioEstaciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUsuarioEstaciones.KeyDown
        Dim Filtros As List(Of String)
        If e.KeyCode = Keys.F4 Then
            DesmarcarTodo()
            _TipoBusqueda = Tipos.Usuarios
            busqueda = New RG.Controls.frmBuscar
            busqueda.FiltroActivos = False
            Filtros = New List(Of String)
            Filtros.Add("Usuario")
            busqueda.Filtros = Filtros
            busqueda.Campo_Retorno = "Usuario"
            If busqueda.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtUsuarioEstaciones.Text = busqueda.Valor
                MarcarEstaciones(EstacionesPermisos(busqueda.Valor))
            End If
        End If
        If e.KeyData = Keys.Return Then
            If ValidaUsuario(txtUsuarioEstaciones.Text) Then
                DesmarcarTodo()
                MarcarEstaciones(EstacionesPermisos(txtUsuarioEstaciones.Text))
            Else
                Mensaje("El Usuario No Existe")
            End If
        End If
    End Sub
    Private Sub Limpiar3()
        DesmarcarTodo()
        txtUsuarioEstaciones.Text = ""
    End Sub
    Private Sub EstadoInicio3()
        TabControl1.SelectedIndex = 1
        QuitarBotones()
        AgregarBoton("Cancelar", My.Resources.delete__2_)
        AgregarBoton("Guardar", My.Resources.save__2_)
        Limpiar3()
    End Sub
    ''' <summary>
    ''' BeforeCheck fires before the state flips, so a root's current Checked value is the old one.
    ''' A checked root being cleared clears its stations, and an unchecked root being checked checks
    ''' them all. Station nodes have a parent, so changing them here does not cascade.
    ''' </summary>
    Private Sub tvEstaciones_BeforeCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles tvEstaciones.BeforeCheck
        If e.Node.Parent Is Nothing Then
            If e.Node.Checked Then
                DesmarcarLeerNodo(e.Node)
            Else
                marcarLeerNodo(e.Node)
            End If
        End If
    End Sub
#End Region
#Region "Configuracion"
    ''' <summary>
    ''' Settings last loaded for the chosen station; Limpiar resets it.
    ''' </summary>
    Private confEstacion As wsFactura.ConfEstaciones
    ''' <summary>
    ''' Station chosen in cmbEstaciones; GuardarConfiguracion saves nothing while it is Nothing.
    ''' </summary>
    Private estacionactual As wsFactura.Estacion
    Private Sub cmb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbEstaciones.KeyDown
        ' Enter or F2 loads the saved settings of the chosen station into the two boxes.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.F2 Then
            If estacionactual IsNot Nothing Then
                confEstacion = ws.ObtieneConfEst(estacionactual.NoEstacion)
                txtValeActual.Text = confEstacion.ValeActual
                txtMonto.Text = confEstacion.MontoMinimo
            End If
        End If
    End Sub
    ''' <summary>
    ''' A new selection clears the boxes, so settings shown belong to the current station only after
    ''' Enter or F2.
    ''' </summary>
    Private Sub cmb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEstaciones.SelectedValueChanged
        Try

            Limpiar()
            estacionactual = New wsFactura.Estacion

            estacionactual.NoEstacion = cmbEstaciones.SelectedValue
            estacionactual.NombreEstacion = cmbEstaciones.Text
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Limpiar()
        confEstacion = Nothing
        estacionactual = Nothing
        txtValeActual.Text = ""
        txtMonto.Text = ""
    End Sub
    ''' <summary>
    ''' A new ConfEstaciones is sent, so only ValeActual and MontoMinimo carry values, whatever
    ''' ObtieneConfEst returned. If both boxes are empty nothing is sent, and the success message
    ''' is only shown after a send. Conversion and service errors end in the Catch.
    ''' </summary>
    Private Sub GuardarConfiguracion()
        Try
            If estacionactual IsNot Nothing Then
                If Not (txtValeActual.Text = "" And txtMonto.Text = "") Then
                    confEstacion = New wsFactura.ConfEstaciones
                    confEstacion.ValeActual = txtValeActual.Text
                    confEstacion.MontoMinimo = txtMonto.Text
                    ws.GuardaConfEstacion(estacionactual.NoEstacion, confEstacion)
                    Mensaje("Configuracion Guardada Correctamente")
                End If
            End If

        Catch ex As Exception
            Mensaje("Error al Guardar Configuracion " & ex.Message)
        End Try
    End Sub
#End Region
#Region "Permisos"
    ''' <summary>
    ''' Lists the permission types of a module as unchecked nodes named by type ID.
    ''' </summary>
    Private Sub ObtenerPermisos(ByVal Modulo As String)
        tvPermisos.Nodes.Clear()
        For Each permiso In ws1.ObtenerTiposPermisosEspeciales(Modulo)
            Dim nodo As New TreeNode
            nodo.Name = permiso.ID
            nodo.Text = permiso.Descripcion
            tvPermisos.Nodes.Add(nodo)
        Next

    End Sub
    Private Function LeerPermisos() As List(Of Integer)
        Dim lista As New List(Of Integer)
        For Each n As TreeNode In tvPermisos.Nodes
            If n.Checked Then
                lista.Add(n.Name)
            End If
        Next
        Return lista
    End Function
    Private Sub MarcarPermisos(ByVal lista As List(Of Integer))
        For Each numero As Integer In lista
            For Each n As TreeNode In tvPermisos.Nodes
                If n.Name = numero Then
                    n.Checked = True
                End If
            Next
        Next
    End Sub
    Private Sub DesmarcarTodoPermisos()
        For Each x As TreeNode In tvPermisos.Nodes
            x.Checked = False
        Next
        MarcadoP = False
    End Sub
    Private Sub MarcarTodoPermisos()
        For Each x As TreeNode In tvPermisos.Nodes
            x.Checked = True
        Next
        MarcadoP = True
    End Sub
    ''' <summary>
    ''' Sends only the checked types, each with Valor True, so a type the user should lose is left
    ''' out rather than sent as false.
    ''' </summary>
    Private Sub GuardarPermisos(ByVal Usuario1 As String, ByVal Modulo As String)
        Dim PE As New wsLanbeto.PermisosEspeciales
        PE.Usuario = Usuario1
        PE.Modulo = Modulo
        ' Sized from the checked count. For example, two checked types give itemsT(1), filled at
        ' indices 0 and 1 as c counts up.
        Dim itemsT(LeerPermisos.Count - 1) As wsLanbeto.TipoPermiso
        Dim c As Integer = 0
        For Each item In LeerPermisos()
            Dim t As New wsLanbeto.TipoPermiso
            t.Id = item
            t.Valor = True
            itemsT(c) = t
            c += +1
        Next
        PE.Permisos = itemsT
        ws1.GuardarPermisosEspeciales(PE)
    End Sub
    Private Function ObtPermisos(ByVal usuario1 As String, ByVal Modulo As String) As List(Of Integer)
        Dim lista As New List(Of Integer)
        Dim PE As New wsLanbeto.PermisosEspeciales
        ' The service takes the module first and the user second, the reverse of this method's
        ' parameters.
        PE = ws1.ObtenerPermisosEspeciales(Modulo, usuario1)
        For Each t As wsLanbeto.TipoPermiso In PE.Permisos
            lista.Add(t.Id)
        Next
        Return lista
    End Function
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If MarcadoP Then
            DesmarcarTodoPermisos()
        Else
            MarcarTodoPermisos()
        End If
    End Sub
    ''' <summary>
    ''' Runs on every key, typing included, so each change to the user clears the module box and the
    ''' tree. The module must be chosen after the user.
    ''' </summary>
    Private Sub txtUsuarioGeneral_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUsuarioGeneral.KeyDown
        DesmarcarTodoPermisos()
        tvPermisos.Nodes.Clear()
        txtModuloGeneral.Text = ""
        Dim Filtros As List(Of String)
        If e.KeyCode = Keys.F4 Then
            _TipoBusqueda = Tipos.Usuarios
            busqueda = New RG.Controls.frmBuscar
            busqueda.FiltroActivos = False
            Filtros = New List(Of String)
            Filtros.Add("Usuario")
            busqueda.Filtros = Filtros
            busqueda.Campo_Retorno = "Usuario"
            If busqueda.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtUsuarioGeneral.Text = busqueda.Valor
            End If
        End If
        If e.KeyData = Keys.Return Then
            If ValidaUsuario(txtUsuarioGeneral.Text) Then

                ' On a valid user, focus moves to the module box, where F6 or Return loads the
                ' tree.
                txtModuloGeneral.Focus()
            Else
                Mensaje("El Usuario No Existe")
            End If
        End If
    End Sub
    ''' <summary>
    ''' F6 picks a module from a search and Return checks the typed one. Either path loads the
    ''' module's permission types and checks those the user already holds. The user box is checked
    ''' only when saving.
    ''' </summary>
    Private Sub txtModuloGeneral_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtModuloGeneral.KeyDown
        Dim Filtros As List(Of String)
        If e.KeyCode = Keys.F6 Then
            _TipoBusqueda = Tipos.Modulos
            busqueda = New RG.Controls.frmBuscar
            busqueda.FiltroActivos = False
            Filtros = New List(Of String)
            Filtros.Add("Modulo")
            busqueda.Filtros = Filtros
            busqueda.Campo_Retorno = "Modulo"
            If busqueda.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtModuloGeneral.Text = busqueda.Valor
                ObtenerPermisos(txtModuloGeneral.Text)
                MarcarPermisos(ObtPermisos(txtUsuarioGeneral.Text, txtModuloGeneral.Text))
            End If
        End If
        If e.KeyData = Keys.Return Then
            If ValidaModulo(txtModuloGeneral.Text) Then
                ObtenerPermisos(txtModuloGeneral.Text)
                MarcarPermisos(ObtPermisos(txtUsuarioGeneral.Text, txtModuloGeneral.Text))
            Else
                Mensaje("El Modulo No Existe")
            End If
        End If
    End Sub
    Private Sub Limpiar1()
        DesmarcarTodoPermisos()
        tvPermisos.Nodes.Clear()
        txtUsuarioGeneral.Text = ""
        txtModuloGeneral.Text = ""
    End Sub
    Private Sub EstadoInicio1()
        TabControl1.SelectedIndex = 0
        QuitarBotones()
        AgregarBoton("Cancelar", My.Resources.delete__2_)
        AgregarBoton("Guardar", My.Resources.save__2_)
        Limpiar1()
    End Sub
#End Region
#Region "Tipos de permisos"
    ''' <summary>
    ''' Turns grid rows into permission types for txtModuloConfig.Text. The new-row placeholder and
    ''' rows whose ID is blank or not numeric are skipped, so only rows with a numeric ID are sent.
    ''' </summary>
    Private Function LeerTiposPermisos() As wsLanbeto.TipoPermisoEspecial()
        Dim permisos As New List(Of wsLanbeto.TipoPermisoEspecial)
        For Each fila As DataGridViewRow In DataGridView1.Rows
            If (fila.Cells.Item(0).Value <> "") And IsNumeric(fila.Cells.Item(0).Value) Then
                Dim permiso As New wsLanbeto.TipoPermisoEspecial
                permiso.ID = fila.Cells.Item(0).Value
                permiso.Descripcion = fila.Cells.Item(1).Value
                permiso.Modulo = txtModuloConfig.Text
                permisos.Add(permiso)
            End If
        Next
        Return permisos.ToArray
    End Function
    ''' <summary>
    ''' Column order ID then DESCRIPCION matches the grid columns added in MuestraTiposPermisos,
    ''' which copies each row by its ItemArray.
    ''' </summary>
    Private Function ObtenerTiposPermisos(ByVal Modulo As String) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("ID")
        dt.Columns.Add("DESCRIPCION")
        For Each Permiso As wsLanbeto.TipoPermisoEspecial In ws1.ObtenerTiposPermisosEspeciales(Modulo)
            Dim dr As DataRow = dt.NewRow
            dr(0) = Permiso.ID
            dr(1) = Permiso.Descripcion
            dt.Rows.Add(dr)
        Next
        Return dt
    End Function
    ''' <summary>
    ''' Loaded rows become read-only, so existing types cannot be edited in place. New types can
    ''' only be typed into the new-row line.
    ''' </summary>
    Private Sub AcomodaColumnas()
        DataGridView1.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridView1.Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        For Each fila As DataGridViewRow In DataGridView1.Rows
            If Not fila.IsNewRow Then
                fila.ReadOnly = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' F6 searches for a module and Return checks the typed one. Either path reloads the grid with
    ''' that module's types.
    ''' </summary>
    Private Sub txtModuloConfig_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtModuloConfig.KeyDown
        Dim Filtros As List(Of String)
        If e.KeyCode = Keys.F6 Then
            _TipoBusqueda = Tipos.Modulos
            busqueda = New RG.Controls.frmBuscar
            busqueda.FiltroActivos = False
            Filtros = New List(Of String)
            Filtros.Add("Modulo")
            busqueda.Filtros = Filtros
            busqueda.Campo_Retorno = "Modulo"
            If busqueda.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtModuloConfig.Text = busqueda.Valor
                MuestraTiposPermisos(busqueda.Valor)
            End If
        End If
        If e.KeyData = Keys.Return Then
            If ValidaModulo(txtModuloConfig.Text) Then
                MuestraTiposPermisos(txtModuloConfig.Text)
            Else
                Mensaje("El Modulo No Existe")
            End If
        End If
    End Sub
    ''' <summary>
    ''' The grid is filled unbound, one row per type: Mono's data-bound DataGridView throws when a
    ''' row is typed into its new-row placeholder.
    ''' </summary>
    Private Sub MuestraTiposPermisos(ByVal Modulo As String)
        ' Columns are added the first time only; later calls reuse them and only replace the rows.
        If DataGridView1.Columns.Count = 0 Then
            DataGridView1.Columns.Add("ID", "ID")
            DataGridView1.Columns.Add("DESCRIPCION", "DESCRIPCION")
        End If
        DataGridView1.Rows.Clear()
        For Each fila As DataRow In ObtenerTiposPermisos(Modulo).Rows
            DataGridView1.Rows.Add(fila.ItemArray)
        Next
        AcomodaColumnas()
    End Sub
    Private Sub Limpiar4()
        txtModuloConfig.Text = ""
        DataGridView1.Rows.Clear()
    End Sub
    Private Sub EstadoInicio4()
        TabControl1.SelectedIndex = 2
        QuitarBotones()
        AgregarBoton("Cancelar", My.Resources.delete__2_)
        AgregarBoton("Guardar", My.Resources.save__2_)
        ' Deleting grid rows is allowed only when PermisoEliminar is true.
        DataGridView1.AllowUserToDeleteRows = PermisoEliminar
        Limpiar4()
    End Sub

#End Region

End Class
