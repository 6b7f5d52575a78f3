''' <summary>
''' Datos del proveedor de una compra, leídos de y devueltos en los campos de ModGlobal
''' (intProveedor, strProveedor, strRFCProveedor...). Aceptar registra o actualiza el proveedor con
''' InsertaProveedor y deja en intProveedor el número que da el servicio; Desmarcar deja 999999
''' (usrNuevaCompra lo toma como "quitar el proveedor"); Cancelar cierra sin cambios. Abierta con "Agregar"
''' desde el catálogo (frmCatalogo abierto) empieza vacía y da de alta un proveedor nuevo.
''' </summary>
Public Class frmProveedores
    Private Nuevo As Boolean

    Private Sub frmProveedores_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Nuevo = Application.OpenForms.OfType(Of frmCatalogo).Any()
        btnDesmarcar.Visible = Not Nuevo And intProveedor <> 0
        If Nuevo Then Exit Sub
        txtProveedor.Text = strProveedor
        txtRFC.Text = strRFCProveedor
        txtDireccion.Text = strDireccionProveedor
        txtNoExterior.Text = strNoExteriorProveedor
        txtNoInterior.Text = strNoInteriorProveedor
        txtColonia.Text = strColoniaProveedor
        txtMunicipio.Text = strMunicipioProveedor
        txtEstado.Text = strEstadoProveedor
        txtTelefono.Text = strTelefonoProveedor
        txtTelefono2.Text = strTelefono2Proveedor
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If txtProveedor.Text = "" Or txtRFC.Text = "" Then MsgBox("Proporcione el nombre y el RFC del proveedor") : Exit Sub
        strProveedor = txtProveedor.Text
        strRFCProveedor = txtRFC.Text
        strDireccionProveedor = txtDireccion.Text
        strNoExteriorProveedor = txtNoExterior.Text
        strNoInteriorProveedor = txtNoInterior.Text
        strColoniaProveedor = txtColonia.Text
        strMunicipioProveedor = txtMunicipio.Text
        strEstadoProveedor = txtEstado.Text
        strTelefonoProveedor = txtTelefono.Text
        strTelefono2Proveedor = txtTelefono2.Text
        Try
            intProveedor = CInt(Val(ws.InsertaProveedor(If(Nuevo, 0, intProveedor), zona, strProveedor, strRFCProveedor, strDireccionProveedor, strNoInteriorProveedor, strNoExteriorProveedor, strColoniaProveedor, strMunicipioProveedor, strEstadoProveedor, strTelefonoProveedor, strTelefono2Proveedor, 1, IDUsuario, My.Computer.Name)))
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnDesmarcar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDesmarcar.Click
        intProveedor = 999999
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
End Class
