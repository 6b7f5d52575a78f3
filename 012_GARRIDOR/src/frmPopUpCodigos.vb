' Dialog for creating or editing one barcode record of a customer, with its delivery address,
' active flag and contact email. The caller fills it through the write-only properties before
' showing it. Correos must come before CodigoBarra so the email combo already has a data source
' when its value is selected. Direcciones must come before Direccion, whose lookup walks that
' array. CodigoBarra replaces the whole record, so it drops an IDCliente set earlier through
' Cliente. Guardar writes the record through the web service by removing the old code and then
' adding the current one.
Imports RG.Controls

Public Class frmPopUpCodigos
    Dim Codigo_Actual As New wsFactura.CodigoBarra
    ''' <summary>
    ''' Stays Nothing for a new record and is only set by CodigoBarra, which lets Guardar tell an
    ''' edit from a new code.
    ''' </summary>
    Dim Codigo_Original As String
    Dim Direcciones_Actuales() As wsFactura.Direccion
    Dim Correos_Actuales() As wsFactura.Correo
    Dim dtCorreos As New DataTable
    Dim ws As New wsFactura.wsFactura
    ''' <summary>
    ''' The backdrop that MostrarPopUp left behind, which LinkLabel1_LinkClicked disposes.
    ''' </summary>
    Private ReadOnly Property fondo As Form
        Get
            Return ModShared.FondoPopUp
        End Get
    End Property

    Private Sub frm_Load(sender As Object, e As EventArgs) Handles Me.Load
        With CtrBarraMenus1
            .ColorFondo = ModGeneral.Fondo.Azul
            .ColorLtras = ModGeneral.ColorLetras.Blanco
            .Icono = My.Resources.invoice
            .Titulo = "Codigos"
            'BOTONES
            .BotonMas = False
            .BotonConsultar = False
            .BotonEditar = False
            .BotonNuevo = False
            .BotonGuardar = True
            .BotonCancelar = True
            .BotonAceptar = False

            .HomeVisible = False
            .ImprimirVisible = False
            .MinimizarVisible = False
            .CerrarVisible = False
        End With
    End Sub

    Private Sub CtrBarraMenus1_Cancelar() Handles CtrBarraMenus1.Cancelar
        ' The caller reads the result, so Cancel leaves Cancel and Guardar leaves OK.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CtrBarraMenus1_Guardar() Handles CtrBarraMenus1.Guardar
        Codigo_Actual.Codigo = TextBox1.Text
        ' An ID of 0 means no address is selected, so nothing is sent and the dialog stays open.
        If ctrDireccion.ID = 0 Then
            MessageBox.Show("No puede dejar codigos sin direccion, seleccione una por favor", "Codigos de Barra", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            Codigo_Actual.Direccion = ctrDireccion.ID
            Codigo_Actual.Activo = CheckBox1.Checked
            ' With no email selected SelectedValue is Nothing and CInt turns it into 0.
            Codigo_Actual.Correo = CInt(ComboBox1.SelectedValue)

            'En teoria no puede cambiar de cliente, siempre es el mismo
            ws.QuitarCodigos(Codigo_Actual.IDCliente, If(Codigo_Original, Codigo_Actual.Codigo))
            ws.AgregarCodigo(Codigo_Actual)

            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Public WriteOnly Property Cliente() As Integer
        Set(value As Integer)
            Codigo_Actual.IDCliente = value
        End Set
    End Property

    Public WriteOnly Property CodigoBarra() As wsFactura.CodigoBarra
        Set(value As wsFactura.CodigoBarra)
            Codigo_Actual = value
            Codigo_Original = value.Codigo
            TextBox1.Text = Codigo_Actual.Codigo
            CheckBox1.Checked = Codigo_Actual.Activo
            ComboBox1.SelectedValue = Codigo_Actual.Correo
        End Set
    End Property

    Public WriteOnly Property Direccion() As Integer
        Set(value As Integer)
            ' Only the first address with a matching ID is copied; if none matches, ctrDireccion
            ' keeps what it had.
            For Each d As wsFactura.Direccion In Direcciones_Actuales
                If d.ID = value Then
                    With ctrDireccion
                        .ID = d.ID
                        .Calle = d.Calle
                        .Colonia = d.Colonia
                        .NoExt = d.NoExterior
                        .NoInt = d.NoInterior
                        .CodigoPostal = d.CP
                        .Ciudad = d.Ciudad
                        .Direccion = d
                    End With
                    Exit For
                End If
            Next
        End Set
    End Property

    Public WriteOnly Property Direcciones() As wsFactura.Direccion()
        Set(value As wsFactura.Direccion())
            Direcciones_Actuales = value
        End Set
    End Property

    Public WriteOnly Property Correos() As wsFactura.Correo()
        Set(value As wsFactura.Correo())
            Correos_Actuales = value
            ' Both columns are added without a type, so Clave holds the IDs as strings.
            dtCorreos = New DataTable
            dtCorreos.Columns.Add("Clave")
            dtCorreos.Columns.Add("Nombre")

            For Each c As wsFactura.Correo In Correos_Actuales
                Dim nr As DataRow = dtCorreos.NewRow
                nr(0) = c.ID
                nr(1) = c.Correo1
                dtCorreos.Rows.Add(nr)
            Next
            ComboBox1.DataSource = dtCorreos
            ComboBox1.ValueMember = "Clave"
            ComboBox1.DisplayMember = "Nombre"

        End Set
    End Property

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim frmDir As New frmDirecciones
        frmDir.Direcciones = Direcciones_Actuales
        Try
            ' Errors from the preselection and from copying the choice back are ignored, so the
            ' picker still opens and closes normally.
            frmDir.DireccionSeleccionada = ctrDireccion.Direccion
        Catch ex As Exception

        End Try

        If (MostrarPopUp(frmDir, False) = Windows.Forms.DialogResult.OK) Then
            Try
                ctrDireccion.Direccion = frmDir.DireccionSeleccionada
            Catch ex As Exception

            End Try
        End If
        ' The backdrop is disposed whatever the picker returned.
        fondo.Dispose()
    End Sub

End Class
