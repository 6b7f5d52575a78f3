' Draws a clickable tile whose content is a TableLayoutPanel rebuilt inside panelbase for the size
' chosen in Estilo. On load, AplicarEstilo sizes the control, paints the background from
' Color_Fondo and inserts the first layout. For the medium and large sizes it also enables Timer1,
' whose ticks call AplicarEstiloTiempo to swap between two layouts, using _EstiloActual as a 0/1
' flag. Every generated child gets the same mouse handlers, so a click anywhere on the tile raises
' ClickBoton; hovering pauses the swapping and leaving resumes it. A right click with
' CambiarEstilo set shows Button1, which moves to the next size, rebuilds the tile and raises
' CambioTamaño.
Imports RG.Funciones

''' <summary>
''' The properties below only store values; layouts read them when they are built, so a change shows
''' only after the next AplicarEstilo call or timer tick.
''' </summary>
Public Class btnMosaico8

#Region "Eventos"
    ''' <summary>
    ''' Raised for any click that is not a right click, on the tile or on any generated child,
    ''' carrying Nombre and ID as they are at that moment.
    ''' </summary>
    Public Event ClickBoton(ByVal Nombre As String, ByVal ID As Integer)
    ''' <summary>
    ''' Raised by Button1_Click after the tile has been rebuilt at its new size, so handlers already
    ''' see the new Size; Tam is 1 for small, 2 for medium and 4 for large.
    ''' </summary>
    Public Event CambioTamaño(Sender As Object, Tam As Integer)
#End Region

#Region "Enumeraciones"
    ''' <summary>
    ''' Background choices turned into a Color by ColorFondo; Personalizado returns whatever
    ''' Color_Fondo_Personalizado holds.
    ''' </summary>
    Enum Fondo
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
        Personalizado
    End Enum
    ''' <summary>
    ''' Text colour choices turned into a Color by ColorLtras; Personalizado returns
    ''' Color_Letras_Personalizado.
    ''' </summary>
    Enum ColorLetras
        Blanco
        Negro
        Personalizado
    End Enum
    ''' <summary>
    ''' The explicit values 0 to 2 are what AplicarEstilo, AplicarEstiloTiempo and Button1_Click
    ''' switch on; any other value reaches their Case Else or no case at all.
    ''' </summary>
    Enum Estilos
        Estilo_Pequeño = 0
        Estilo_Mediano = 1
        Estilo_Grande = 2
    End Enum
#End Region
#Region "Variables"
    ''' <summary>
    ''' Alternation flag: 0 means the next tick shows the alternate layout (Estilo22 or Estilo32), 1
    ''' means it returns to the primary one (Estilo2 or Estilo3).
    ''' </summary>
    Private _EstiloActual As Integer
#End Region


