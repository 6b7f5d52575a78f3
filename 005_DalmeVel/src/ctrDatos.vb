' A user control that lets the user pick a station, loads that station's company record, and then
' looks up a customer by RFC for credit invoicing. Enter or F2 in the station combo loads the
' company and invoice folio, but only when PermisoAgregarFactura is set, and raises
' Busqueda_Permitida. After that, Habilita opens the RFC box. Enter in the RFC box, or a pick in
' the F4 search dialog, runs BuscaCliente, which fills one address, email and payment entry per
' credit area. The dialog's searches run on BackgroundWorker1, with input in _filtro/_tipo and
' output in dtB.
Imports System.ComponentModel

Public Class ctrDatos
    Inherits UserControl

    ''' <summary>
    ''' Set from the first station row when DatosEstaciones is assigned, and again on each combo
    ''' change. BuscaCliente reads its zone, station and company number, so a station must be loaded
    ''' before any customer search.
    ''' </summary>
    Private _Empresa As wsFactura.Empresa
    Private _Cliente As New wsFactura.Cliente
    Private _ClienteCredito As New wsFactura.ClienteCredito
    Private _Direccion As New wsFactura.Direccion
    Private Direcciones_Actuales As wsFactura.Direccion()
    Private Correos_Actuales As wsFactura.Correo()
    Private Correos_Seleccionados As List(Of String)
    Private _DatosEstaciones As DataTable
    ''' <summary>
    ''' Pipe-split reply of ValidaClienteCredito. Element 0 is the flag compared with 1. Elements 1
    ''' to Length-2 are area IDs. The last element is never read.
    ''' </summary>
    Private Credito As String()
    ''' <summary>
    ''' Holds the area ID of the last pass through BuscaCliente's loop.
    ''' </summary>
    Private Area As Integer = 0
    Private ws As New wsFactura.wsFactura
    Dim WithEvents busqueda As RG.Controls.frmBuscar
    Dim dtB As New DataTable
    Dim _filtro As String
    Dim _tipo As Integer
    ''' <summary>
    ''' frm and btn form the fiscal-name pop-up, which MuestraEtiqueta rebuilds from scratch on each
    ''' call.
    ''' </summary>
    Dim frm As New Form
    Dim WithEvents btn As New ListBox
    Public Event Error_Datos(ByVal Mensaje As String)
    Event Busqueda_Correcta()
    Public Event Busqueda_Permitida()
    Public Event DireccionSeleccionada(ByVal Area As Integer)
    Public Property PermisoAgregarFactura As Boolean
    Public Property TipoPago As String()
    Public Property CuentaPago As String()
    ''' <summary>
    ''' Binds the combo, showing NOMBRE and using ID as its value. When the table has rows, the
    ''' company for the first row's ID is loaded at once.
    ''' </summary>
    Public WriteOnly Property DatosEstaciones As DataTable
        Set(ByVal value As DataTable)
            _DatosEstaciones = value
            cmbEstaciones.DataSource = _DatosEstaciones
            cmbEstaciones.DisplayMember = "NOMBRE"
            cmbEstaciones.ValueMember = "ID"
            If _DatosEstaciones.Rows.Count > 0 Then
                _Empresa = New wsFactura.Empresa
                _Empresa = ws.ObtieneEmpresa(_DatosEstaciones.Rows(0)("ID"))
            End If
        End Set
    End Property
    Public ReadOnly Property Empresa As wsFactura.Empresa
        Get
            Return _Empresa
        End Get
    End Property
    Public ReadOnly Property Cliente As wsFactura.Cliente
        Get
            Return _Cliente
        End Get
    End Property
    Public ReadOnly Property ClienteCredito As wsFactura.ClienteCredito
        Get
            Return _ClienteCredito
        End Get
    End Property
    ''' <summary>
    ''' Rebuilt from the checked items on every read, so it follows the current checks and is empty
    ''' when nothing is checked.
    ''' </summary>
    Public ReadOnly Property Correos_Sel As List(Of String)
        Get
            Correos_Seleccionados = New List(Of String)
            For Each ch As Object In chkCorreos.CheckedItems
                Correos_Seleccionados.Add(ch)
            Next
            Return Correos_Seleccionados
        End Get
    End Property
    ''' <summary>
    ''' Read back from ctrDireccion each time, so it returns whatever address the user last chose in
    ''' frmDirecciones.
    ''' </summary>
    Public ReadOnly Property Direccion_Actual As wsFactura.Direccion
        Get
            _Direccion = ctrDireccion.Direccion
            Return _Direccion
        End Get
    End Property
