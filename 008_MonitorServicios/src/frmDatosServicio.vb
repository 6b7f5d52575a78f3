Imports Monitor_Servicios.wsMonitorInternet

Public Class frmDatosServicio
    Private _Servicio As clsServicio

    ''' <summary>
    ''' Indica si el servicio es nuevo, en éste caso activa el nombre
    ''' </summary>
    ''' <value>Si es verdadero permite editar el nombre del servicio, caso contrario se queda en ReadOnly</value>
    ''' <remarks>Por defecto el nombre del servicio sólo es de lectura</remarks>
    WriteOnly Property EsNuevo As Boolean
        Set(value As Boolean)
            txtServicio.ReadOnly = Not value
        End Set
    End Property

    Property Servicio As clsServicio
        Get
            Return _Servicio
        End Get
        Set(value As clsServicio)
            ' Old bindings are cleared first because adding a second binding for the same control
            ' property throws, so without this Servicio could be set only once.
            UnBindingData()
            _Servicio = value
            BindingData()
        End Set
    End Property

    Private Sub BindingData()
        ' Each name must match a public property of clsServicio exactly; a misspelled one raises
        ' an exception instead of binding.
        txtServicio.DataBindings.Add("Text", _Servicio, "Servicio", False, DataSourceUpdateMode.Never)
        txtUsuario1.DataBindings.Add("Text", _Servicio, "Usuario1", False, DataSourceUpdateMode.Never)
        txtPassword1.DataBindings.Add("Text", _Servicio, "Password1", False, DataSourceUpdateMode.Never)
        txtServer1.DataBindings.Add("Text", _Servicio, "Server1", False, DataSourceUpdateMode.Never)
        txtLogs1.DataBindings.Add("Text", _Servicio, "RutaLog1", False, DataSourceUpdateMode.Never)
        txtUsuario2.DataBindings.Add("Text", _Servicio, "Usuario2", False, DataSourceUpdateMode.Never)
        txtPassword2.DataBindings.Add("Text", _Servicio, "Password2", False, DataSourceUpdateMode.Never)
        txtServer2.DataBindings.Add("Text", _Servicio, "Server2", False, DataSourceUpdateMode.Never)
        txtLogs2.DataBindings.Add("Text", _Servicio, "RutaLog2", False, DataSourceUpdateMode.Never)
        chkActivo.DataBindings.Add("Checked", _Servicio, "Activo", False, DataSourceUpdateMode.Never)
    End Sub

    Private Sub UnBindingData()
        txtServicio.DataBindings.Clear()
        txtUsuario1.DataBindings.Clear()
        txtPassword1.DataBindings.Clear()
        txtServer1.DataBindings.Clear()
        txtLogs1.DataBindings.Clear()
        txtUsuario2.DataBindings.Clear()
        txtPassword2.DataBindings.Clear()
        txtServer2.DataBindings.Clear()
        txtLogs2.DataBindings.Clear()
        chkActivo.DataBindings.Clear()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Setting DialogResult closes a form shown with ShowDialog. Edits reach the object through
        ' the bindings only here, when they are written explicitly.
        For Each ctl As Control In New Control() {txtServicio, txtUsuario1, txtPassword1, txtServer1, txtLogs1,
                                                  txtUsuario2, txtPassword2, txtServer2, txtLogs2, chkActivo}
            For Each b As Binding In ctl.DataBindings
                b.WriteValue()
            Next
        Next
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