#Region "Estilos"
    ''' <summary>
    ''' Small layout: a single 100% by 100% cell holding only the image. The picture and the panel
    ''' both need the handlers because a child control receives its own mouse events, not the
    ''' handlers attached to the tile behind it.
    ''' </summary>
    Public Function Estilo1() As Control
        Dim pic As PictureBox

        Dim tlp As New TableLayoutPanel
        tlp.ColumnStyles.Clear()
        tlp.RowStyles.Clear()
        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        tlp.Dock = DockStyle.Fill


        pic = New PictureBox
        pic.Image = Me.Imagen
        pic.SizeMode = PictureBoxSizeMode.StretchImage
        ' StretchImage scales any source image into exactly 32 by 32, whatever its own dimensions.
        pic.Size = New Size(32, 32)
        ' With no anchors, the table centres the picture in its cell instead of stretching it.
        pic.Anchor = AnchorStyles.None

        AddHandler pic.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler pic.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler pic.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler pic.MouseLeave, AddressOf btnMosaico_MouseLeave
        AddHandler pic.MouseUp, AddressOf btnMosaico_MouseUp

        AddHandler tlp.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler tlp.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler tlp.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler tlp.MouseLeave, AddressOf btnMosaico_MouseLeave
        AddHandler tlp.MouseUp, AddressOf btnMosaico_MouseUp

        ' Adding the picture at column 0, row 0 of the one-cell grid; the panel itself is returned
        ' for the caller to place in panelbase.
        tlp.Controls.Add(pic, 0, 0)
        Return tlp

    End Function
    ''' <summary>
    ''' Primary medium layout, a 2 by 2 grid. Column 0 and row 0 take all remaining space while
    ''' column 1 and row 1 shrink to the label. The picture spans both columns of the top row and
    ''' Texto2 sits in the bottom-right cell.
    ''' </summary>
    Public Function Estilo2() As Control
        Dim pic As PictureBox
        Dim lab As Label

        Dim tlp As New TableLayoutPanel
        tlp.ColumnStyles.Clear()
        tlp.RowStyles.Clear()

        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        ' The 50 has no effect here, because WinForms ignores the size value when SizeType is
        ' AutoSize.
        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize, 50))

        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        tlp.RowStyles.Add(New RowStyle(SizeType.AutoSize, 50))

        pic = New PictureBox
        pic.Image = Me.Imagen
        pic.SizeMode = PictureBoxSizeMode.StretchImage
        pic.Size = New Size(60, 60)
        pic.Anchor = AnchorStyles.None

        lab = New Label
        lab.Text = Texto2
        ' The colour is resolved each time a layout is built, so a change to Color_Letras shows on
        ' the next rebuild.
        lab.ForeColor = ColorLtras(Color_Letras)
        lab.Font = Fuente
        lab.AutoSize = True
        lab.TextAlign = ContentAlignment.TopCenter
        ' Anchoring only to the left keeps the auto-sized label at its natural size against the
        ' left edge of its cell.
        lab.Anchor = AnchorStyles.Left

        tlp.Controls.Add(pic, 0, 0)
        tlp.Controls.Add(lab, 1, 1)
        ' Spanning both columns centres the picture across the full width of the tile rather than
        ' only in the wide column.
        tlp.SetColumnSpan(pic, 2)
        tlp.Dock = DockStyle.Fill

        AddHandler pic.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler tlp.MouseClick, AddressOf btnMosaico_MouseClick

        AddHandler pic.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler pic.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler pic.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler pic.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler lab.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler tlp.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler tlp.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler tlp.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler tlp.MouseLeave, AddressOf btnMosaico_MouseLeave

        Return tlp

    End Function
    ''' <summary>
    ''' Alternate medium layout shown by AplicarEstiloTiempo: the auto-sized column comes first, so
    ''' Texto1 sits bottom-left instead of Texto2 bottom-right. This way each tick visibly swaps
    ''' both the caption text and its side.
    ''' </summary>
    Public Function Estilo22() As Control
        Dim pic As PictureBox
        Dim lab As Label

        Dim tlp As New TableLayoutPanel
        tlp.ColumnStyles.Clear()
        tlp.RowStyles.Clear()

        ' Reversed column order compared with Estilo2: column 0 fits the label and column 1 takes
        ' the remaining width.
        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize, 50))
        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))

        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 100))
        tlp.RowStyles.Add(New RowStyle(SizeType.AutoSize, 50))

        pic = New PictureBox
        pic.Image = Me.Imagen
        pic.SizeMode = PictureBoxSizeMode.StretchImage
        pic.Size = New Size(60, 60)
        pic.Anchor = AnchorStyles.None

        lab = New Label
        lab.Text = Texto1
        lab.ForeColor = ColorLtras(Color_Letras)
        lab.Font = Fuente
        lab.AutoSize = True
        lab.TextAlign = ContentAlignment.TopCenter
        lab.Anchor = AnchorStyles.Left

        tlp.Controls.Add(pic, 0, 0)
        tlp.Controls.Add(lab, 0, 1)
        tlp.SetColumnSpan(pic, 2)
        tlp.Dock = DockStyle.Fill

        AddHandler pic.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler tlp.MouseClick, AddressOf btnMosaico_MouseClick


        AddHandler pic.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler pic.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler pic.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler pic.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler lab.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler tlp.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler tlp.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler tlp.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler tlp.MouseLeave, AddressOf btnMosaico_MouseLeave

        Return tlp

    End Function
    ''' <summary>
    ''' Primary large layout: the picture fills column 0 across all three rows and Texto1, Texto2
    ''' and Texto3 are stacked in column 1.
    ''' </summary>
    Public Function Estilo3() As Control
        Dim pic As PictureBox
        Dim lab As Label
        Dim lab2 As Label
        Dim lab3 As Label

        Dim tlp As New TableLayoutPanel
        tlp.ColumnStyles.Clear()
        tlp.RowStyles.Clear()

        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize, 50))

        ' Percent rows are shared in proportion to their values, so three rows at 50 each get one
        ' third of the height.
        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
        tlp.RowStyles.Add(New RowStyle(SizeType.Percent, 50))

        pic = New PictureBox
        pic.Image = Me.Imagen
        pic.SizeMode = PictureBoxSizeMode.StretchImage
        pic.Size = New Size(80, 70)
        pic.Anchor = AnchorStyles.None

        lab = New Label
        lab.Text = Texto1
        lab.ForeColor = ColorLtras(Color_Letras)
        lab.Font = Fuente
        lab.AutoSize = True
        lab.TextAlign = ContentAlignment.MiddleCenter
        lab.Anchor = AnchorStyles.Left

        lab2 = New Label
        With lab2
            .Text = Texto2
            .ForeColor = ColorLtras(Color_Letras)
            .Font = Fuente
            .AutoSize = True
            .TextAlign = ContentAlignment.MiddleCenter
            .Anchor = AnchorStyles.Left
        End With

        lab3 = New Label
        With lab3
            .Text = Texto3
            .ForeColor = ColorLtras(Color_Letras)
            .Font = Fuente
            .AutoSize = True
            .TextAlign = ContentAlignment.MiddleCenter
            .Anchor = AnchorStyles.Left
        End With

        tlp.Controls.Add(pic, 0, 0)
        tlp.Controls.Add(lab, 1, 0)
        tlp.Controls.Add(lab2, 1, 1)
        tlp.Controls.Add(lab3, 1, 2)
        ' Spanning the three rows lets the picture centre vertically against the whole stack of
        ' labels.
        tlp.SetRowSpan(pic, 3)
        tlp.Dock = DockStyle.Fill

        AddHandler pic.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab2.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab3.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler tlp.MouseClick, AddressOf btnMosaico_MouseClick

        AddHandler pic.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler pic.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler pic.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler pic.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler lab.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler tlp.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler tlp.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler tlp.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler tlp.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler lab2.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab2.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab2.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab2.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler lab3.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab3.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab3.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab3.MouseLeave, AddressOf btnMosaico_MouseLeave

        Return tlp

    End Function
    ''' <summary>
    ''' Alternate large layout with no picture: four equal 25% columns, Titulo1 to Titulo4 in row 0
    ''' above Valor1 to Valor4 in row 1. It uses Fuente2 rather than Fuente.
    ''' </summary>
    Public Function Estilo32() As Control
        Dim lab As Label
        Dim lab2 As Label
        Dim lab3 As Label
        Dim lab4 As Label
        Dim lab5 As Label
        Dim lab6 As Label
        Dim lab7 As Label
        Dim lab8 As Label

        Dim tlp As New TableLayoutPanel
        tlp.ColumnStyles.Clear()
        tlp.RowStyles.Clear()

        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25))
        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25))
        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25))
        tlp.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25))

        ' Both rows fit their labels, so the two lines stay together at the top instead of
        ' spreading over the tile's height.
        tlp.RowStyles.Add(New RowStyle(SizeType.AutoSize, 50))
        tlp.RowStyles.Add(New RowStyle(SizeType.AutoSize, 50))

        lab = New Label
        lab.Text = Titulo1
        lab.ForeColor = ColorLtras(Color_Letras)
        lab.Font = Fuente2
        lab.AutoSize = True
        lab.TextAlign = ContentAlignment.MiddleCenter
        lab.Anchor = AnchorStyles.Left

        lab2 = New Label
        With lab2
            .Text = Titulo2
            .ForeColor = ColorLtras(Color_Letras)
            .Font = Fuente2
            .AutoSize = True
            .TextAlign = ContentAlignment.MiddleCenter
            .Anchor = AnchorStyles.Left
        End With
        lab3 = New Label
        With lab3
            .Text = Titulo3
            .ForeColor = ColorLtras(Color_Letras)
            .Font = Fuente2
            .AutoSize = True
            .TextAlign = ContentAlignment.MiddleCenter
            .Anchor = AnchorStyles.Left
        End With


        lab4 = New Label
        With lab4
            .Text = Titulo4
            .ForeColor = ColorLtras(Color_Letras)
            .Font = Fuente2
            .AutoSize = True
            .TextAlign = ContentAlignment.MiddleCenter
            .Anchor = AnchorStyles.Left
        End With

        lab5 = New Label
        With lab5
            .Text = Valor1
            .ForeColor = ColorLtras(Color_Letras)
            .Font = Fuente2
            .AutoSize = True
            .TextAlign = ContentAlignment.MiddleCenter
            .Anchor = AnchorStyles.Left
        End With
        lab6 = New Label
        With lab6
            .Text = Valor2
            .ForeColor = ColorLtras(Color_Letras)
            .Font = Fuente2
            .AutoSize = True
            .TextAlign = ContentAlignment.MiddleCenter
            .Anchor = AnchorStyles.Left
        End With
        lab7 = New Label
        With lab7
            .Text = Valor3
            .ForeColor = ColorLtras(Color_Letras)
            .Font = Fuente2
            .AutoSize = True
            .TextAlign = ContentAlignment.MiddleCenter
            .Anchor = AnchorStyles.Left
        End With
        lab8 = New Label
        With lab8
            .Text = Valor4
            .ForeColor = ColorLtras(Color_Letras)
            .Font = Fuente2
            .AutoSize = True
            .TextAlign = ContentAlignment.MiddleCenter
            .Anchor = AnchorStyles.Left
        End With

        tlp.Controls.Add(lab, 0, 0)
        tlp.Controls.Add(lab2, 1, 0)
        tlp.Controls.Add(lab3, 2, 0)
        tlp.Controls.Add(lab4, 3, 0)

        tlp.Controls.Add(lab5, 0, 1)
        tlp.Controls.Add(lab6, 1, 1)
        tlp.Controls.Add(lab7, 2, 1)
        tlp.Controls.Add(lab8, 3, 1)

        tlp.Dock = DockStyle.Fill

        ' Every one of the eight labels and the panel gets the handlers, so a click on any cell
        ' raises ClickBoton like a click on the tile.
        AddHandler tlp.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab.MouseClick, AddressOf btnMosaico_MouseClick

        AddHandler lab.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler tlp.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler tlp.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler tlp.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler tlp.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler lab2.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab2.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab2.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab2.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab2.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler lab3.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab3.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab3.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab3.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab3.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler lab4.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab4.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab4.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab4.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab4.MouseLeave, AddressOf btnMosaico_MouseLeave


        AddHandler lab5.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab5.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab5.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab5.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab5.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler lab6.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab6.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab6.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab6.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab6.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler lab7.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab7.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab7.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab7.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab7.MouseLeave, AddressOf btnMosaico_MouseLeave

        AddHandler lab8.MouseClick, AddressOf btnMosaico_MouseClick
        AddHandler lab8.MouseUp, AddressOf btnMosaico_MouseUp
        AddHandler lab8.MouseDown, AddressOf btnMosaico_MouseDown
        AddHandler lab8.MouseHover, AddressOf btnMosaico_MouseHover
        AddHandler lab8.MouseLeave, AddressOf btnMosaico_MouseLeave

        Return tlp
    End Function
    ''' <summary>
    ''' Full rebuild, called on load and after a size change. It resets the alternation flag,
    ''' empties panelbase, repaints the background and stops Timer1. Only the medium and large cases
    ''' turn the timer back on, so a small tile never alternates.
    ''' </summary>
    Public Sub AplicarEstilo()

        ' Resetting here means the first tick after any rebuild always moves to the alternate
        ' layout.
        _EstiloActual = 0
        ' Clear only detaches the previous layout; the disposal loop in AplicarEstiloTiempo is not
        ' repeated here.
        panelbase.Controls.Clear()
        Me.BackColor = ColorFondo(Color_Fondo)
        Timer1.Enabled = False

        Select Case Estilo

            Case Estilos.Estilo_Pequeño
                ' Fixed outer sizes per style: 50x50 small, 105x105 medium and 214x100 large.
                Me.Size = New Size(50, 50)
                panelbase.Controls.Add(Estilo1())

            Case Estilos.Estilo_Mediano
                Me.Size = New Size(105, 105)
                Timer1.Enabled = True
                panelbase.Controls.Add(Estilo2())

            Case Estilos.Estilo_Grande
                Me.Size = New Size(214, 100)
                Timer1.Enabled = True
                panelbase.Controls.Add(Estilo3())
            ' An out-of-range Estilo only resizes the tile, leaving panelbase empty.
            Case Else
                Me.Size = New Size(50, 50)
        End Select
    End Sub
    ''' <summary>
    ''' Timer step that swaps layouts. Example for medium after AplicarEstilo: flag 0, so tick 1
    ''' shows Estilo22 and sets 1, tick 2 shows Estilo2 and sets 0, and so on. Large does the same
    ''' with Estilo32 and Estilo3.
    ''' </summary>
    Private Sub AplicarEstiloTiempo()

        ' Walking backwards because disposing a control also removes it from its parent's Controls
        ' collection; a forward loop would skip every other item as the indexes shift.
        For i As Integer = panelbase.Controls.Count - 1 To 0 Step -1
            panelbase.Controls(i).Dispose()
        Next
        panelbase.Controls.Clear()
        ' Repainting here restores Color_Fondo if a mouse press left the tile gray, and picks up
        ' any change to Color_Fondo.
        Me.BackColor = ColorFondo(Color_Fondo)
        Select Case Estilo

            Case Estilos.Estilo_Mediano
                Me.Size = New Size(105, 105)
                If _EstiloActual = 0 Then
                    panelbase.Controls.Add(Estilo22())
                    _EstiloActual = 1
                Else
                    panelbase.Controls.Add(Estilo2())
                    _EstiloActual = 0
                End If


            Case Estilos.Estilo_Grande
                Me.Size = New Size(214, 100)
                If _EstiloActual = 0 Then
                    panelbase.Controls.Add(Estilo32())
                    _EstiloActual = 1
                Else
                    panelbase.Controls.Add(Estilo3())
                    _EstiloActual = 0
                End If
            ' Small has no alternate layout, so a tick while Estilo is small only resizes the tile
            ' and leaves the panel empty until AplicarEstilo runs.
            Case Else
                Me.Size = New Size(50, 50)
        End Select
    End Sub
#End Region
#Region "Propiedades"
    Private _Imagen As Image
    ''' <summary>
    ''' Image shared by the picture boxes of Estilo1, Estilo2, Estilo22 and Estilo3; Estilo32 does
    ''' not use it.
    ''' </summary>
    Public Property Imagen() As Image
        Get
            Return _Imagen
        End Get
        Set(ByVal value As Image)
            _Imagen = value
        End Set
    End Property

    Private _Texto1 As String
    ''' <summary>
    ''' Caption shown by Estilo22 and as the first line of Estilo3.
    ''' </summary>
    Public Property Texto1() As String
        Get
            Return _Texto1
        End Get
        Set(ByVal value As String)
            _Texto1 = value
        End Set
    End Property

    Private _Texto2 As String
    ''' <summary>
    ''' Caption shown by Estilo2 and as the second line of Estilo3.
    ''' </summary>
    Public Property Texto2() As String
        Get
            Return _Texto2
        End Get
        Set(ByVal value As String)
            _Texto2 = value
        End Set
    End Property
    Private _Texto3 As String
    ''' <summary>
    ''' Third line of Estilo3; no other layout reads it.
    ''' </summary>
    Public Property Texto3() As String
        Get
            Return _Texto3
        End Get
        Set(ByVal value As String)
            _Texto3 = value
        End Set
    End Property

    Private _Titulo1 As String
    ''' <summary>
    ''' Titulo1 to Titulo4 fill the top row of Estilo32, left to right.
    ''' </summary>
    Public Property Titulo1() As String
        Get
            Return _Titulo1
        End Get
        Set(ByVal value As String)
            _Titulo1 = value
        End Set
    End Property

    Private _Titulo2 As String
    Public Property Titulo2() As String
        Get
            Return _Titulo2
        End Get
        Set(ByVal value As String)
            _Titulo2 = value
        End Set
    End Property
    Private _Titulo3 As String
    Public Property Titulo3() As String
        Get
            Return _Titulo3
        End Get
        Set(ByVal value As String)
            _Titulo3 = value
        End Set
    End Property
    Private _Titulo4 As String
    Public Property Titulo4() As String
        Get
            Return _Titulo4
        End Get
        Set(ByVal value As String)
            _Titulo4 = value
        End Set
    End Property

    Private _Valor1 As String
    ''' <summary>
    ''' Valor1 to Valor4 fill the bottom row of Estilo32, each under the Titulo with the same
    ''' number.
    ''' </summary>
    Public Property Valor1() As String
        Get
            Return _Valor1
        End Get
        Set(ByVal value As String)
            _Valor1 = value
        End Set
    End Property

    Private _Valor2 As String
    Public Property Valor2() As String
        Get
            Return _Valor2
        End Get
        Set(ByVal value As String)
            _Valor2 = value
        End Set
    End Property
    Private _Valor3 As String
    Public Property Valor3() As String
        Get
            Return _Valor3
        End Get
        Set(ByVal value As String)
            _Valor3 = value
        End Set
    End Property
    Private _Valor4 As String
    Public Property Valor4() As String
        Get
            Return _Valor4
        End Get
        Set(ByVal value As String)
            _Valor4 = value
        End Set
    End Property

    Private _Estilo As Estilos
    ''' <summary>
    ''' Choosing a style here does not rebuild the tile; AplicarEstilo or Button1_Click must run for
    ''' the new size and layout to appear.
    ''' </summary>
    Public Property Estilo() As Estilos
        Get
            Return _Estilo
        End Get
        Set(ByVal value As Estilos)
            _Estilo = value
        End Set
    End Property


    Private _Color_Fondo As Fondo
    ''' <summary>
    ''' Read by AplicarEstilo, AplicarEstiloTiempo and MouseLeave, so it is also the colour the tile
    ''' returns to after hover and press effects.
    ''' </summary>
    Public Property Color_Fondo() As Fondo
        Get
            Return _Color_Fondo
        End Get
        Set(ByVal value As Fondo)
            _Color_Fondo = value
        End Set
    End Property

    Private _Color_Letras As ColorLetras
    ''' <summary>
    ''' Applied to every label when a layout is built.
    ''' </summary>
    Public Property Color_Letras() As ColorLetras
        Get
            Return _Color_Letras
        End Get
        Set(ByVal value As ColorLetras)
            _Color_Letras = value
        End Set
    End Property

    Private _Color_Fondo_Personalizado As Color
    ''' <summary>
    ''' Only consulted when Color_Fondo is Personalizado.
    ''' </summary>
    Public Property Color_Fondo_Personalizado() As Color
        Get
            Return _Color_Fondo_Personalizado
        End Get
        Set(ByVal value As Color)
            _Color_Fondo_Personalizado = value
        End Set
    End Property

    Private _Color_Letras_Personalizado As Color
    ''' <summary>
    ''' Only consulted when Color_Letras is Personalizado.
    ''' </summary>
    Public Property Color_Letras_Personalizado() As Color
        Get
            Return _Color_Letras_Personalizado
        End Get
        Set(ByVal value As Color)
            _Color_Letras_Personalizado = value
        End Set
    End Property

    Private _Fuente As Font
    ''' <summary>
    ''' Label font for Estilo2, Estilo22 and Estilo3.
    ''' </summary>
    Public Property Fuente() As Font
        Get
            Return _Fuente
        End Get
        Set(ByVal value As Font)
            _Fuente = value
        End Set
    End Property

    Private _Fuente2 As Font
    ''' <summary>
    ''' Label font for the title and value grid of Estilo32.
    ''' </summary>
    Public Property Fuente2() As Font
        Get
            Return _Fuente2
        End Get
        Set(ByVal value As Font)
            _Fuente2 = value
        End Set
    End Property

    Private _Nombre As String
    ''' <summary>
    ''' Sent, together with ID, as the payload of ClickBoton.
    ''' </summary>
    Public Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            _Nombre = value
        End Set
    End Property


    Private _ID As Integer
    Public Property ID() As Integer
        Get
            Return _ID
        End Get
        Set(ByVal value As Integer)
            _ID = value
        End Set
    End Property

    Private _CambiarEstilo As Boolean
    ''' <summary>
    ''' When false, a right click does nothing and Button1 never appears, so the user cannot change
    ''' the tile's size.
    ''' </summary>
    Public Property CambiarEstilo() As Boolean
        Get
            Return _CambiarEstilo
        End Get
        Set(ByVal value As Boolean)
            _CambiarEstilo = value
        End Set
    End Property

#End Region
#Region "Funciones"
    ''' <summary>
    ''' Each tick fully rebuilds the visible layout.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        AplicarEstiloTiempo()
    End Sub
    ''' <summary>
    ''' Every Fondo member has a case. A value outside the enum matches none and the function ends
    ''' without Return, giving the default Color structure, Color.Empty.
    ''' </summary>
    Private Function ColorFondo(valor As Fondo) As Color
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
            Case Fondo.Personalizado
                Return Me.Color_Fondo_Personalizado
        End Select
    End Function
    ''' <summary>
    ''' Same pattern as ColorFondo: an unmatched value yields Color.Empty.
    ''' </summary>
    Private Function ColorLtras(valor As ColorLetras) As Color
        Select Case valor
            Case ColorLetras.Blanco
                Return Color.White
            Case ColorLetras.Negro
                Return Color.Black
            Case ColorLetras.Personalizado
                Return Me.Color_Letras_Personalizado
        End Select
    End Function
