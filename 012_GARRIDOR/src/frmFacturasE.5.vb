' Code-behind for several tabs of one invoicing form: the invoice history and cancellation search,
' the client data panel, the per-user permission and station setup tab, and two invoice capture
' tabs, one fed by ticket numbers and one by a manual grid. All remote work goes through the
' shared ws proxy. History search and cancellation run on backConsultaFacturas, which leaves its
' outcome in ListaHistorial and MensajeError for LlenarHistorial to show. In the ticket tab,
' Transacciones and DtTickets are kept as parallel lists and must change together. Both capture
' tabs only open for a station with a non-empty RFC, which is then kept in Empresa_Actual.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Data.OleDb
Imports GARRIDOR.wsFactura
Imports RG.Functions
Imports System.Security.Permissions
Imports System.CodeDom
Imports FacturaE33


Partial Public Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

    ''' <summary>
    ''' Shows the outcome of the last background run: an error message if one was recorded,
    ''' otherwise the history list as a grid.
    ''' </summary>
    Private Sub LlenarHistorial()

        ' MensajeError is reset at the start of every DoWork run, so a non-empty value means the
        ' last query or cancellation produced a message and no grid is built.
        If MensajeError <> "" Then
            ' Any message containing "7 dias" is replaced by a fixed text about the seven-day
            ' history limit; every other message is shown as it came.
            If MensajeError.Contains("7 dias") Then
                Mensaje("No puede consultar mas de 7 dias de historial")
            Else
                Mensaje(MensajeError)
            End If
            Exit Sub
        End If


        ' Columns are added by position, and the indexes 0 to 7 in the loop below depend on this
        ' order.
        dtHistorial = New DataTable
        With dtHistorial
            .Columns.Add("Estatus")
            .Columns.Add("Fecha")
            .Columns.Add("Correo")
            .Columns.Add("Empresa")
            .Columns.Add("Folio")
            .Columns.Add("Factura")
            .Columns.Add("Estacion")
            .Columns.Add("Nombre Estacion")
        End With

        Dim hist As wsFactura.FacturaHistorial
        ' The grid is unbound while the table is filled and rebound afterwards, then ColoresGrid
        ' is run on the new rows.
        dgHistorial.DataSource = Nothing
        Dim renglon As DataRow
        For Each hist In ListaHistorial

            renglon = dtHistorial.NewRow
            renglon(0) = hist.Estatus
            renglon(1) = hist.Fecha
            renglon(2) = hist.Correo
            renglon(3) = hist.RFCEmpresa
            renglon(4) = hist.LetraFolio
            renglon(5) = hist.NoFactura
            renglon(6) = hist.NoEstacion
            renglon(7) = hist.NombreEstacion
            dtHistorial.Rows.Add(renglon)
        Next
        dgHistorial.DataSource = dtHistorial
        ColoresGrid()
    End Sub
    ''' <summary>
    ''' Runs on the worker thread, so it touches only service calls and fields, never controls.
    ''' Busqueda_Cancelacion picks the job: 0 queries history into ListaHistorial, 1 cancels the
    ''' invoice held in DatosCanc.
    ''' </summary>
    Private Sub backConsultaFacturas_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles backConsultaFacturas.DoWork
        Try
            MensajeError = ""
            If Busqueda_Cancelacion = 0 Then
                ListaHistorial = ws.ObtieneHistorialFactura(TipoConsulta, DatosBusq.Factura, DatosBusq.LetraFolio, DatosBusq.RFC, DatosBusq.FI, DatosBusq.FF)
            End If
            If Busqueda_Cancelacion = 1 Then
                Dim MiEquipo As String = My.Computer.Name
                ' The cancel request carries the logged user and this machine's name. A Codigo of
                ' 0 keeps only the service message; any other code appends the returned exception
                ' text.
                Dim resp As wsFactura.Resultado = ws.CancelarFactura(DatosCanc.RFC, DatosCanc.LetraFolio, DatosCanc.Factura, Usuario, MiEquipo, 0)
                If resp.Codigo = 0 Then
                    MensajeError = resp.Mensaje
                Else
                    MensajeError = resp.Mensaje & " Excepcion: " & resp.Excepcion
                End If
            End If
        Catch ex As Exception
            ' Errors are not rethrown; they reach the user only through MensajeError.
            MensajeError = ex.Message
        End Try
    End Sub
    Private Sub backConsultaFacturas_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles backConsultaFacturas.ProgressChanged
    End Sub
    ''' <summary>
    ''' Only the wait dialog is closed here; this handler does not read the results.
    ''' </summary>
    Private Sub backConsultaFacturas_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles backConsultaFacturas.RunWorkerCompleted

        frmEspera.Cerrar()

    End Sub


    ''' <summary>
    ''' Rebuilds tab 1 around the DatosCliente control. The page is cleared first so only that
    ''' control remains. Proxy, permissions and lookup tables are assigned before Inicio and
    ''' EstadoInicio1 are called on it.
    ''' </summary>
    Private Sub EstadoInicio1()
        TabControl1.SelectedIndex = 1
        QuitarBotones()

        TabControl1.TabPages(1).Controls.Clear()
        TabControl1.TabPages(1).Controls.Add(DatosCliente)
        DatosCliente.Dock = DockStyle.Fill
        With DatosCliente
            .ws = ws
            .PermisoAgregarCliente = PermisoAgregarCliente
            .PermisoBuscarCliente = PermisoBuscarCliente
            .HabilitaDatosVales = PermisoClientesVales
            .HabilitaApoderado = True
            .HabilitaOtros = True
            .HabilitaDirecciones = True
            .HabilitaDatosCliente = True
            .HabilitaPrincipal = True
            .HabilitaRazones = True
            .Usuario = Usuario
            .dtActividades = dtActividadesEconomicas
            .dtCiudades = dtciudades
            .dtGiros = dtGiros
            .dtTiposIdentificacion = dtTiposIdentificacion
            .dtPaises = dtPaises
            .Inicio()
            .EstadoInicio1()
        End With

    End Sub
    ''' <summary>
    ''' Opens a search dialog filtered by RFC or name. Only when it closes with OK is the returned
    ''' RFC passed to DatosCliente; a cancelled dialog leaves the panel unchanged.
    ''' </summary>
    Private Sub DatosCliente_Buscar() Handles DatosCliente.Buscar
        busqueda = New RG.Controls.frmBuscar
        busqueda.FiltroActivos = False
        Dim lista As New List(Of String)
        lista.Add("RFC")
        lista.Add("NOMBRE")
        busqueda.Filtros = lista
        busqueda.Campo_Retorno = "RFC"

        If busqueda.ShowDialog() = Windows.Forms.DialogResult.OK Then
            DatosCliente.RFCSeleccionado = busqueda.Valor
        End If
    End Sub
    ''' <summary>
    ''' Every user gets Cancelar; saving changes, Apoderado and Anexo are added only with
    ''' PermisoModificarCliente.
    ''' </summary>
    Private Sub DatosCliente_Consultar() Handles DatosCliente.Consultar
        QuitarBotones()
        AgregarBoton("Cancelar", My.Resources.close, Nothing)
        If PermisoModificarCliente Then
            AgregarBoton("Guardar Cambios", My.Resources.diskette, Nothing)
            AgregarBoton("Apoderado", My.Resources.couple, Nothing)
            AgregarBoton("Anexo", My.Resources.contract2, Nothing)
        End If
    End Sub
    Private Sub DatosCliente_Mensaje(ByVal msg As String) Handles DatosCliente.Mensaje
        Mensaje(msg)
    End Sub
    Private Sub DatosCliente_Nuevo() Handles DatosCliente.Nuevo
        QuitarBotones()
        AgregarBoton("Cancelar", My.Resources.close, Nothing)
        AgregarBoton("Guardar", My.Resources.diskette, Nothing)

    End Sub


    ''' <summary>
    ''' Opens the configuration tab (index 4) with a single Guardar button and blank permission and
    ''' station fields.
    ''' </summary>
    Private Sub EstadoInicio3()
        TabControl1.SelectedIndex = 4
        QuitarBotones()
        AgregarBoton("Guardar", My.Resources.save__2_, Nothing)

        Limpiar3()
        Limpiar31()
    End Sub
    ''' <summary>
    ''' Unchecks every permission box and every station node, so loading another user starts from
    ''' nothing checked.
    ''' </summary>
    Private Sub Limpiar3()
        chkfacGas.Checked = False
        chkfacadi.Checked = False
        chkfacval.Checked = False
        chkbusfac.Checked = False
        chkreefac.Checked = False
        chkimpfac.Checked = False
        chkcanfac.Checked = False
        chkbuscli.Checked = False
        chkmodcli.Checked = False
        chkcrearcli.Checked = False
        chkConfig.Checked = False
        chkClVales.Checked = False
        chkCapturaVales.Checked = False
        chkReportes.Checked = False
        chkGenerales.Checked = False
        chkManual.Checked = False
        chkRVales.Checked = False ' añadido 02-05-2019
        chkReemite.Checked = False ' añadido 02-05-2019

        ' DesmarcarTodo also resets Marcado, so the next click on Button4 marks all stations.
        DesmarcarTodo()
    End Sub
    ''' <summary>
    ''' Clearing estacionactual and confEstacion means GuardarConfiguracion skips the station
    ''' settings until a station is chosen again.
    ''' </summary>
    Private Sub Limpiar31()

        txtVale.Text = 0
        txtMonto.Text = 0
        confEstacion = Nothing
        estacionactual = Nothing

    End Sub
    ''' <summary>
    ''' Builds an ID/NOMBRE table from the service's station list, one row per station.
    ''' </summary>
    Private Function EstacionesTodas() As DataTable
        Dim dtEstaciones As New DataTable
        dtEstaciones.Columns.Add("ID")
        dtEstaciones.Columns.Add("NOMBRE")
        Dim renglon As DataRow
        For Each est As wsFactura.Estacion In ws.ListaEstaciones

            renglon = dtEstaciones.NewRow
            renglon("ID") = est.NoEstacion
            renglon("NOMBRE") = est.NombreEstacion
            dtEstaciones.Rows.Add(renglon)

        Next

        Return dtEstaciones
    End Function
    ''' <summary>
    ''' Each node's Name holds the station number. LeerEstaciones and MarcarEstaciones match
    ''' stations by that Name.
    ''' </summary>
    Private Sub ObtenerEstaciones()
        tvEstaciones.Nodes.Clear()
        Dim Estaciones() As wsFactura.Estacion = ws.ListaEstaciones()
        For Each Est As wsFactura.Estacion In Estaciones
            Dim nd As New TreeNode()
            nd.Name = Est.NoEstacion
            nd.Text = Est.NombreEstacion
            tvEstaciones.Nodes.Add(nd)
        Next
    End Sub
    ''' <summary>
    ''' Returns the numbers of the checked nodes, converting each Name to Integer; the list is empty
    ''' when nothing is checked.
    ''' </summary>
    Private Function LeerEstaciones() As List(Of Integer)
        Dim items As New List(Of Integer)
        For Each n As TreeNode In tvEstaciones.Nodes
            If n.Checked Then
                items.Add(n.Name)
            End If
        Next
        Return items
    End Function
    ''' <summary>
    ''' Only checks nodes and never unchecks them, so callers clear the tree first. Numbers with no
    ''' matching node are skipped. Each number is compared with every node.
    ''' </summary>
    Private Sub MarcarEstaciones(ByVal lista As List(Of Integer))


        For Each elemento As Integer In lista
            For Each n As TreeNode In tvEstaciones.Nodes
                If n.Name = elemento Then
                    n.Checked = True
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Unchecks all station nodes and records that state in Marcado.
    ''' </summary>
    Private Sub DesmarcarTodo()
        For Each n As TreeNode In tvEstaciones.Nodes
            n.Checked = False
        Next
        Marcado = False
    End Sub
    ''' <summary>
    ''' Checks all station nodes and sets Marcado.
    ''' </summary>
    Private Sub MarcarTodo()

        For Each n As TreeNode In tvEstaciones.Nodes
            n.Checked = True
        Next

        Marcado = True
    End Sub

    Private Sub cmb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbConfEst.KeyDown
        ' With no station chosen since the tab opened, the one shown is taken.
        If (e.KeyData = Keys.Enter Or e.KeyData = Keys.F2) And estacionactual Is Nothing And cmbConfEst.SelectedIndex >= 0 Then cmb_SelectedValueChanged(cmbConfEst, EventArgs.Empty)
        ' Loads the stored settings of the current station. The loaded object stays in
        ' confEstacion until the next selection or save.
        If (e.KeyData = Keys.Enter Or e.KeyData = Keys.F2) And estacionactual IsNot Nothing Then
            confEstacion = ws.ObtieneConfEst(estacionactual.NoEstacion)
            txtVale.Text = confEstacion.ValeActual
            txtMonto.Text = confEstacion.MontoMinimo
        End If
    End Sub
    ''' <summary>
    ''' Each selection clears the settings boxes and makes a fresh station from the combo's value
    ''' and text. The boxes stay empty until Enter or F2 loads them. Any exception is ignored.
    ''' </summary>
    Private Sub cmb_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbConfEst.SelectedValueChanged
        Try
            Limpiar31()
            estacionactual = New wsFactura.Estacion
            estacionactual.NoEstacion = cmbConfEst.SelectedValue
            estacionactual.NombreEstacion = cmbConfEst.Text
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Saves station settings first and then, when a user name is given, that user's station and
    ''' menu permissions.
    ''' </summary>
    Private Sub GuardarConfiguracion()

        Try
            If estacionactual IsNot Nothing Then
                ' The station settings are saved unless both boxes are empty. estacionactual is
                ' set by choosing a value in cmbConfEst, or by Enter or F2 on the one shown.
                If Not (txtVale.Text = "" And txtMonto.Text = "") Then
                    confEstacion = New wsFactura.ConfEstaciones
                    confEstacion.ValeActual = txtVale.Text
                    confEstacion.MontoMinimo = txtMonto.Text
                    ws.GuardaConfEstacion(estacionactual.NoEstacion, confEstacion)
                End If
            End If
            ' With no user name only the station settings are saved, and the success message is
            ' still shown.
            If txtUsuarioConfig.Text <> "" Then
                ' Station permissions are replaced, not merged: all are removed, then the checked
                ' stations are sent as one array.
                ws.QuitarPermisoEstacion(txtUsuarioConfig.Text)
                ' The array's upper bound is Count - 1. For checked stations 3 and 7 it holds {3,
                ' 7}; with none checked an empty array is sent.
                Dim particiones(LeerEstaciones.Count - 1) As Integer
                Dim cont As Integer = 0
                For Each item As Integer In LeerEstaciones()
                    particiones(cont) = item
                    cont = cont + 1
                Next
                ws.AgregaPermisoEstacion(txtUsuarioConfig.Text, particiones)
                'fin permisos estaciones
                'permisos menu
                ws.QuitarPermiso(txtUsuarioConfig.Text)

                ' The menu permissions were removed just above, and one AgregaPermiso call is made
                ' per screen with at least one box checked. The four flags go in the order read
                ' back by ObtienePermisos: new, modify, delete, search. For Buscar that is print,
                ' reissue, cancel, search.
                If chkfacGas.Checked Then ws.AgregaPermiso(txtUsuarioConfig.Text, "Factura", True, False, False, False)
                If chkfacadi.Checked Then ws.AgregaPermiso(txtUsuarioConfig.Text, "Aditivos", True, False, False, False)
                If chkfacval.Checked Then ws.AgregaPermiso(txtUsuarioConfig.Text, "Vales", True, False, False, False)
                If chkRVales.Checked Or chkReemite.Checked Then ws.AgregaPermiso(txtUsuarioConfig.Text, "Vales1", chkReemite.Checked, False, False, chkRVales.Checked) 'nombre de pantalla cambiado para reemitir vales
                ' For Clientes the same order gives create, modify, the chkClVales flag in the
                ' delete slot, and search. Vales1 above uses only the new and search slots.
                If chkbusfac.Checked Or chkreefac.Checked Or chkimpfac.Checked Or chkcanfac.Checked Then ws.AgregaPermiso(txtUsuarioConfig.Text, "Buscar", chkimpfac.Checked, chkreefac.Checked, chkcanfac.Checked, chkbusfac.Checked)
                'añadido chkClvales.Checked para dar acceso a cancelar cliente
                If chkbuscli.Checked Or chkmodcli.Checked Or chkcrearcli.Checked Or chkClVales.Checked Then ws.AgregaPermiso(txtUsuarioConfig.Text, "Clientes", chkcrearcli.Checked, chkmodcli.Checked, chkClVales.Checked, chkbuscli.Checked) 'nombre de pantalla cambiado para inhabilitar clientes
                ' These screens are saved with only the first flag set, since ObtienePermisos
                ' checks their boxes when the screen is merely present.
                If chkConfig.Checked Then ws.AgregaPermiso(txtUsuarioConfig.Text, "Configuracion", True, False, False, False)
                If chkReportes.Checked Then ws.AgregaPermiso(txtUsuarioConfig.Text, "Reportes", True, False, False, False)
                If chkGenerales.Checked Then ws.AgregaPermiso(txtUsuarioConfig.Text, "Generales", True, False, False, False)
                If chkManual.Checked Then ws.AgregaPermiso(txtUsuarioConfig.Text, "Manual", True, False, False, False)
                If chkCapturaVales.Checked Then ws.AgregaPermiso(txtUsuarioConfig.Text, "CapturaVales", True, False, False, False)

            End If
            Mensaje("Configuracion Guardada Correctamente")

        Catch ex As Exception
            ' A failure in any service call above ends the save here, and this error text is shown
            ' instead of the success message.
            Mensaje("Error al Guardar Configuracion " & ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Enter or F2 loads the typed user.
    ''' </summary>
    Private Sub txtUsuarioConfig_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUsuarioConfig.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.F2 Then
            ' Everything is cleared first so boxes and stations of the previous user do not stay
            ' checked.
            Limpiar3()
            ObtienePermisos(txtUsuarioConfig.Text)
            MarcarEstaciones(EstacionesPermisos(txtUsuarioConfig.Text))
        End If


    End Sub
    ''' <summary>
    ''' Sets the permission boxes from the screens returned for the user. Screens not returned keep
    ''' the unchecked state from Limpiar3, and unknown screen names are ignored.
    ''' </summary>
    Private Sub ObtienePermisos(ByVal Usuario As String)
        Dim DTC As New wsFactura.Permisos
        DTC = ws.ObtienePermisosFac(Usuario)
        For Each Pantallas As wsFactura.PantallaPermisos In DTC.Pantallas
            Select Case Pantallas.Pantalla
                Case "Factura"
                    chkfacGas.Checked = Pantallas.PermisoNuevo
                Case "Aditivos"
                    chkfacadi.Checked = Pantallas.PermisoNuevo
                Case "Vales"
                    chkfacval.Checked = Pantallas.PermisoNuevo
                Case "Buscar"
                    chkbusfac.Checked = Pantallas.PermiteBuscar
                    chkreefac.Checked = Pantallas.PermisoModificar
                    chkimpfac.Checked = Pantallas.PermisoNuevo
                    chkcanfac.Checked = Pantallas.PermisoEliminar
                Case "Clientes"
                    chkbuscli.Checked = Pantallas.PermiteBuscar
                    chkmodcli.Checked = Pantallas.PermisoModificar
                    chkcrearcli.Checked = Pantallas.PermisoNuevo
                    chkClVales.Checked = Pantallas.PermisoEliminar
                ' For these three screens being listed is enough; their flags are not read.
                Case "Configuracion"
                    chkConfig.Checked = True
                Case "Reportes"
                    chkReportes.Checked = True
                Case "Generales"
                    chkGenerales.Checked = True
                Case "Manual"
                    chkManual.Checked = Pantallas.PermisoNuevo
                Case "CapturaVales"
                    chkCapturaVales.Checked = Pantallas.PermisoNuevo
                Case "Vales1" 'forma usada para reemitir vales y consultar disponible de vales
                    chkRVales.Checked = Pantallas.PermiteBuscar
                    chkReemite.Checked = Pantallas.PermisoNuevo
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Returns the station numbers the service lists for the user, used to check the matching
    ''' nodes.
    ''' </summary>
    Private Function EstacionesPermisos(ByVal usuario As String) As List(Of Integer)
        Dim lista As New List(Of Integer)
        For Each es As wsFactura.Estacion In ws.ListaEstaciones_Desktop(usuario)
            lista.Add(es.NoEstacion)
        Next
        Return lista
    End Function
    ''' <summary>
    ''' Toggles by the Marcado flag, not by the nodes' real state. Checking nodes by hand does not
    ''' change Marcado, so one click may be needed before the toggle matches.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Marcado Then
            DesmarcarTodo()
        Else
            MarcarTodo()
        End If
    End Sub


    ''' <summary>
    ''' Opens ticket capture only when CtrDatos1 holds a station with a non-empty RFC. The ticket
    ''' box and grid stay disabled until CtrDatos1 raises Busqueda_Correcta.
    ''' </summary>
    Private Sub EstadoNuevo()
        If CtrDatos1.Empresa.RFCEmpresa <> "" Then  ' Metodo para limpiar Propiedad RFCEmpresa 18-08-2014

            QuitarBotones()
            AgregarBoton("Cancelar", My.Resources.close, Nothing)
            AgregarBoton("Guardar e Imprimir", My.Resources.print_diskette, Nothing)
            AgregarBoton("Guardar", My.Resources.diskette, Nothing)
            CtrGrid1.Enabled = False
            TextBox1.Enabled = False
            CtrDatos1.Habilita()
            Limpiar()
            ' Empresa_Actual is taken after Limpiar. AgregaTicket reads its station number and
            ' IVA.
            Empresa_Actual = CtrDatos1.Empresa
        Else
            Mensaje("No Seleccionaste una Estacion Valida por favor Valida tu Seleccion")
        End If
    End Sub
    ''' <summary>
    ''' Resets the ticket invoice: both parallel lists, the grid binding, folio data and the running
    ''' total.
    ''' </summary>
    Private Sub Limpiar()

        Dim datotb As New DataTable

        Transacciones.Clear()
        DtTickets.Rows.Clear()
        CtrGrid1.DataSource() = Nothing
        NoFactura = Nothing
        LetraFolio = Nothing
        RFCEmpresa = Nothing ' agregado para asegurar que solo la estacion seleccionada almacene la propiedad (18-08-2014)
        lblCantTotal.Text = 0.0
        TextBox1.Text = ""

        CtrDatos1.Limpiar()

    End Sub
    ''' <summary>
    ''' Returns to tab 0 with no buttons and all capture controls disabled.
    ''' </summary>
    Private Sub EstadoInicio()
        TabControl1.SelectedIndex = 0
        QuitarBotones()
        CtrGrid1.Enabled = False
        TextBox1.Enabled = False
        CtrDatos1.Deshabilita()
    End Sub
    ''' <summary>
    ''' Removes the selected ticket. The same index is used on Transacciones and DtTickets, which
    ''' works only while both hold the same tickets in the same order.
    ''' </summary>
    Private Sub CtrGrid1_Quitar() Handles CtrGrid1.Quitar

        Dim temptick As New wsFactura.Ticket
        temptick = Transacciones(CtrGrid1.IndexSeleccionado)

        Transacciones.RemoveAt(CtrGrid1.IndexSeleccionado)
        DtTickets.Rows.RemoveAt(CtrGrid1.IndexSeleccionado)

        ' The label text is converted to a number and back. At 350.50, removing a ticket of 100.25
        ' leaves 250.25.
        lblCantTotal.Text = lblCantTotal.Text - temptick.Total

        ' Unbinding before rebinding makes the grid show the changed table.
        CtrGrid1.DataSource = Nothing
        CtrGrid1.DataSource = DtTickets

    End Sub
    ''' <summary>
    ''' Asks the service for one ticket of the current station, using Empresa_Actual's IVA.
    ''' </summary>
    Private Sub AgregaTicket(ByVal Transaccion As Integer)
        Dim tick As New wsFactura.Ticket
        Dim encontro As Boolean = False
        tick = ws.ObtieneTicket(Transaccion, Empresa_Actual.NoEstacion, Empresa_Actual.IVA, 99999)
        ' A Transaccion of 0 or less means the ticket was refused, and its Mensaje is shown
        ' instead.
        If tick.Transaccion > 0 Then

            ' A ticket already in the list is ignored without a message, so pressing Enter twice
            ' on one number adds it once.
            For Each t As wsFactura.Ticket In Transacciones
                If t.Transaccion = tick.Transaccion Then
                    encontro = True
                    Exit For
                End If
            Next

            If encontro = False Then

                Transacciones.Add(tick)
                Dim renglon As DataRow = DtTickets.NewRow

                With tick
                    renglon(0) = .Transaccion
                    renglon(1) = .Fecha
                    renglon(2) = .Producto
                    ' Unit code 1 is shown as litres; any other code as pieces.
                    renglon(3) = IIf(.Unidad = 1, "Lts", "Pza")
                    renglon(4) = .Cantidad
                    renglon(5) = .PrecioUnitario
                    renglon(6) = .IVA
                    renglon(7) = .MontoIVA
                    renglon(8) = .Subtotal
                    renglon(9) = .Total
                End With

                DtTickets.Rows.Add(renglon)

                ' Keeps the running total in step with the added row. At 250.25, a ticket of
                ' 100.00 makes it 350.25.
                lblCantTotal.Text = lblCantTotal.Text + tick.Total

                CtrGrid1.DataSource = Nothing
                CtrGrid1.DataSource = DtTickets

            End If
        Else
            Mensaje(tick.Mensaje)

        End If

    End Sub
    ''' <summary>
    ''' Enter with a non-empty box adds that ticket number and clears the box for the next one.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown

        If e.KeyCode = Keys.Enter Then
            If TextBox1.Text <> "" Then
                AgregaTicket(TextBox1.Text)
                TextBox1.Text = ""
            End If

        End If

    End Sub
    ''' <summary>
    ''' Only digits and control keys such as Backspace are accepted. That keeps typed text
    ''' convertible to the Integer taken by AgregaTicket.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        If Char.IsNumber(e.KeyChar) = True Or Char.IsControl(e.KeyChar) = True Then

            e.Handled = False

        Else

            e.Handled = True

        End If


    End Sub
    ''' <summary>
    ''' Binds the ticket table and enables entry once CtrDatos1 confirms the client, with focus on
    ''' the ticket box.
    ''' </summary>
    Private Sub CtrDatos1_Busqueda_Correcta() Handles CtrDatos1.Busqueda_Correcta

        CtrGrid1.DataSource = DtTickets
        TextBox1.Enabled = True
        CtrGrid1.Enabled = True
        TextBox1.Focus()

    End Sub
    ''' <summary>
    ''' The station chosen in CtrDatos1 is kept before EstadoNuevo checks its RFC.
    ''' </summary>
    Private Sub CtrDatos1_Busqueda_Permitida() Handles CtrDatos1.Busqueda_Permitida

        Empresa_Actual = CtrDatos1.Empresa
        EstadoNuevo()

    End Sub
    Private Sub CtrDatos1_Error_Datos(ByVal Mensaje1 As String) Handles CtrDatos1.Error_Datos
        Mensaje(Mensaje1)
    End Sub

    ''' <summary>
    ''' Opens the manual capture tab like EstadoNuevo, but on CtrDatos4 and dgManual. The grid is
    ''' enabled only after CtrDatos4 raises Busqueda_Correcta.
    ''' </summary>
    Private Sub EstadoNuevo9()
        If CtrDatos4.Empresa.RFCEmpresa <> "" Then  ' Metodo para limpiar Propiedad RFCEmpresa 18-08-2014

            QuitarBotones()
            AgregarBoton("Cancelar", My.Resources.close, Nothing)
            AgregarBoton("Guardar e Imprimir", My.Resources.print_diskette, Nothing)
            AgregarBoton("Guardar", My.Resources.diskette, Nothing)
            dgManual.Enabled = False
            CtrDatos4.Habilita()
            Limpiar9()
            Empresa_Actual = CtrDatos4.Empresa
        Else
            Mensaje("No Seleccionaste una Estacion Valida por favor Valida tu Seleccion")
        End If
    End Sub

    Private Sub CtrDatos4_Busqueda_Correcta() Handles CtrDatos4.Busqueda_Correcta

        dgManual.Enabled = True

    End Sub
    Private Sub CtrDatos4_Busqueda_Permitida() Handles CtrDatos4.Busqueda_Permitida

        Empresa_Actual = CtrDatos4.Empresa
        EstadoNuevo9()

    End Sub
    Private Sub CtrDatos4_Error_Datos(ByVal Mensaje1 As String) Handles CtrDatos4.Error_Datos
        Mensaje(Mensaje1)
    End Sub

    ''' <summary>
    ''' Rows are cleared straight from dgManual. Here folio and RFC become empty strings, and the
    ''' price and total label are reset.
    ''' </summary>
    Private Sub Limpiar9()

        Dim datotb As New DataTable
        Transacciones.Clear()
        dgManual.Rows.Clear()
        NoFactura = Nothing
        LetraFolio = ""
        RFCEmpresa = "" ' agregado para asegurar que solo la estacion seleccionada almacene la propiedad (18-08-2014)
        Label2.Text = "0.00"
        PrecioProd = Nothing

        CtrDatos4.Limpiar()

    End Sub
    ''' <summary>
    ''' Returns to tab 9 with the manual grid and CtrDatos4 disabled.
    ''' </summary>
    Private Sub EstadoInicio9()
        TabControl1.SelectedIndex = 9
        QuitarBotones()
        dgManual.Enabled = False
        CtrDatos4.Deshabilita()
    End Sub
    ''' <summary>
    ''' Fills defaults on the first edit of a row. An empty IVA cell marks a row not yet set up.
    ''' </summary>
    Private Sub dgManual_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgManual.CellBeginEdit
        With dgManual
            ' Once IVA is set the block is skipped, so later edits keep the row's date and unit.
            ' The current time, in yyyy-MM-dd HH:mm:ss, is written only if the date cell is blank.
            If CStr(.Rows(e.RowIndex).Cells("colIVA1").Value) = "" Then
                If CStr(.Rows(e.RowIndex).Cells("colFecha1").Value) = "" Then .Rows(e.RowIndex).Cells("colFecha1").Value = Format(Now, "yyyy-MM-dd HH:mm:ss")
                .Rows(e.RowIndex).Cells("colUnidad1").Value = "Litro"
                .Rows(e.RowIndex).Cells("colIVA1").Value = Empresa_Actual.IVA
            End If
        End With
    End Sub
End Class
