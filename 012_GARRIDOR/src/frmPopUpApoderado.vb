''' <summary>
''' Popup form for editing a client's representative (apoderado). The caller should set
''' CatalogoIdentificaciones first, so the identification combo can match the stored value, then
''' Apoderado, which fills the controls. Setting Apoderado replaces the edited object, so a Cliente
''' value set before it is lost. Guardar copies the controls back, swaps the stored record through
''' the web service and returns OK. Cancelar returns Cancel without calling the service.
''' </summary>
Public Class frmPopUpApoderado

#Region "Declaraciones"

    ''' <summary>
    ''' The object being edited; the Apoderado setter replaces it, and Guardar writes the control
    ''' values into it before sending it.
    ''' </summary>
    Private Apoderado_Actual As New wsFactura.Apoderado
    Dim ws As New wsFactura.wsFactura
#End Region

#Region "Factory"

    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        With Me.CtrBarraMenus1
            .ColorFondo = RG.Controls.ModGeneral.Fondo.Azul
            .ColorLtras = RG.Controls.ModGeneral.ColorLetras.Negro
            .Icono = My.Resources.invoice
            .Titulo = "Apoderado"

            ' Control de Botones de Solo Lista.
            .BotonMas = False
            .BotonConsultar = False
            .BotonEditar = False
            .BotonNuevo = False
            ' Only Guardar and Cancelar are enabled, so those two handlers are the form's exits.
            .BotonGuardar = True
            .BotonCancelar = True
            .BotonAceptar = False

            ' Funcionalidad de los Botones Propios del Formulario.
            .HomeVisible = False
            .ImprimirVisible = False
            .MinimizarVisible = False
            .CerrarVisible = False
        End With
    End Sub
#End Region

#Region "Property"

    ''' <summary>
    ''' Writes only IDCliente on the current object, so set it after Apoderado if the client ID
    ''' should come from this value.
    ''' </summary>
    Public WriteOnly Property Cliente() As Integer
        Set(ByVal value As Integer)
            Me.Apoderado_Actual.IDCliente = value
        End Set
    End Property

    Public WriteOnly Property Apoderado() As wsFactura.Apoderado
        Set(ByVal value As wsFactura.Apoderado)
            Me.Apoderado_Actual = value

            With Me.Apoderado_Actual
                txtNombre.Text = .Nombre
                txtApP.Text = .ApellidoP
                txtApM.Text = .ApellidoM
                txtAut.Text = .AutEmite
                txtCurp.Text = .CURP
                txtRFC.Text = .RFC
                ' Matches against the catalog's ID column, so it only selects a row once
                ' CatalogoIdentificaciones has been assigned.
                cmbTipoIdentificacion.SelectedValue = .NombreIdent
                txtNumID.Text = .NumeroIdent

                ' Swallows the error a DateTimePicker raises for dates outside its range, such as
                ' an unset date, and keeps the previous date.
                Try
                    dtpFecha.Value = .FechaNac
                Catch ex As Exception
                End Try
            End With
        End Set
    End Property

    Public WriteOnly Property CatalogoIdentificaciones() As DataTable
        Set(ByVal value As DataTable)
            Me.cmbTipoIdentificacion.DataSource = value
            Me.cmbTipoIdentificacion.DisplayMember = "NOMBRE"
            Me.cmbTipoIdentificacion.ValueMember = "ID"
        End Set
    End Property

#End Region

#Region "Botones de Decision"

#Region "Botones"


    Private Sub CtrBarraMenus1_Cancelar() Handles CtrBarraMenus1.Cancelar
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CtrBarraMenus1_Guardar() Handles CtrBarraMenus1.Guardar

        With Me.Apoderado_Actual
            .Nombre = txtNombre.Text
            .ApellidoP = txtApP.Text
            .ApellidoM = txtApM.Text
            .AutEmite = txtAut.Text
            .CURP = txtCurp.Text
            .RFC = txtRFC.Text
            .NombreIdent = CStr(cmbTipoIdentificacion.SelectedValue)
            .NumeroIdent = txtNumID.Text
            ' Formatting to yyyy-MM-dd and parsing back drops the time, so 1990-05-03 14:20 is
            ' stored as 1990-05-03 00:00.
            .FechaNac = CDate(Format(dtpFecha.Value, "yyyy-MM-dd"))
        End With

        ' The old representative is removed before the new one is added; if AgregarApoderado then
        ' throws, the stored one is put back.
        Dim Anterior As wsFactura.Apoderado = Me.ws.ObtenerApoderado(Me.Apoderado_Actual.IDCliente)
        Me.ws.QuitaApoderado(Me.Apoderado_Actual.IDCliente)
        Try
            Me.ws.AgregarApoderado(Me.Apoderado_Actual)
        Catch
            Me.ws.AgregarApoderado(Anterior)
            ' Rethrowing skips the DialogResult and Close below, so the form stays open after a
            ' failed save.
            Throw
        End Try

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


#End Region

#End Region

End Class
