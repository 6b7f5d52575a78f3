''' <summary>
''' Sign-in of LanbeTo. A user and password the service accepts open the user's shell; locking the shell
''' brings this window back, and leaving the shell ends the program.
''' </summary>
Public Class frmLogin

    Private ws As New wsLanbeTo
    Private WithEvents MenuGral As ctrMenuGral

    Private Sub btnEntrar_Click(sender As Object, e As EventArgs) Handles btnEntrar.Click
        Try
            MenuGral = IniciarSesion(ws, txtUsuario.Text, txtPassword.Text)
        Catch ex As Exception
            MsgBox("No se pudo conectar con el servicio: " & ex.Message, MsgBoxStyle.Critical, "LanbeTo")
            Exit Sub
        End Try
        txtPassword.Clear()
        If MenuGral Is Nothing Then
            MsgBox("Usuario o contraseña incorrectos", MsgBoxStyle.Exclamation, "LanbeTo")
            txtPassword.Focus()
            Exit Sub
        End If
        Hide()
        MenuGral.Show()
    End Sub

    Private Sub MenuGral_CerrarSesion() Handles MenuGral.CerrarSesion
        Show()
        MenuGral.Close()
    End Sub

    Private Sub MenuGral_Salir() Handles MenuGral.Salir
        Close()
    End Sub

    ''' <summary>Closing the shell's window while signed in ends the program too.</summary>
    Private Sub MenuGral_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MenuGral.FormClosed
        If Not Visible Then Close()
    End Sub

End Class
