''' <summary>
''' Side bar of ctrMenuGral: one button per module, one under the other.
''' </summary>
Public Class ctrBarraLateral
    Inherits UserControl

    ''' <summary>
    ''' Raised with the module name and colours of the button clicked.
    ''' </summary>
    Public Event CickBoton(ByVal Nombre As String, ByVal ColorFondo As ModGeneral.Fondo, ByVal colorLetras As ModGeneral.ColorLetras)

    Private Botones As New List(Of Button)
    Private Tip As New ToolTip

    Public Sub AgregarBoton(ByVal Nombre As String, ByVal Descripcion As String, ByVal Imagen As Image, ByVal Fondo As ModGeneral.Fondo, ByVal ColorLetras As ModGeneral.ColorLetras)
        Dim btn As New Button
        btn.Name = Nombre
        btn.Text = Nombre
        btn.Image = Imagen
        btn.TextImageRelation = TextImageRelation.ImageAboveText
        btn.FlatStyle = FlatStyle.Flat
        btn.FlatAppearance.BorderSize = 0
        btn.BackColor = ModGeneral.ColorFondo(Fondo)
        btn.ForeColor = ModGeneral.ColorLtras(ColorLetras)
        btn.Height = 90
        If Descripcion <> "" Then Tip.SetToolTip(btn, Descripcion)
        AddHandler btn.Click, Sub() RaiseEvent CickBoton(Nombre, Fondo, ColorLetras)
        Botones.Add(btn)
        Controls.Add(btn)
    End Sub

    ''' <summary>
    ''' Stacks the buttons from the top in the order they were added, as wide as the bar.
    ''' </summary>
    Public Sub AcomodaBotones()
        Dim y As Integer = 0
        For Each btn As Button In Botones
            btn.SetBounds(0, y, ClientSize.Width, btn.Height)
            btn.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            y += btn.Height + 2
        Next
    End Sub
End Class
