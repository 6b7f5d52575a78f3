''' <summary>
''' Legacy tile of one service (Form1): its name, a light for its state and the Iniciar, Detener, Reiniciar
''' and Logs commands, raised as events for the owner to carry out. Only Iniciado enables stopping and
''' restarting; any other state enables only starting.
''' </summary>
Public Class usrService

    Public Event Logs(ByVal Nombre As String)
    Public Event Detener(ByRef sender As Object, ByVal Nombre As String)
    Public Event Iniciar(ByRef sender As Object, ByVal Nombre As String)
    Public Event Reiniciar(ByRef sender As Object, ByVal Nombre As String)

    Private _Estado As String

    Public Property Nombre As String
        Get
            Return lblNombre.Text
        End Get
        Set(value As String)
            lblNombre.Text = value
        End Set
    End Property

    Public Property Estado As String
        Get
            Return _Estado
        End Get
        Set(value As String)
            _Estado = value
            Dim iniciado As Boolean = (value = "Iniciado")
            PictureBox1.Image = If(iniciado, My.Resources.circle_green, My.Resources.circle_red)
            btnIniciar.Enabled = Not iniciado
            btnDetener.Enabled = iniciado
            btnReiniciar.Enabled = iniciado
        End Set
    End Property

    Private Sub btnIniciar_Click(sender As System.Object, e As System.EventArgs) Handles btnIniciar.Click
        RaiseEvent Iniciar(Me, Nombre)
    End Sub

    Private Sub btnDetener_Click(sender As System.Object, e As System.EventArgs) Handles btnDetener.Click
        RaiseEvent Detener(Me, Nombre)
    End Sub

    Private Sub btnReiniciar_Click(sender As System.Object, e As System.EventArgs) Handles btnReiniciar.Click
        RaiseEvent Reiniciar(Me, Nombre)
    End Sub

    Private Sub btnLogs_Click(sender As System.Object, e As System.EventArgs) Handles btnLogs.Click
        RaiseEvent Logs(Nombre)
    End Sub

End Class