#End Region

#Region "Eventos Formulario"
    ''' <summary>
    ''' Building on Load lets properties set before the control loads take effect without an
    ''' explicit call.
    ''' </summary>
    Private Sub btnMosaico_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        AplicarEstilo()
    End Sub
    ''' <summary>
    ''' Cycles the size small to medium to large and back to small. Example: from Estilo_Mediano it
    ''' sets Estilo_Grande and Tam 4, rebuilds at 214x100, then hides the button. If Estilo holds a
    ''' value outside the enum, no case matches, so Estilo stays as it is and Tam stays 0.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Tam As Integer

        Select Case Estilo
            Case Is = Estilos.Estilo_Pequeño
                Estilo = Estilos.Estilo_Mediano
                Tam = 2
            Case Is = Estilos.Estilo_Mediano
                Estilo = Estilos.Estilo_Grande
                Tam = 4
            Case Is = Estilos.Estilo_Grande
                Estilo = Estilos.Estilo_Pequeño
                Tam = 1

        End Select

        AplicarEstilo()
        ' The button is hidden again after each use; only another right click with CambiarEstilo
        ' set shows it.
        Button1.Visible = False
        RaiseEvent CambioTamaño(Me, Tam)
    End Sub
    ''' <summary>
    ''' Right button only reveals Button1 when CambiarEstilo is set; left, middle or any other
    ''' button raises ClickBoton. Because the generated children share this handler, sender can be
    ''' any of them, and it is not used.
    ''' </summary>
    Private Sub btnMosaico_MouseClick(ByVal sender As Object, e As MouseEventArgs) Handles Me.MouseClick, tlpPrincipal.MouseClick, panelbase.MouseClick
        If e.Button = MouseButtons.Right Then
            If CambiarEstilo Then
                Button1.Visible = True
            End If
        Else
            RaiseEvent ClickBoton(Nombre, ID)
        End If
    End Sub
    ''' <summary>
    ''' Release sets the same gray as hover, so the tile looks hovered until MouseLeave restores the
    ''' background colour.
    ''' </summary>
    Private Sub btnMosaico_MouseUp(sender As Object, e As EventArgs) Handles Me.MouseUp, tlpPrincipal.MouseUp, panelbase.MouseUp
        Me.BackColor = Color.Gray
    End Sub
    ''' <summary>
    ''' Darker gray marks the pressed state between MouseDown and MouseUp.
    ''' </summary>
    Private Sub btnMosaico_MouseDown(sender As System.Object, e As System.EventArgs) Handles Me.MouseDown, tlpPrincipal.MouseDown, panelbase.MouseDown
        Me.BackColor = Color.DarkGray
    End Sub

    ''' <summary>
    ''' Stopping the timer keeps the current layout in place while the pointer rests on the tile.
    ''' </summary>
    Private Sub btnMosaico_MouseHover(sender As System.Object, e As System.EventArgs) Handles Me.MouseHover, tlpPrincipal.MouseHover, panelbase.MouseHover
        Timer1.Enabled = False

        Me.BackColor = Color.Gray
    End Sub
    ''' <summary>
    ''' Restarts the swapping for medium and large tiles and restores the background. Each child
    ''' raises its own Leave, so moving between parts of the tile also passes through here.
    ''' </summary>
    Private Sub btnMosaico_MouseLeave(sender As System.Object, e As System.EventArgs) Handles Me.MouseLeave, tlpPrincipal.MouseLeave, panelbase.MouseLeave
        If Not Estilo = Estilos.Estilo_Pequeño Then
            Timer1.Enabled = True
        End If
        Me.BackColor = ColorFondo(Color_Fondo)
    End Sub
#End Region
End Class
