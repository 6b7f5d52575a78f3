''' <summary>
''' Arranges tile buttons (btnMosaico8) in the tlpMenu table, gives each a cell span by its style,
''' and passes their clicks up to the owner. Both AgregarBoton overloads subscribe to the tile's
''' ClickBoton and CambioTamaño events before adding it. A tile's later resize request therefore
''' re-spans it in place, and its click is raised again as this control's ClickBoton with the same
''' name and ID. Each addition switches the existing rows to AutoSize and appends one Absolute row.
''' Button1 hides or shows the whole tile area, and Escondido tracks which state it is in.
''' </summary>
Public Class mnuMosaicos
    Public Sub AgregarBoton(ByRef btn As btnMosaico8)
        AddHandler btn.ClickBoton, AddressOf BtnMosaico_ClickBoton
        AddHandler btn.CambioTamaño, AddressOf BtnMosaico_CambioTamaño
        ' Spans by style: Grande takes 4 columns by 2 rows, Mediano 2 by 2, and Pequeño 1 by 1.
        ' Any other Estilo value keeps the layout's default span.
        Select Case btn.Estilo
            Case btnMosaico8.Estilos.Estilo_Grande
                tlpMenu.SetColumnSpan(btn, 4)
                tlpMenu.SetRowSpan(btn, 2)
            Case btnMosaico8.Estilos.Estilo_Mediano
                tlpMenu.SetColumnSpan(btn, 2)
                tlpMenu.SetRowSpan(btn, 2)
            Case btnMosaico8.Estilos.Estilo_Pequeño
                tlpMenu.SetColumnSpan(btn, 1)
                tlpMenu.SetRowSpan(btn, 1)
        End Select
        tlpMenu.Controls.Add(btn)
        ' Every existing row becomes AutoSize so it fits its tallest tile. A new Absolute row,
        ' built with only a size type, is then appended as the trailing row, and the next addition
        ' turns it into AutoSize in turn.
        Dim row As RowStyle
        For Each row In tlpMenu.RowStyles
            row.SizeType = SizeType.AutoSize
        Next

        tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(Windows.Forms.SizeType.Absolute))
    End Sub

    ''' <summary>
    ''' Builds a tile from the given values and then lays it out exactly like the overload above.
    ''' Omitted texts, titles and values stay empty, and a missing Fuente2 becomes Arial 12.
    ''' </summary>
    Public Sub AgregarBoton(ByVal Nombre As String, ByVal ID As Integer, ByVal imagen As System.Drawing.Image, ByVal Texto1 As String, ByVal Estilo As btnMosaico8.Estilos, ByVal ColorFondo As btnMosaico8.Fondo, ByVal ColorLetras As btnMosaico8.ColorLetras, ByVal Fuente As Font, Optional ByVal CambiarEstilo As Boolean = False, Optional ByVal Texto2 As String = "", Optional ByVal Texto3 As String = "", Optional ByVal Titulo1 As String = "", Optional ByVal Titulo2 As String = "", Optional ByVal Titulo3 As String = "", Optional ByVal Titulo4 As String = "", Optional ByVal Valor1 As String = "", Optional ByVal Valor2 As String = "", Optional ByVal Valor3 As String = "", Optional ByVal Valor4 As String = "", Optional ByVal Fuente2 As Font = Nothing)
        Dim boton As btnMosaico8 = New btnMosaico8
        With boton
            .Nombre = Nombre
            .ID = ID
            .Imagen = imagen
            .Texto1 = Texto1
            .Texto2 = Texto2
            .Texto3 = Texto3

            .Titulo1 = Titulo1
            .Titulo2 = Titulo2
            .Titulo3 = Titulo3
            .Titulo4 = Titulo4
            .Valor1 = Valor1
            .Valor2 = Valor2
            .Valor3 = Valor3
            .Valor4 = Valor4

            .Estilo = Estilo
            .Color_Fondo = ColorFondo
            .Color_Letras = ColorLetras
            .Fuente = Fuente
            If Fuente2 Is Nothing Then
                .Fuente2 = New Font("Arial", 12)
            Else
                .Fuente2 = Fuente2
            End If
            ' AplicarEstilo runs only after every property, CambiarEstilo included, has been
            ' assigned, so it styles the tile from the complete set of values.
            .CambiarEstilo = CambiarEstilo
            .AplicarEstilo()
        End With
        AddHandler boton.ClickBoton, AddressOf BtnMosaico_ClickBoton
        AddHandler boton.CambioTamaño, AddressOf BtnMosaico_CambioTamaño
        Select Case boton.Estilo
            Case btnMosaico8.Estilos.Estilo_Grande
                tlpMenu.SetColumnSpan(boton, 4)
                tlpMenu.SetRowSpan(boton, 2)
            Case btnMosaico8.Estilos.Estilo_Mediano
                tlpMenu.SetColumnSpan(boton, 2)
                tlpMenu.SetRowSpan(boton, 2)
            Case btnMosaico8.Estilos.Estilo_Pequeño
                tlpMenu.SetColumnSpan(boton, 1)
                tlpMenu.SetRowSpan(boton, 1)
        End Select

        tlpMenu.Controls.Add(boton)
        Dim row As RowStyle
        For Each row In tlpMenu.RowStyles
            row.SizeType = SizeType.AutoSize
        Next

        tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(Windows.Forms.SizeType.Absolute))
    End Sub

    ''' <summary>
    ''' Write-only property that paints both the table and this control itself, so any area the
    ''' table does not cover shows the same color.
    ''' </summary>
    Public WriteOnly Property Fondo As Color
        Set(value As Color)
            tlpMenu.BackColor = value
            Me.BackColor = value
        End Set
    End Property
    Public Event ClickBoton(ByVal Nombre As String, ByVal ID As Integer)
    Public Event CambioTamaño(ByVal Sender As Object, ByVal Tam As Integer)

    ''' <summary>
    ''' Tam becomes the column span, and the row span equals Tam except that 4 maps to 2 rows. So
    ''' Tam=4 gives 4 by 2 (the Grande shape), Tam=2 gives 2 by 2, and Tam=1 gives 1 by 1.
    ''' </summary>
    Private Sub BtnMosaico_CambioTamaño(ByVal Sender As Object, ByVal Tam As Integer)
        tlpMenu.SetColumnSpan(Sender, Tam)
        If Tam = 4 Then
            tlpMenu.SetRowSpan(Sender, 2)
        Else
            tlpMenu.SetRowSpan(Sender, Tam)
        End If

    End Sub

    ''' <summary>
    ''' Raises the tile's click again unchanged, so owners subscribe once here rather than to each
    ''' tile.
    ''' </summary>
    Private Sub BtnMosaico_ClickBoton(ByVal Nombre As String, ByVal ID As Integer)
        RaiseEvent ClickBoton(Nombre, ID)
    End Sub

    ''' <summary>
    ''' Escondido is True while tlpMenu is hidden. The button then shows the right arrow, and the
    ''' left arrow while the menu is visible.
    ''' </summary>
    Dim Escondido As Boolean = False
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not Escondido Then
            Escondido = True
            Me.Button1.Image = My.Resources.arrowhead_right
            tlpMenu.Visible = False
        Else
            Escondido = False
            Me.Button1.Image = My.Resources.arrowhead_left
            tlpMenu.Visible = True
        End If
    End Sub

End Class
