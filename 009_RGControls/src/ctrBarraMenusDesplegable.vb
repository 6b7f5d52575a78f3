''' <summary>
''' Vertical side menu of ctrBotonFijo buttons. Choosing one deselects the others and raises
''' Click_Boton with its Texto; pointing at one shows its Texto beside it, since the button itself
''' only draws its image.
''' </summary>
Public Class ctrBarraMenusDesplegable
    Inherits UserControl

    Public Event Click_Boton(ByVal Nombre As String)

    Private Botones As New List(Of ctrBotonFijo)
    Private Tip As New ToolTip

    Public Sub New()
        AutoScroll = True
    End Sub

    ''' <summary>
    ''' Buttons stack from the top in the order they are added.
    ''' </summary>
    Public Sub AgregarBoton(ByVal btn As ctrBotonFijo)
        btn.Dock = DockStyle.Top
        Botones.Add(btn)
        Controls.Add(btn)
        btn.BringToFront()
        AddHandler btn.Seleccion, AddressOf Seleccion
        AddHandler btn.ApuntaMouse, Sub(Nombre As String, locacion As Point, tamaño As Size, colorboton As Color, colorborde As Color, colorletra As Color, TamBorde As Integer) Tip.Show(Nombre, btn, tamaño.Width, 0)
        AddHandler btn.DesapuntaMouse, Sub() Tip.Hide(btn)
    End Sub

    Private Sub Seleccion(ByVal Nombre As String)
        For Each b As ctrBotonFijo In Botones
            If b.Texto <> Nombre Then b.Seleccionado = False
        Next
        RaiseEvent Click_Boton(Nombre)
    End Sub
End Class
