''' <summary>
''' Sign-in of the monitor: checks the user and password against the LanbeTo users (wsLanbeTo ObtenerLogin)
''' and, on success, gives the user name to the window that opened it (its Owner) and closes with OK.
''' </summary>
Public Class LoginForm1

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            Dim ws As New BraviTro.ServicioWeb.wsLanbeTo
            Dim u As BraviTro.ServicioWeb.Usuario = ws.ObtenerLogin(UsernameTextBox.Text, PasswordTextBox.Text)
            If u Is Nothing OrElse u.Usuario1 = "" Then
                MsgBox("Usuario o contraseña incorrectos", MsgBoxStyle.Exclamation, "Monitor")
                Exit Sub
            End If
            Dim frm As RG.Controls.frmPlantilla = TryCast(Me.Owner, RG.Controls.frmPlantilla)
            If frm IsNot Nothing Then frm.Usuario = u.Usuario1
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Monitor")
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