#Region "Cliente"
    Public Enum TipoBusqueda
        RFC
        ClienteUnico
    End Enum
#Region "Eventos"
    Private Sub txtRFC_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRFC.KeyDown
        If e.KeyCode = Keys.Enter Then
            BuscaCliente(txtRFC.Text, TipoBusqueda.RFC)
        End If
        ' The dialog's Buscar event is handled by busqueda_Buscar. The chosen row's RFC column is
        ' then searched as an RFC.
        If e.KeyCode = Keys.F4 Then
            busqueda = New RG.Controls.frmBuscar
            busqueda.FiltroActivos = False
            Dim filtros As New List(Of String)
            filtros.Add("NOMBRE")
            filtros.Add("RFC")
            busqueda.Filtros = filtros
            busqueda.Campo_Retorno = "RFC"
            If busqueda.ShowDialog = Windows.Forms.DialogResult.OK Then
                BuscaCliente(busqueda.Valor, TipoBusqueda.RFC)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Limpiar runs first and the links are disabled, so a failed lookup leaves the fields empty
    ''' and the links off.
    ''' </summary>
    Private Sub BuscaCliente(ByVal Valor As Object, ByVal Tipo As TipoBusqueda)
        Me.Limpiar()
        Me.LinkLabel1.Enabled = False
        Me.LinkLabel2.Enabled = False
        _Cliente = New wsFactura.Cliente
        _Cliente = ws.ObtieneCliente(Valor, 0, Tipo)
        ' An empty RFC in the reply counts as no customer found.
        If _Cliente.RFC = "" Then
            RaiseEvent Error_Datos("El Cliente No Existe")
            Exit Sub
        End If
        Credito = ws.ValidaClienteCredito(_Cliente.ClienteUnico, _Empresa.IntZona, _Empresa.IntEstacion).Split("|")
        If Credito(0) = 1 Then
            ' Upper bound Length-3 gives Length-2 slots, one per area in the loop. Example: a
            ' reply that splits into 4 items, with items 1 and 2 being 10 and 20, loops twice and
            ' fills slots 0 and 1 with the data for areas 10 and 20.
            Dim Direcciones(Credito.Length - 3) As wsFactura.Direccion
            Dim Correos(Credito.Length - 3) As wsFactura.Correo
            Dim TipoPago(Credito.Length - 3) As String
            Dim CuentaPago(Credito.Length - 3) As String
            For i = 1 To Credito.Length - 2
                Area = Credito(i)
                _ClienteCredito = ws.ObtieneClienteCredito(_Empresa.NoEmpresa, _Empresa.IntEstacion, _Cliente.RFC, Area, _Empresa.IntZona)
                With _ClienteCredito
                    ' These fields are overwritten on every pass, so they end up showing the last
                    ' area's values. _ClienteCredito likewise ends as the last area's record.
                    txtRFC.Text = .RFC
                    txtNoCliente.Text = _Cliente.ClienteUnico
                    txtCURP.Text = _Cliente.CURP
                    txtTelefono.Text = .Telefono
                    txtNombreCliente.Text = .NombreFiscal
                    Dim direccion As New wsFactura.Direccion
                    direccion.Calle = .Direccion
                    direccion.NoExterior = .noext
                    direccion.NoInterior = .noint
                    direccion.Colonia = .colonia
                    direccion.Ciudad = .Ciudad & ", " & .Estado & ", " & .Pais
                    direccion.CP = .Codigo
                    ' The area ID is kept on the address so LinkLabel1's handler can find the
                    ' chosen address again by ID.
                    direccion.ID = Area
                    Direcciones(i - 1) = direccion
                    TipoPago(i - 1) = .TipoPago
                    CuentaPago(i - 1) = .CuentaPago
                    Dim correo As New wsFactura.Correo
                    correo.Cliente = _Cliente.ID
                    correo.Correo1 = .email
                    Correos(i - 1) = correo
                End With
            Next
            ' The first area's address is shown by default, and its display text becomes
            ' _Cliente.Direccion. If the reply has no area items the arrays are empty, indexing 0
            ' throws, and the catch leaves the address blank.
            Try
                Direcciones_Actuales = Direcciones
                ctrDireccion.Direccion = Direcciones_Actuales(0)
                _Cliente.Direccion = ctrDireccion.TextoDireccion
            Catch ex As Exception
            End Try
            Try
                Me.chkCorreos.Items.Clear()
                Correos_Actuales = Correos
                For Each mail As wsFactura.Correo In Correos_Actuales
                    chkCorreos.Items.Add(mail.Correo1)
                Next
            Catch ex As Exception
            End Try
            ' Me. is required because the local arrays have the same names as the properties and
            ' shadow them.
            Me.TipoPago = TipoPago
            Me.CuentaPago = CuentaPago
            Me.LinkLabel1.Enabled = True
            Me.LinkLabel2.Enabled = True
            RaiseEvent Busqueda_Correcta()
        Else
            RaiseEvent Error_Datos("El Cliente No puede facturar credito en esta estacion")
        End If
    End Sub
    ''' <summary>
    ''' _Cliente and _Direccion become Nothing here, but _ClienteCredito keeps its previous value.
    ''' </summary>
    Public Sub Limpiar()
        Dim vacia As New DataTable
        _Cliente = Nothing
        txtNoCliente.Text = ""
        txtCURP.Text = ""
        txtRFC.Text = ""
        txtTelefono.Text = ""
        txtNombreCliente.Text = ""
        chkCorreos.Items.Clear()
        _Direccion = Nothing
        ctrDireccion.Calle = ""
        ctrDireccion.Ciudad = ""
        ctrDireccion.NoExt = ""
        ctrDireccion.NoInt = ""
        ctrDireccion.Colonia = ""
        ctrDireccion.Direccion = Nothing
        ctrDireccion.CodigoPostal = ""
        ctrDireccion.Ciudad = ""
        ctrDireccion.ID = 0
    End Sub
    ''' <summary>
    ''' Fills the current btn with the names returned for the customer's RFC. _Cliente must not be
    ''' Nothing when this runs.
    ''' </summary>
    Private Sub Razones()
        For Each nombre As String In ws.ConsultaRazonSocial(_Cliente.RFC)
            btn.Items.Add(nombre)
        Next
    End Sub
    ''' <summary>
    ''' The parent form is called late-bound through CObj, so it must provide MostrarPopUp2 and
    ''' QuitarFondo.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim f As New frmDirecciones
        f.Direcciones = Direcciones_Actuales
        f.DireccionSeleccionada = ctrDireccion.Direccion
        If CObj(ParentForm).MostrarPopUp2(f) = Windows.Forms.DialogResult.OK Then
            Try
                ctrDireccion.Direccion = f.DireccionSeleccionada
                _Cliente.Direccion = ctrDireccion.TextoDireccion
                ' Sends the chosen address's position in Direcciones_Actuales, matched by ID, or
                ' -1 when no ID matches.
                RaiseEvent DireccionSeleccionada(Array.FindIndex(Direcciones_Actuales, Function(d) d.ID = ctrDireccion.Direccion.ID))
            Catch ex As Exception
            End Try
        End If
        ' The backdrop is removed whatever the dialog result.
        CObj(ParentForm).QuitarFondo()
    End Sub
