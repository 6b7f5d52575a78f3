''' <summary>
''' Options panel at the right of ctrMenuGral: lock (close session), full screen and exit.
''' Entro and Salio tell when the pointer comes into and leaves the panel.
''' </summary>
Public Class ctrBarraOpciones
    Inherits UserControl

    Public Event Bloqueo()
    Public Event Pantalla()
    Public Event Salir()
    Public Event Entro()
    Public Event Salio()

    Public Sub New()
        Width = 150
        BackColor = Color.FromArgb(45, 45, 48)
        Dim lista As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown}
        lista.Controls.Add(Boton("Bloquear", Sub() RaiseEvent Bloqueo()))
        lista.Controls.Add(Boton("Pantalla", Sub() RaiseEvent Pantalla()))
        lista.Controls.Add(Boton("Salir", Sub() RaiseEvent Salir()))
        Controls.Add(lista)
        AddHandler lista.MouseEnter, AddressOf Entrando
        AddHandler lista.MouseLeave, AddressOf Saliendo
    End Sub

    Private Function Boton(texto As String, accion As Action) As Button
        Dim btn As New Button With {.Name = texto, .Text = texto, .Width = 140, .Height = 60, .FlatStyle = FlatStyle.Flat, .ForeColor = Color.White}
        AddHandler btn.Click, Sub() accion()
        AddHandler btn.MouseEnter, AddressOf Entrando
        AddHandler btn.MouseLeave, AddressOf Saliendo
        Return btn
    End Function

    Private Sub Entrando(sender As Object, e As EventArgs) Handles Me.MouseEnter
        RaiseEvent Entro()
    End Sub

    ''' <summary>
    ''' Moving from the panel onto one of its buttons is not leaving it.
    ''' </summary>
    Private Sub Saliendo(sender As Object, e As EventArgs) Handles Me.MouseLeave
        If Not ClientRectangle.Contains(PointToClient(Cursor.Position)) Then RaiseEvent Salio()
    End Sub
End Class
