''' <summary>
''' Splash shown inside ctrMenuGral while a module loads: the module's colour and image for
''' Segundos seconds, then Carga hands the module form back to the shell.
''' </summary>
Public Class ctrPresentacion
    Inherits Form

    Public Event Carga(ByVal frm As Form)

    Public Property Segundos As Integer
    Public Property frm As Form

    Private pic As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.CenterImage}
    Private WithEvents Reloj As New Timer

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        ShowInTaskbar = False
        pic.BackColor = Color.Transparent
        Controls.Add(pic)
    End Sub

    Public WriteOnly Property ColorFondo As ModGeneral.Fondo
        Set(value As ModGeneral.Fondo)
            BackColor = ModGeneral.ColorFondo(value)
        End Set
    End Property

    Public WriteOnly Property ImagenIcono As Image
        Set(value As Image)
            pic.Image = value
        End Set
    End Property

    Public Sub ActivarTimer()
        Reloj.Interval = Math.Max(1, Segundos * 1000)
        Reloj.Start()
    End Sub

    Private Sub Reloj_Tick(sender As Object, e As EventArgs) Handles Reloj.Tick
        Reloj.Stop()
        RaiseEvent Carga(frm)
    End Sub
End Class