#End Region
    Public Sub Habilita()
        cmbEstaciones.Enabled = False
        txtRFC.Enabled = True
        LinkLabel1.Enabled = False
        LinkLabel2.Enabled = False
        Me.Limpiar()
        txtRFC.Focus()
    End Sub
    Public Sub Deshabilita()
        txtRFC.Enabled = False
        LinkLabel1.Enabled = False
        LinkLabel2.Enabled = False
        cmbEstaciones.Enabled = True
    End Sub
#End Region

    Private Sub cmbEstaciones_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbEstaciones.KeyDown
        ' Or evaluates both comparisons; either key starts the folio lookup.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.F2 Then
            If PermisoAgregarFactura Then
                _Empresa = New wsFactura.Empresa
                _Empresa = ws.ObtieneEmpresa(cmbEstaciones.SelectedValue)
                ' The label shows the cash letter, a dash, then the next folio the service returns
                ' for that letter and station.
                lblFolioFactura.Text = _Empresa.LetraEfectivo & "-" & ws.ConsultaFolioFactura(_Empresa.LetraEfectivo, _Empresa.NoEstacion)
                RaiseEvent Busqueda_Permitida()
            Else
                MsgBox("No cuenta con permiso para crear facturas de este tipo")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Errors are swallowed, so a failed load keeps the fresh empty Empresa created on the line
    ''' before.
    ''' </summary>
    Private Sub cmbEstaciones_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbEstaciones.SelectedValueChanged
        Try
            _Empresa = New wsFactura.Empresa
            _Empresa = ws.ObtieneEmpresa(cmbEstaciones.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ctrDatos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ctrDireccion.SePuedeSeleccionar = False
        cmbEstaciones.Focus()
    End Sub

    ''' <summary>
    ''' The filter and type are stored in fields for the worker to read. A request that arrives
    ''' while the worker is busy is dropped, not queued.
    ''' </summary>
    Private Sub busqueda_Buscar(ByVal Filtro As String, ByVal Tipo As Integer) Handles busqueda.Buscar
        _filtro = "" : _tipo = 0
        _filtro = Filtro
        _tipo = Tipo
        If BackgroundWorker1.IsBusy = False Then
            busqueda.Cargando = True
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' Runs on the worker thread, so the search it calls only talks to the service and builds a
    ''' table, without touching controls.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        dtB = New DataTable
        dtB = Me.BusquedaCliente(_filtro, _tipo)
    End Sub

    ''' <summary>
    ''' If DoWork failed, dtB is still the empty table created there, so the search shows no rows,
    ''' and the error goes out through Error_Datos.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        busqueda.Datos = dtB
        busqueda.Cargando = False
        If e.Error IsNot Nothing Then RaiseEvent Error_Datos("Error al Buscar " & e.Error.Message)
    End Sub
    ''' <summary>
    ''' Type 0 is sent to the service as mode 1, and any other type as 0. The RFC column matches the
    ''' dialog's Campo_Retorno.
    ''' </summary>
    Private Function BusquedaCliente(ByVal valor As String, ByVal tipo As Integer) As DataTable
        Dim BusquedaS As Integer
        If tipo = 0 Then
            BusquedaS = 1
        Else
            BusquedaS = 0
        End If
        Dim Busqueda1 As New DataTable
        Busqueda1.Columns.Add("RFC") : Busqueda1.Columns.Add("NOMBRE")
        For Each c As wsFactura.BusquedaCliente In ws.BuscaClientes(valor, BusquedaS)
            Dim dr As DataRow = Busqueda1.NewRow
            dr(0) = c.RFC
            dr(1) = c.NombreFiscal
            Busqueda1.Rows.Add(dr)
        Next
        Return Busqueda1
    End Function

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Places the pop-up 200 pixels above the mouse, converted to the parent form's client
        ' coordinates.
        MuestraEtiqueta(Me.ParentForm.PointToClient(New Point(MousePosition.X, MousePosition.Y - 200)))
    End Sub
    ''' <summary>
    ''' The old pop-up is disposed first, with failures ignored, and a new list with fresh handlers
    ''' is built and filled. The list is then hosted in a borderless 500×165 form added to the
    ''' parent form and given focus.
    ''' </summary>
    Public Sub MuestraEtiqueta(ByVal locacion As Point)
        Try
            frm.Dispose()
        Catch ex As Exception
        End Try
        btn = New ListBox
        AddHandler btn.DoubleClick, AddressOf btn_DoubleClick
        AddHandler btn.LostFocus, AddressOf btn_LostFocus
        btn.Dock = DockStyle.Fill
        btn.Font = New System.Drawing.Font("Arial Rounded", 14)
        btn.Margin = New Padding(0)
        btn.SelectionMode = SelectionMode.One
        btn.HorizontalScrollbar = True
        Me.Razones()
        frm = New Form
        ' A Form must not be top-level before it can be added to another control's Controls
        ' collection.
        frm.TopLevel = False
        frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frm.Size = New Size(500, 165)
        frm.Padding = New Padding(0)
        frm.Controls.Add(btn)
        Me.ParentForm.Controls.Add(frm)
        Dim x = locacion.X, y = locacion.Y
        frm.Location = New Point(x, y)
        frm.Show()
        frm.BringToFront()
        btn.Focus()
    End Sub
    ''' <summary>
    ''' A double-click on a non-empty name copies it to both customer records and the name box. The
    ''' pop-up closes either way.
    ''' </summary>
    Private Sub btn_DoubleClick(sender As Object, e As EventArgs)
        If btn.SelectedItems.Count > 0 Then
            If btn.SelectedItems(0) <> "" Then
                _Cliente.NombreFiscal = btn.SelectedItems(0)
                _ClienteCredito.NombreFiscal = btn.SelectedItems(0)
                txtNombreCliente.Text = btn.SelectedItems(0)
            End If
        End If
        frm.Dispose()
    End Sub

    Private Sub btn_LostFocus(sender As Object, e As EventArgs)
        ' Disposing the pop-up takes the focus from its list, which raises this again (Mono).
        If Not frm.Disposing Then frm.Dispose()
    End Sub
End Class
