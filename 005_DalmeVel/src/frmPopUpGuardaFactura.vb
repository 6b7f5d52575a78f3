' Modal dialog that collects a voucher folio, a cash amount and remarks, closing with OK only
' after Accept passes its checks; callers read the values through the read-only properties
' afterward.
Imports RG.Controls.ModGeneral

Public Class frmPopUpGuardaFactura



    Public Sub New()
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Shows or hides the voucher and cash fields with their labels independently; the voucher
    ''' field's visibility later decides whether Accept validates anything.
    ''' </summary>
    Public Sub New(ValeVisisble As Boolean, EfectivoVisible As Boolean)

        InitializeComponent()
        lblreferencia.Visible = ValeVisisble
        txtNoVale.Visible = ValeVisisble
        txtefectivo.Visible = EfectivoVisible
        Label3.Visible = EfectivoVisible


    End Sub

    Private Sub frmPopUpDomicilio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With CtrBarraMenus1
            .ColorFondo = Fondo.Gris
            .ColorLtras = ColorLetras.Negro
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
    End Sub
    Public ReadOnly Property NumeroVale As String

        Get
            Return txtNoVale.Text
        End Get
    End Property

    Public ReadOnly Property Efectivo As String
        Get
            Return txtefectivo.Text
        End Get
        
    End Property
    Public ReadOnly Property Observaciones As String


        Get
            Return txtDescripcion.Text
        End Get
    End Property

    Private Sub CtrBarraMenus1_Cancelar() Handles CtrBarraMenus1.Cancelar
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Wired to Accept. When the voucher field is hidden, it closes with OK without checking either
    ''' value.
    ''' </summary>
    Private Sub CtrBarraMenus1_Guardar() Handles CtrBarraMenus1.Aceptar
        If txtNoVale.Visible Then
            If IsNumeric(txtNoVale.Text.Trim) Then
                If txtefectivo.Text.Trim = "" Or txtefectivo.Text.Trim = "*" Or txtefectivo.Text.Trim = "." Or Not IsNumeric(txtefectivo.Text.Trim) Then
                    ' Any non-numeric cash entry, such as blank or "abc", becomes "0", so Efectivo
                    ' then returns a number.
                    txtefectivo.Text = 0
                End If
            Else
                MessageBox.Show("El Folio del vale debe ser numérico", "Aviso", MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtNoVale.Focus()
                ' Keeps the dialog open so the user can correct the folio.
                Exit Sub

            End If
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
End Class
