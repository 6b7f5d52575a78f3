''' <summary>
''' Editor de un cliente de la tarjeta (opción 4): muestra el cliente que se le asigna en Cliente
''' y lo guarda con EditaCliente del servicio. Lanza Mensaje con la respuesta y Termino cuando se
''' guardó.
''' </summary>
Public Class usrEditaCliente
    Public Event Mensaje(ByVal Texto As String)
    Public Event Termino()
    Private _Cliente As New wsFidelidad.clsCliente

    Public Sub Inicio()
        cmbEstado.DisplayMember = "Estado"
        cmbEstado.ValueMember = "ID"
        cmbEstado.DataSource = CargaEstados()
        Muestra(New wsFidelidad.clsCliente)
    End Sub

    ''' <summary>
    ''' Se asigna después de seleccionar la opción (y con ella de Inicio), así que asignarlo llena
    ''' la pantalla.
    ''' </summary>
    Public Property Cliente As wsFidelidad.clsCliente
        Get
            Return _Cliente
        End Get
        Set(ByVal value As wsFidelidad.clsCliente)
            Muestra(value)
        End Set
    End Property

    Private Sub Muestra(ByVal c As wsFidelidad.clsCliente)
        _Cliente = c
        lblTarjeta.Text = c.Tarjeta
        txtNombre.Text = c.Nombre
        txtRFC.Text = c.RFC
        txtCalle.Text = c.Calle
        txtColonia.Text = c.Colonia
        txtCP.Text = c.CodigoPostal
        txtTelefono1.Text = c.Telefono1
        txtTelefono2.Text = c.Telefono2
        txtCorreo.Text = c.Correo
        lblZona.Text = c.strZona
        lblSaldo.Text = Convert.ToInt32(c.Saldo) & " ptos"
        chkActiva.Checked = c.Activa
        chkEnviaCorreo.Checked = c.EnviaCorreo
        ' El estado de la ciudad lo da el servicio; elegirlo carga sus ciudades.
        If c.Ciudad <> 0 Then
            cmbEstado.SelectedValue = CStr(ws.DatosCiudad(c.Ciudad).Estado)
            cmbCiudad.SelectedValue = CStr(c.Ciudad)
        Else
            cmbEstado.SelectedIndex = -1
            cmbCiudad.DataSource = Nothing
        End If
    End Sub

    Private Sub cmbEstado_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEstado.SelectedValueChanged
        Try
            cmbCiudad.DisplayMember = "Ciudad"
            cmbCiudad.ValueMember = "ID"
            cmbCiudad.DataSource = CargaCiudades(CInt(cmbEstado.SelectedValue))
        Catch ex As Exception
        End Try
    End Sub

    Public Sub GuardarCliente()
        Try
            With _Cliente
                .Nombre = txtNombre.Text
                .RFC = txtRFC.Text
                .Calle = txtCalle.Text
                .Colonia = txtColonia.Text
                .CodigoPostal = txtCP.Text
                .Ciudad = CInt(cmbCiudad.SelectedValue)
                .Telefono1 = txtTelefono1.Text
                .Telefono2 = txtTelefono2.Text
                .Correo = txtCorreo.Text
                .Activa = chkActiva.Checked
                .EnviaCorreo = chkEnviaCorreo.Checked
            End With
            Dim Resp As wsFidelidad.clsRespuesta = ws.EditaCliente(_Cliente)
            RaiseEvent Mensaje(Resp.Mensaje)
            If Resp.Valor Then RaiseEvent Termino()
        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try
    End Sub
End Class
