''' <summary>
''' Side-menu button. The control's own BackColor acts as the border and shows through its Padding,
''' which is non-zero only while the mouse hovers.
''' </summary>
Public Class ctrBotonFijo
    ''' <summary>
    ''' Evento cuando el botón a recibido mouse over
    ''' </summary>
    Public Event ApuntaMouse(ByVal Nombre As String, ByVal locacion As Point, ByVal tamaño As Size, ByVal colorboton As Color, ByVal colorborde As Color, ByVal colorletra As Color, ByVal TamBorde As Integer)
    ''' <summary>
    ''' Evento encaso que el mouse se salga del botón
    ''' </summary>
    Public Event DesapuntaMouse()
    ''' <summary>
    ''' Evento si el botón es seleccionado
    ''' </summary>
    Public Event Seleccion(ByVal Nombre As String)
    ''' <summary>
    ''' Variables propias del control
    ''' </summary>
    Private _tamBorde As Integer
    Private _texto As String
    Private _imagen, _imagenSeleccionada As Image
    Private _Seleccionado As Boolean
    Private _ColorLetra As Color
    ''' <summary>
    ''' Pone el color del borde
    ''' </summary>
    ''' <value>A color</value>
    Public WriteOnly Property ColorBorde() As Color
        Set(ByVal value As Color)
            ' The border colour is this control's background, visible around the docked inner
            ' button wherever Padding is non-zero.
            Me.BackColor = value
        End Set
    End Property
    ''' <summary>
    ''' Pone el texto del botón
    ''' </summary>
    ''' <value>A String</value>
    Public Property Texto() As String
        Get
            ' Texto is never drawn on the button. It is only the name passed with ApuntaMouse and
            ' Seleccion.
            Return _texto
        End Get
        Set(ByVal value As String)
            _texto = value
        End Set
    End Property
    ''' <summary>
    ''' Pone el color del fondo del botón
    ''' </summary>
    ''' <value>A color</value>
    Public WriteOnly Property ColorBoton() As Color
        Set(ByVal value As Color)
            ' Hover and press colours match the back colour, so the flat button never changes
            ' shade.
            Button1.BackColor = value
            Button1.FlatAppearance.MouseDownBackColor = value
            Button1.FlatAppearance.MouseOverBackColor = value
        End Set
    End Property
    ''' <summary>
    ''' Pone la imagen del botón
    ''' </summary>
    ''' <value>An image</value>
    Public WriteOnly Property Imagen() As Image
        Set(ByVal value As Image)
            _imagen = value
        End Set
    End Property
    ''' <summary>
    ''' pone la imagen seleccionada
    ''' </summary>
    ''' <value>An image</value>
    Public WriteOnly Property ImagenSeleccionada() As Image
        Set(ByVal value As Image)
            _imagenSeleccionada = value
        End Set
    End Property
    ''' <summary>
    ''' Pone el color de la letra
    ''' </summary>
    ''' <value>A color</value>
    Public WriteOnly Property ColorLetra() As Color
        Set(ByVal value As Color)
            _ColorLetra = value
        End Set
    End Property
    ''' <summary>
    ''' Pone cual es el botón que está seleccionado
    ''' </summary>
    ''' <value>A boolean</value>
    Public Property Seleccionado() As Boolean
        Get
            Return _Seleccionado
        End Get
        Set(ByVal value As Boolean)
            ' If Imagen or ImagenSeleccionada was never set, this clears the designer's image.
            ' Setting this property raises no event.
            If value = False Then
                Button1.Image = _imagen
            Else
                Button1.Image = _imagenSeleccionada
            End If
            _Seleccionado = value
        End Set
    End Property

    Public Property TamañoBorde() As Integer
        Get
            Return _tamBorde
        End Get
        Set(ByVal value As Integer)
            _tamBorde = value
            ' Clears any hover border. The new size only shows on the next hover.
            Me.Padding = New Padding(0)
        End Set
    End Property

    Private Sub Button1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseHover
        ' The border goes on the left, top and bottom; the right side stays 0.
        Me.Padding = New Padding(_tamBorde, _tamBorde, 0, _tamBorde)
        ' The location is in the parent's parent's coordinates. For example, parent at (10,100)
        ' and control at (0,68) gives (10,168). Throws if the control has no parent.
        RaiseEvent ApuntaMouse(_texto, New Point(Me.Parent.Location.X + Me.Location.X, Me.Parent.Location.Y + Me.Location.Y), Me.Size, Button1.BackColor, Me.BackColor, _ColorLetra, _tamBorde)
    End Sub

    Private Sub Button1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseLeave
        Me.Padding = New Padding(0)
        RaiseEvent DesapuntaMouse()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A click on the already selected button does nothing. Only the owner can deselect it, by
        ' setting Seleccionado to False.
        If _Seleccionado = False Then
            Seleccionado = True
            RaiseEvent Seleccion(_texto)
        End If
    End Sub
End Class
