''' <summary>
''' Presents one inner button, btnNuevo, as a menu-bar entry: write-only properties copy image,
''' text, font and colors onto it, and its click is forwarded as ClickBoton.
''' </summary>
Public Class btnBarraMenus


    Public Event ClickBoton(ByVal Nombre As String)
    Public WriteOnly Property Imagen() As Image
        Set(ByVal value As Image)
            btnNuevo.Image = value
        End Set
    End Property
    Public WriteOnly Property Texto() As String
        Set(ByVal value As String)
            btnNuevo.Text = value
        End Set
    End Property
    Public WriteOnly Property FuenteTexto() As Font
        Set(ByVal value As Font)
            btnNuevo.Font = value
        End Set
    End Property
    Public WriteOnly Property Color() As Color
        Set(ByVal value As Color)
            Me.BackColor = value
            ' The user control's own background is painted too, so any area around the button
            ' matches it.
            btnNuevo.BackColor = value
        End Set
    End Property
    Public WriteOnly Property ColorLetras() As Color
        Set(ByVal value As Color)
            btnNuevo.ForeColor = value
        End Set
    End Property

    Public Sub New()

        InitializeComponent()
        btnNuevo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
    End Sub


    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' Handlers receive the caption, so entries that share a Texto cannot be told apart.
        RaiseEvent ClickBoton(btnNuevo.Text)
    End Sub
End Class
