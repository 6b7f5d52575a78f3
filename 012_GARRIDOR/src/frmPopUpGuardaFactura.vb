''' <summary>
''' Modal dialog that collects the payment details for saving an invoice: payment type, payment
''' account, bank, reference and notes. The caller assigns the Tipos and Bancos tables before
''' showing the form, because Load binds the combos to them. The caller then reads the read-only
''' properties after getting DialogResult.OK. Picking a payment type rearranges which bank and
''' reference fields are shown and how they are labelled. Only the Aceptar and Cancelar buttons of
''' the menu bar are enabled, so those two handlers are the only ways the bar closes the dialog.
''' </summary>
Public Class frmPopUpGuardaFactura

    Private Sub frmPopUpDomicilio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With CtrBarraMenus1
            .ColorFondo = RG.Controls.Fondo.Azul
            .ColorLtras = RG.Controls.ColorLetras.Blanco
            .Icono = My.Resources.invoice
            .Titulo = "Factura"
            .BotonMas = False
            .BotonConsultar = False
            .BotonEditar = False
            .BotonNuevo = False
            .BotonGuardar = False
            .BotonCancelar = True
            .BotonAceptar = True
            .HomeVisible = False
            .ImprimirVisible = False
            .MinimizarVisible = False
            .CerrarVisible = False
        End With

        ' Both combos expect tables with NOMBRE and ID columns, shown by name and valued by ID.
        ComboBox1.DataSource = _dt
        ComboBox1.DisplayMember = "NOMBRE"
        ComboBox1.ValueMember = "ID"

        ' Setting index 0 throws if ComboBox2 has no items, so its list must already be filled
        ' when the form loads.
        ComboBox2.SelectedIndex = 0

        ComboBox3.DataSource = _dt2
        ComboBox3.DisplayMember = "NOMBRE"
        ComboBox3.ValueMember = "ID"

    End Sub


    ''' <summary>
    ''' A later SelectedIndexChanged on ComboBox1 sets these same controls again, replacing whatever
    ''' this property set.
    ''' </summary>
    Public WriteOnly Property Vales() As Boolean
        Set(ByVal value As Boolean)
            lblbancos.Visible = value
            ComboBox3.Visible = value

            lblreferencia.Visible = value
            txtReferencia.Visible = value
        End Set
    End Property

    Public _dt As DataTable
    Public WriteOnly Property Tipos() As DataTable
        Set(ByVal value As DataTable)
            _dt = value
        End Set
    End Property

    Public _dt2 As DataTable
    Public WriteOnly Property Bancos() As DataTable
        Set(ByVal value As DataTable)
            _dt2 = value
        End Set
    End Property

    Public ReadOnly Property IDTipoPago() As Integer
        Get
            ' SelectedValue is converted implicitly, so with no selection (Nothing) the result is
            ' 0.
            Return ComboBox1.SelectedValue
        End Get
    End Property
    Public ReadOnly Property Banco() As Integer
        Get
            Return ComboBox3.SelectedValue
        End Get
    End Property
    Public ReadOnly Property Referencia() As String
        Get
            Return txtReferencia.Text
        End Get
    End Property
    Public ReadOnly Property TipoPago() As String
        Get
            Return ComboBox1.Text
        End Get
    End Property

    Public ReadOnly Property CuentaPago() As String
        Get
            Return ComboBox2.Text
        End Get
    End Property

    Public ReadOnly Property Observaciones() As String
        Get
            Return txtDescripcion.Text
        End Get
    End Property

    Private Sub CtrBarraMenus1_Cancelar() Handles CtrBarraMenus1.Cancelar
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CtrBarraMenus1_Guardar() Handles CtrBarraMenus1.Aceptar

        ' The account text must have at least four characters. For example, "123" shows the error
        ' and leaves the dialog open, while "1234" returns OK.
        If ComboBox2.Text.Length >= 4 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("La cuenta de pago no puede contener menos de 4 caracteres", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error Cuenta de Pago")
        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Dim tipoPago As String = ComboBox1.Text

        ' Matching is on the exact, case-sensitive display text, so the table's NOMBRE values must
        ' match these literals.
        If tipoPago = "CHEQUE" Then
            Label3.Text = "Numero Cuenta:"
            lblreferencia.Text = "Numero Cheque:"
            lblreferencia.Visible = True
            txtReferencia.Visible = True
            lblbancos.Visible = True
            ComboBox3.Visible = True

        ElseIf tipoPago = "TRANSFERENCIA" Then
            Label3.Text = "Cuenta Pago:"
            lblreferencia.Text = "Clave de Rastreo:"
            lblreferencia.Visible = True
            txtReferencia.Visible = True
            lblbancos.Visible = True
            ComboBox3.Visible = True

        ElseIf tipoPago = "DEPOSITO" Then
            Label3.Text = "Cuenta Pago:"
            lblreferencia.Text = "Clave de Rastreo:"
            lblreferencia.Visible = True
            txtReferencia.Visible = True
            lblbancos.Visible = True
            ComboBox3.Visible = True

        ElseIf tipoPago = "TARJETA DE CREDITO" Then
            ' Card payments keep the bank list visible but hide the reference field, leaving its
            ' label text unchanged.
            Label3.Text = "Numero Tarjeta:"
            lblreferencia.Visible = False
            txtReferencia.Visible = False
            lblbancos.Visible = True
            ComboBox3.Visible = True

        ElseIf tipoPago = "TARJETA DE DEBITO" Then
            Label3.Text = "Numero Tarjeta:"
            lblreferencia.Visible = False
            txtReferencia.Visible = False
            lblbancos.Visible = True
            ComboBox3.Visible = True

        Else
            ' Any unlisted type, including an empty selection, hides both the bank and reference
            ' fields and restores the default labels.
            Label3.Text = "Cuenta Pago:"
            lblreferencia.Text = "Referencia:"
            lblreferencia.Visible = False
            txtReferencia.Visible = False
            lblbancos.Visible = False
            ComboBox3.Visible = False
        End If

    End Sub
End Class
