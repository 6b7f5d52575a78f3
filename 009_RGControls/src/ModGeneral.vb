''' <summary>
''' Colour schemes shared by the bars, tiles and module windows, and the colours they stand for.
''' </summary>
Public Module ModGeneral

    ''' <summary>
    ''' Numeric values follow declaration order, from Azul = 0 to FONDO_4 = 15. Inserting or
    ''' reordering members changes which colour a stored or cast number maps to.
    ''' </summary>
    Public Enum Fondo
        Azul
        Verde
        Blanco
        Negro
        Rojo
        Naranja
        Morado
        Amarillo
        SteelAzul
        Cafe
        Verde2
        Gris
        Celeste
        FondoVerde
        Dorado
        FONDO_4
    End Enum

    ''' <summary>
    ''' Values follow declaration order: Blanco = 0, Negro = 1, LETRA_4 = 2. ColorLtras turns each
    ''' one into a Color.
    ''' </summary>
    Public Enum ColorLetras
        Blanco
        Negro
        LETRA_4
    End Enum

    Public Enum TipoPantalla
        Completa
        Ventana
    End Enum

    ''' <summary>
    ''' Has one case per Fondo member. A number cast to Fondo outside 0–15 matches no case, so the
    ''' function ends without Return and yields the default Color, Color.Empty.
    ''' </summary>
    Public Function ColorFondo(valor As Fondo) As Color
        Select Case valor
            Case Fondo.Azul
                Return Color.FromArgb(38, 114, 236)
            Case Fondo.Blanco
                Return Color.White
            Case Fondo.Rojo
                Return Color.FromArgb(172, 25, 61)
            Case Fondo.Negro
                Return Color.Black
            Case Fondo.Verde
                Return Color.FromArgb(0, 138, 0)
            Case Fondo.Verde2
                Return Color.FromArgb(0, 193, 63)
            Case Fondo.Naranja
                Return Color.FromArgb(210, 71, 38)
            Case Fondo.Morado
                Return Color.FromArgb(140, 0, 149)
            Case Fondo.Amarillo
                Return Color.FromArgb(198, 148, 8)
            Case Fondo.Cafe
                Return Color.FromArgb(194, 125, 79)
            Case Fondo.SteelAzul
                Return Color.CadetBlue
            Case Fondo.Gris
                Return Color.LightGray
            Case Fondo.Celeste
                Return Color.FromArgb(27, 161, 226)
            Case Fondo.FondoVerde
                Return Color.FromArgb(0, 100, 60)
            Case Fondo.Dorado
                Return Color.FromArgb(184, 134, 11)
            ' FONDO_4 gives a near-black grey, ARGB 255, 45, 45, 48.
            Case Fondo.FONDO_4
                Return Color.FromArgb(45, 45, 48)
        End Select
    End Function

    ''' <summary>
    ''' Same shape as ColorFondo. A value outside 0–2 returns Color.Empty.
    ''' </summary>
    Public Function ColorLtras(valor As ColorLetras) As Color
        Select Case valor
            Case ColorLetras.Blanco
                Return Color.White
            Case ColorLetras.Negro
                Return Color.Black
            Case ColorLetras.LETRA_4
                Return Color.Gainsboro
        End Select
    End Function

End Module
