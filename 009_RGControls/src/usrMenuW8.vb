''' <summary>
''' Builds a paged, tile-style menu. AgregarPagina creates full-width panels as pages, plus one
''' round indicator per page. AgregarBotones then places flat buttons on those pages on a 140-pixel
''' grid. A left-button drag of more than 10 pixels, or a call to Siguiente or Anterior, ends in
''' MueveControles. That method slides the current page and its neighbour in 20-pixel steps, updates
''' PaginaActiva and the indicators, and raises PaginaSeleccionada. Pages are found through their
''' "Pagina" plus index names, so pages must exist before buttons are added, and resizing re-sizes
''' every page, re-places the buttons and returns to page 0.
''' </summary>
Public Class usrMenuW8

#Region " Menu W8 (Subrutinas y Funciones)"

    'ESTRUCTURAS DECLARADAS DENTRO DEL  FORMULARIO WINDOWS
    <Serializable()> _
    Public Structure Boton
        ''' <summary>
        ''' Nombre becomes the generated Button's Name, and UbicarBotones matches buttons back to
        ''' their Boton by this value; with duplicate names the first entry in the list wins.
        ''' </summary>
        Public Property Nombre As String 'NOMBRE DEL CONTROL
        Public Property Texto As String 'TEXTO QUE SE MOSTRARA
        ''' <summary>
        ''' Tipo selects how AgregarBotones uses Imagen and Texto: as a background image, as a
        ''' foreground image with alignments, or as a clock whose text the timer rewrites.
        ''' </summary>
        Public Property Tipo As Tipos
        Public Property ColorFondo As Color
        Public Property ColorLetra As Color
        Public Property TipoLetra As Font
        ''' <summary>
        ''' Columna and Fila are 1-based grid cells; column c puts the button's left edge at 30 +
        ''' 145*(c-1), so column 3 starts at x = 320.
        ''' </summary>
        Public Property Columna As Integer
        Public Property Fila As Integer
        ''' <summary>
        ''' Tamano decides both the pixel size and how many grid cells the button claims when
        ''' AgregarBotones checks whether it fits.
        ''' </summary>
        Public Property Tamano As Tams
        ''' <summary>
        ''' Pagina is 1-based: a value of 1 targets the panel named "Pagina0", and a value that
        ''' matches no page means the button is never created.
        ''' </summary>
        Public Property Pagina As Integer
        Public Property Imagen As Image
        Public Property AlineacionTexto As ContentAlignment
        Public Property AlineacionImagen As ContentAlignment
        Public Property FormaImagen As ImageLayout

        ''' <summary>
        ''' The optional parameters fill in a default look: a size-18 font, a steel blue background
        ''' and white text when those arguments are left out.
        ''' </summary>
        Public Sub New(ByVal Nom As String, ByVal Txt As String, ByVal col As Integer, ByVal fil As Integer, ByVal pag As Integer, Optional ByVal Tam As Tams = Tams.Pequeño, Optional ByVal tip As Tipos = Tipos.Normal, Optional ByVal CFondo As Color = Nothing, Optional ByVal CLetra As Color = Nothing, Optional ByVal TipLetra As Font = Nothing, Optional ByVal Img As Image = Nothing, Optional ByVal AlineacionT As ContentAlignment = ContentAlignment.BottomRight, Optional ByVal AlineacionI As ContentAlignment = ContentAlignment.MiddleCenter, Optional ByVal FImagen As ImageLayout = ImageLayout.Stretch)
            If (TipLetra Is Nothing) Then
                TipLetra = New Font("Arial Rounded MT", 18)
            End If
            ' Color is a structure, so an omitted color arrives as its default value, and
            ' comparing against Nothing detects that case.
            If (CFondo = Nothing) Then
                CFondo = Color.SteelBlue
            End If
            If (CLetra = Nothing) Then
                CLetra = Color.White
            End If
            Me.Nombre = Nom
            Me.Texto = Txt
            Me.Tipo = tip
            Me.ColorFondo = CFondo
            Me.ColorLetra = CLetra
            Me.TipoLetra = TipLetra
            Me.Columna = col
            Me.Fila = fil
            Me.Tamano = Tam
            Me.Pagina = pag
            Me.Imagen = Img
            Me.AlineacionTexto = AlineacionT
            Me.AlineacionImagen = AlineacionI
            Me.FormaImagen = FImagen
        End Sub

    End Structure


    ''' <summary>
    ''' Pairs a page with column and row counters so AgregarBotones can scan the pages by name; the
    ''' counters start at zero.
    ''' </summary>
    Public Structure Pags
        Public Property Pagina As Object
        Public Property Columna As Integer
        Public Property Fila As Integer
    End Structure
    'VARIABLES DECLARADAS DENTRO DEL FORMULARIO WINDOWS
    Dim panel As New FlowLayoutPanel
    ''' <summary>
    ''' Pages in creation order; index n holds the panel named "Pagina" &amp; n, and MueveControles
    ''' relies on this order to find the neighbour before and after a page.
    ''' </summary>
    Dim Paginas As New List(Of Object) 'Lista con los objetos diferentes paginas
    ''' <summary>
    ''' Kept from the last AgregarBotones call so UbicarBotones can recover each button's grid cell
    ''' and size after a resize.
    ''' </summary>
    Dim _Botones As New List(Of Boton)
    ''' <summary>
    ''' Columnas and Filas are recomputed from the page size before each placement and decide
    ''' whether a button fits.
    ''' </summary>
    Dim Columnas As Integer
    Dim Filas As Integer
    ''' <summary>
    ''' Only the most recent clock button is stored, so the timer updates a single button.
    ''' </summary>
    Dim btnReloj As Button
    ''' <summary>
    ''' Set to the first page when pages are created or the control is resized, and to the newly
    ''' shown page after each completed move; Siguiente and Anterior start from it.
    ''' </summary>
    Dim _PaginaActiva As Object
    ''' <summary>
    ''' Base tile side in pixels. Larger sizes are multiples plus 5-pixel gaps, for example 285 =
    ''' 2*140 + 5 and 430 = 3*140 + 2*5.
    ''' </summary>
    Public Const TamañoCuadro As Integer = 140

    'PROPIEDADES
    Dim _Movimiento As TipoMovimiento


    'DECLARACION DE ENUMERADORES
    Public Enum Direcciones
        ''' <summary>
        ''' Direction in which the current page leaves: Izquierda and Arriba bring in the next page,
        ''' Derecha and Abajo bring in the previous one.
        ''' </summary>
        Arriba
        Derecha
        Izquierda
        Abajo
    End Enum
    ''' <summary>
    ''' Chooses the axis for page layout in AgregarPagina, for dragging, and for the direction
    ''' picked by Siguiente and Anterior.
    ''' </summary>
    Public Enum TipoMovimiento
        Horizontal
        Vertical
    End Enum
    ''' <summary>
    ''' Tile spans in grid cells (columns x rows): ExtraGrande 3x2, Grande 2x1, GrandeV 1x2, Mediano
    ''' 2x2, Pequeño 1x1.
    ''' </summary>
    Public Enum Tams
        ExtraGrande
        Grande
        GrandeV
        Mediano
        Pequeño
    End Enum
    Public Enum Tipos
        Normal
        Reloj
        Imagen
    End Enum

    'DELEGADOS DE EVENTOS
    Public Event MeMouseMove(ByVal Sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    ''' <summary>
    ''' Receives the zero-based index taken from the page name; it is raised after each completed
    ''' move and, with 0, after every resize.
    ''' </summary>
    Public Event PaginaSeleccionada(ByVal NumPag As Integer)
    ''' <summary>
    ''' Sender is the generated Button, whose Name equals the Boton's Nombre.
    ''' </summary>
    Public Event BotonClick(ByVal Sender As Object)
    '//////////////////////////////////////////////
    'PROPIEDADES
    Public Property PaginaActiva() As Object
        Get
            Return _PaginaActiva
        End Get
        Set(ByVal value As Object)
            _PaginaActiva = value
        End Set
    End Property


    'FUNCIONES
    Public Sub AgregarPagina(ByVal NumeroPaginas As Integer)
        'Cuando creamos el usuario controL creamos el panel pero este 
        'controles van dentro del control
        panel.AutoSize = True
        ' WrapContents off keeps all indicators on one line, and AutoSize lets the panel grow as
        ' each 22-pixel indicator is added.
        panel.WrapContents = False

        'Ubicamos el panel el cual contine los cuadritos al final del control
        Me.TableLayoutPanel1.Controls.Add(panel, 1, 1)

        'ESTO SIRVE PARA IUBICAR EL CONTROL EN EL PRIMER LUGAR
        'PARA A QUE VALOR EMPEZANOS R
        Dim j As Integer = 1
        ' The loop runs from 1 to NumeroPaginas, so zero or a negative count adds no pages. Page
        ' and indicator names come from Paginas.Count, so a second call continues the numbering
        ' after the existing pages.
        Dim r As Integer = 1

        'RECORREMOS EL NUMERO DE PAGINAS QUE NOS MANDE EL USUARIO
        For j = r To NumeroPaginas
            'CREAMOS LAS DIFERENTES PAGINAS POR PANTALLAS
            Dim lbl As New Label()
            lbl.Text = Paginas.Count
            lbl.AutoSize = False
            lbl.Dock = DockStyle.None
            lbl.Anchor = AnchorStyles.None
            lbl.TextAlign = ContentAlignment.MiddleCenter
            Dim objeto As New Panel

            'OBJETO QUE ESTA CONTENIDO EN EL CONTROL
            AddHandler objeto.MouseDown, AddressOf Objeto_MouseDown
            AddHandler objeto.MouseUp, AddressOf Objeto_MouseUp
            AddHandler objeto.MouseMove, AddressOf Objeto_MouseMove

            ' Every page is as wide as the control and 50 pixels shorter; for a 600x400 control
            ' each page is 600x350.
            objeto.Size = New Size(Me.Size.Width, Me.Size.Height - 50)

            ' Pages are laid end to end along the movement axis: with 600x350 pages, page 2 sits
            ' at x = 1200 when horizontal or at y = 700 when vertical. The first page sits at the
            ' origin and becomes the active page.
            If Paginas.Count > 0 Then
                If Movimiento = TipoMovimiento.Horizontal Then
                    objeto.Location = (New Point(Paginas.Count * objeto.Size.Width, 0))
                Else
                    objeto.Location = (New Point(0, Paginas.Count * objeto.Size.Height))
                End If
            Else
                objeto.Location = New Point(0, 0)
                PaginaActiva = objeto
            End If
            ' The name is the only link from a page back to its index; MueveControles and
            ' AgregarBotones parse or build this exact format.
            objeto.Name = "Pagina" & Paginas.Count
            Paginas.Add(objeto)
            Me.Controls.Add(objeto)
            Dim control As New PictureBox
            ' The indicator's name is the page index as text, which SeleccionaPagina compares
            ' against the requested number.
            control.Name = Paginas.Count - 1
            panel.Controls.Add(control)
            control.BackgroundImageLayout = ImageLayout.Stretch
            control.BackgroundImage = My.Resources.round
            control.Size = New Size(22, 22)
            control.Margin = New Padding(0)
        Next
        ' Highlights the first indicator even though several pages may now exist.
        SeleccionaPagina(0)
    End Sub
    ''' <summary>
    ''' Gives the round4 image to the indicator whose name equals NumPag and resets all others, so
    ''' at most one indicator is highlighted, and none if NumPag matches no index.
    ''' </summary>
    Private Sub SeleccionaPagina(ByVal NumPag As Integer)
        For Each Ctl As Control In panel.Controls
            If Ctl.Name = NumPag Then
                Ctl.BackgroundImage = My.Resources.round4
            Else
                Ctl.BackgroundImage = My.Resources.round
            End If
        Next
    End Sub
    Public Sub Siguiente()
        ' Obj is the page MueveControles treats as outgoing. Its target position is
        ' LocationInicial, which is the last pressed page's location, or (0,0) if no page has been
        ' pressed yet.
        Obj = PaginaActiva
        ' Next means the following page slides in, so the current page leaves upward or to the
        ' left.
        If Movimiento = TipoMovimiento.Vertical Then
            MueveControles(Direcciones.Arriba)
        End If
        If Movimiento = TipoMovimiento.Horizontal Then
            MueveControles(Direcciones.Izquierda)
        End If
    End Sub
    Public Sub Anterior()
        ' Previous means the earlier page slides in, so the current page leaves downward or to the
        ' right.
        Obj = PaginaActiva
        If Movimiento = TipoMovimiento.Vertical Then
            MueveControles(Direcciones.Abajo)
        End If
        If Movimiento = TipoMovimiento.Horizontal Then
            MueveControles(Direcciones.Derecha)
        End If
    End Sub

    'MOVIMIENTO DE OBJETOS
    Public Property Movimiento() As TipoMovimiento
        Get
            Return _Movimiento
        End Get
        Set(ByVal value As TipoMovimiento)
            _Movimiento = value
        End Set
    End Property
    ''' <summary>
    ''' Drag state shared by the mouse handlers and MueveControles: screen cursor positions for the
    ''' direction, the grab point inside the page, and the page's location before and after the
    ''' drag.
    ''' </summary>
    Dim m_MouseIsDown As Boolean = False
    Dim PosMouseIni As New Point
    Dim PosMouseIni2 As New Point
    Dim PosMouseFin As Point
    Dim LocationInicial As New Point
    Dim LocationFinal As New Point
    Dim Obj As Control
    ''' <summary>
    ''' True while a move started by a mouse release is animating, so MeMouseMove is not raised for
    ''' pointer movement processed by DoEvents during the animation.
    ''' </summary>
    Dim Animando As Boolean

    Private Sub Objeto_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Only the left button starts a drag and records the start positions and the dragged page
        ' in Obj.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            m_MouseIsDown = True
            PosMouseIni = Cursor.Position
            PosMouseIni2 = e.Location
            LocationInicial = sender.location
            Obj = sender
        End If
    End Sub

    Private Sub Objeto_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If m_MouseIsDown = True Then
            ' While the button is held, the page follows the pointer on one axis only; otherwise
            ' the movement is passed on to the host.
            sender.Location = getPoint(e, sender)
        Else
            If Not Animando Then
                RaiseEvent MeMouseMove(sender, e)
            End If
        End If
    End Sub

    Private Sub Objeto_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Runs on the release of any button and uses the positions recorded by the last left
        ' press.
        m_MouseIsDown = False
        PosMouseFin = Cursor.Position
        LocationFinal = sender.location
        ' A drag of more than 10 pixels is completed as a page change in the drag direction; a
        ' smaller one snaps the page back to where it started.
        If AceptaMovimiento(sender) Then
            Animando = True
            MueveControles(getDireccion)
            Animando = False
        Else
            sender.location = LocationInicial
        End If
    End Sub

    ''' <summary>
    ''' Adds the pointer's offset from the original grab point (e is relative to the page) to the
    ''' page's current coordinate, keeping the grabbed point under the pointer, while the other
    ''' coordinate stays at LocationInicial. Example: a page at x = -40, grabbed at e.X = 300, with
    ''' the pointer now at e.X = 280, moves to x = -40 + 280 - 300 = -60.
    ''' </summary>
    Protected Function getPoint(ByVal e As MouseEventArgs, ByVal Ctl As Control) As Point
        If Movimiento = TipoMovimiento.Horizontal Then
            getPoint = New Point(Ctl.Location.X + e.X - PosMouseIni2.X, LocationInicial.Y)
        End If
        If Movimiento = TipoMovimiento.Vertical Then
            getPoint = New Point(LocationInicial.X, Ctl.Location.Y + e.Y - PosMouseIni2.Y)
        End If
    End Function

    ''' <summary>
    ''' Direction comes from the screen cursor delta between press and release: positive X gives
    ''' Derecha and positive Y gives Abajo, while zero or negative gives Izquierda or Arriba.
    ''' </summary>
    Protected Function getDireccion() As Direcciones
        If Movimiento = TipoMovimiento.Horizontal Then
            '                      1o Valor              -      2o Valor
            Dim nValor As Integer = PosMouseFin.X - PosMouseIni.X
            If nValor > 0 Then
                getDireccion = Direcciones.Derecha
            Else
                getDireccion = Direcciones.Izquierda
            End If
        End If

        If Movimiento = TipoMovimiento.Vertical Then
            '                      1o Valor              -      2o Valor
            Dim nValor As Integer = PosMouseFin.Y - PosMouseIni.Y
            If nValor > 0 Then
                getDireccion = Direcciones.Abajo
            Else
                getDireccion = Direcciones.Arriba
            End If
        End If
    End Function

    ''' <summary>
    ''' Compares the page's absolute displacement on the active axis with 10 pixels; a drag of 10
    ''' pixels or less falls through and returns the default False.
    ''' </summary>
    Protected Function AceptaMovimiento(ByVal Ctl As Control) As Boolean
        If Movimiento = TipoMovimiento.Horizontal Then
            Dim nValor As Integer
            '                     1o Valor              -      2o Valor
            nValor = LocationFinal.X - LocationInicial.X
            If nValor < 0 Then nValor *= -1
            If nValor > 10 Then Return True
        End If
        If Movimiento = TipoMovimiento.Vertical Then
            Dim nValor As Integer
            '                     1o Valor              -      2o Valor
            nValor = LocationFinal.Y - LocationInicial.Y
            If nValor < 0 Then nValor *= -1
            If nValor > 10 Then Return True
        End If
    End Function

    ''' <summary>
    ''' Moves Obj out and its neighbour in along direction d, then records the neighbour as active.
    ''' If there is no neighbour on that side, Obj is put back at LocationInicial.
    ''' </summary>
    Public Sub MueveControles(ByVal d As Direcciones)
        Dim Enumerador As IEnumerator, PaginaAnterior As Object = Nothing, PaginaSuperior As Object
        'UBICAMOS LA POSICION DEL CONTROL
        Enumerador = Paginas.GetEnumerator()
        Do While Enumerador.MoveNext
            If Enumerador.Current.name = Obj.Name Then
                Exit Do
            Else
                PaginaAnterior = Enumerador.Current
            End If
        Loop
        If Enumerador.MoveNext Then
            PaginaSuperior = Enumerador.Current
        Else
            PaginaSuperior = Nothing
        End If
        '///////////////////////////////////
        LocationFinal = LocationInicial
        Dim ValorMovimiento As Integer = 20
        Dim i As Integer
        Select Case d
            Case Direcciones.Izquierda
                If Not PaginaSuperior Is Nothing Then
                    ' Steps until the incoming page passes the target coordinate: with 600-pixel
                    ' pages and a target of 0, it moves from 600 to -20 in 31 steps and is then
                    ' snapped back to 0. DoEvents lets each step repaint.
                    Do While PaginaSuperior.location.x >= LocationInicial.X
                        Obj.Location = New Point(LocationFinal.X - ValorMovimiento, LocationFinal.Y)
                        PaginaSuperior.Location = New Point(PaginaSuperior.location.x - ValorMovimiento, LocationInicial.Y)
                        LocationFinal = Obj.Location
                        PaginaSuperior.bringToFront()
                        Application.DoEvents()
                    Loop
                    PaginaAnterior = Obj
                    If PaginaSuperior.location.x < LocationInicial.X Then
                        PaginaSuperior.Location = New Point(LocationInicial.X, LocationInicial.Y)
                    End If
                    ' The page index is the digits left after removing "Pagina", converted to
                    ' Integer; for example, "Pagina3" gives 3.
                    i = PaginaSuperior.name.replace("Pagina", "")
                    RaiseEvent PaginaSeleccionada(i)
                    SeleccionaPagina(i)
                    PaginaActiva = PaginaSuperior
                Else
                    Obj.Location = LocationInicial
                End If

            Case Direcciones.Derecha
                If Not PaginaAnterior Is Nothing Then
                    ' Mirror of the left case: the previous page starts on the left and is stepped
                    ' right by 20 pixels until it passes the target, then snapped back.
                    Do While PaginaAnterior.Location.X <= LocationInicial.X
                        Obj.Location = New Point(LocationFinal.X + ValorMovimiento, LocationFinal.Y)
                        PaginaAnterior.Location = New Point(PaginaAnterior.Location.X + ValorMovimiento, LocationInicial.Y)
                        LocationFinal = Obj.Location
                        PaginaAnterior.bringToFront()
                        Application.DoEvents()
                    Loop
                    If PaginaAnterior.location.x > LocationInicial.X Then
                        PaginaAnterior.Location = New Point(LocationInicial.X, LocationInicial.Y)
                    End If
                    i = PaginaAnterior.name.replace("Pagina", "")
                    RaiseEvent PaginaSeleccionada(i)
                    SeleccionaPagina(i)
                    PaginaActiva = PaginaAnterior
                Else
                    Obj.Location = LocationInicial
                End If

            ' The vertical cases repeat the horizontal steps on Y, keeping X fixed at
            ' LocationInicial.X.
            Case Direcciones.Arriba
                If Not PaginaSuperior Is Nothing Then
                    Do While PaginaSuperior.location.y >= LocationInicial.Y
                        Obj.Location = New Point(LocationFinal.X, LocationFinal.Y - ValorMovimiento)
                        PaginaSuperior.Location = New Point(LocationInicial.X, PaginaSuperior.location.Y - ValorMovimiento)
                        LocationFinal = Obj.Location
                        PaginaSuperior.bringToFront()
                        Application.DoEvents()
                    Loop
                    PaginaAnterior = Obj
                    If PaginaSuperior.location.y < LocationInicial.Y Then
                        PaginaSuperior.Location = New Point(LocationInicial.X, LocationInicial.Y)
                    End If
                    i = PaginaSuperior.name.replace("Pagina", "")
                    RaiseEvent PaginaSeleccionada(i)
                    SeleccionaPagina(i)
                    PaginaActiva = PaginaSuperior
                Else
                    Obj.Location = LocationInicial
                End If

            Case Direcciones.Abajo
                If Not PaginaAnterior Is Nothing Then
                    Do While PaginaAnterior.Location.y <= LocationInicial.Y
                        Obj.Location = New Point(LocationFinal.X, LocationFinal.Y + ValorMovimiento)
                        PaginaAnterior.Location = New Point(LocationInicial.X, PaginaAnterior.Location.Y + ValorMovimiento)
                        LocationFinal = Obj.Location
                        PaginaAnterior.bringToFront()
                        Application.DoEvents()
                    Loop
                    If PaginaAnterior.location.y > LocationInicial.Y Then
                        PaginaAnterior.Location = New Point(LocationInicial.X, LocationInicial.Y)
                    End If
                    i = PaginaAnterior.name.replace("Pagina", "")
                    RaiseEvent PaginaSeleccionada(i)
                    SeleccionaPagina(i)
                    PaginaActiva = PaginaAnterior
                Else
                    Obj.Location = LocationInicial
                End If

        End Select
    End Sub

    'PARA HORIZONTAL
    'OPTENER EL PUNTO DESPLAZAMIENTO para movimiento  horizontal
    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' On any resize, every page takes the new size and page j is placed at (j * width, 0);
        ' page 0 becomes active and its indicator is highlighted.
        Dim j As Integer
        For j = 0 To Paginas.Count - 1
            Dim Ctl As Object = Paginas(j)
            Ctl.Size = New Size(Me.Size.Width, Me.Size.Height - 50)
            Ctl.Location = New Point(j * Ctl.Size.Width, 0)
        Next
        If Paginas.Count > 0 Then
            PaginaActiva = Paginas(0)
        End If
        ' Buttons are repositioned because the column and row counts depend on the new page size.
        UbicarBotones()

        RaiseEvent PaginaSeleccionada(0)
        SeleccionaPagina(0)
    End Sub

    'FUNCIONES PARA AGREGAR BOTONES A LAS PAGINAS
    Public Sub AgregarBotones(ByVal L As List(Of Boton))
        ' Creates one Button per Boton on the page whose name is built from the 1-based Pagina,
        ' stopping at the first matching page; buttons whose page does not exist are skipped. The
        ' list is stored for UbicarBotones.
        Dim nPaginaX As Integer, nPaginaY As Integer, nAnchoPrincipal As Integer, nAltoPrincipal As Integer
        _Botones = L
        Dim lstPagCol As New List(Of Pags)
        For Each P As Object In Paginas
            Dim PagCol As New Pags
            PagCol.Pagina = P
            PagCol.Columna = 0
            PagCol.Fila = 0
            lstPagCol.Add(PagCol)
        Next

        For Each Bot As Boton In L
            For Each PagCol As Pags In lstPagCol
                If PagCol.Pagina.name = "Pagina" & Bot.Pagina - 1 Then
                    Dim Ctl As Control = PagCol.Pagina
                    '///////////////////////////////////////////////

                    'SEPARACION DE LOS CUADROS
                    Dim Separacion As Integer = 5
                    ' The Integer assignment rounds the division, so a 600x350 page gives Columnas
                    ' = Round(600/155 + 1) = 5 and Filas = Round(350/155 + 1) = 3.
                    Columnas = Ctl.Size.Width / (TamañoCuadro + 15) + 1
                    Filas = Ctl.Size.Height / (TamañoCuadro + 15) + 1

                    'DEFINITVAMENTE ESTE LUGAR ES INDISPENSABLE 
                    'PARA UBICAR SI ES NECESARIA UNA NUEVA COLUMNA
                    Dim PosInicialX As Integer = 20
                    Dim PosInicialY As Integer = 20
                    '///////////////////////////////////////////////
                    Select Case Bot.Tamano
                        Case Tams.ExtraGrande
                            nAnchoPrincipal = 430
                            nAltoPrincipal = 285
                            nPaginaX = 3
                            nPaginaY = 2
                        Case Tams.Grande
                            nAnchoPrincipal = 285
                            nAltoPrincipal = TamañoCuadro
                            nPaginaX = 2
                            nPaginaY = 1
                        Case Tams.GrandeV
                            nAnchoPrincipal = TamañoCuadro
                            nAltoPrincipal = 285
                            nPaginaX = 1
                            nPaginaY = 2
                        Case Tams.Mediano
                            nAnchoPrincipal = 285
                            nAltoPrincipal = 285
                            nPaginaX = 2
                            nPaginaY = 2
                        Case Tams.Pequeño
                            nAnchoPrincipal = TamañoCuadro
                            nAltoPrincipal = TamañoCuadro
                            nPaginaX = 1
                            nPaginaY = 1
                    End Select
                    Dim mybuttn As New Button()
                    With mybuttn
                        .FlatStyle = Windows.Forms.FlatStyle.Flat
                        .FlatAppearance.BorderSize = 0
                        .BackColor = Bot.ColorFondo
                        .Name = Bot.Nombre
                        .Font = Bot.TipoLetra
                        .ForeColor = Bot.ColorLetra
                        .Size = New Size(nAnchoPrincipal, nAltoPrincipal)
                        ' Imagen puts the image in the background with Texto on top, and Normal
                        ' places Imagen and Texto with their alignments. Reloj sets initial text
                        ' only for ExtraGrande (time and date) and Grande (time only).
                        Select Case Bot.Tipo
                            Case Tipos.Imagen
                                .BackgroundImage = Bot.Imagen
                                .BackgroundImageLayout = Bot.FormaImagen
                                .Text = Bot.Texto
                            Case Tipos.Normal
                                .Image = Bot.Imagen
                                .ImageAlign = Bot.AlineacionImagen
                                .TextAlign = Bot.AlineacionTexto
                                .Text = Bot.Texto
                            Case Tipos.Reloj
                                If Bot.Tamano = Tams.ExtraGrande Then
                                    .Text = Format(Now, "HH:mm:ss") & vbNewLine & Format(Now, "dd/MM/yyyy")
                                End If
                                If Bot.Tamano = Tams.Grande Then
                                    .Text = Format(Now, "HH:mm:ss")
                                End If

                                ' Starts the timer and makes this the clock button; a later Reloj
                                ' button replaces it.
                                Timer1.Enabled = True
                                btnReloj = mybuttn
                        End Select

                        ' Click is forwarded as BotonClick, while press and release give a shrink
                        ' effect.
                        AddHandler .Click, AddressOf Button_Click
                        AddHandler .MouseDown, AddressOf Buttons_MouseDown
                        AddHandler .MouseUp, AddressOf Buttons_MouseUp

                    End With
                    Dim Largo As Integer = TamañoCuadro
                    Dim Ancho As Integer = TamañoCuadro
                    ' The button is added hidden and only shown once it fits the grid.
                    Ctl.Controls.Add(mybuttn)
                    mybuttn.Visible = False
                    ' A button fits when its starting cell plus its span does not exceed the
                    ' counts: with Columnas = 5, a Mediano at column 3 fits (3 + 2 = 5), but at
                    ' column 4 it stays hidden.
                    If Columnas >= Bot.Columna + nPaginaX And Filas >= Bot.Fila + nPaginaY Then
                        ' Each cell is 140 pixels plus a 5-pixel gap, offset by 10 + 20, so column
                        ' 1 is at x = 30 and row 2 at y = 175.
                        Dim x As Integer = 10 + Largo * (Bot.Columna - 1) + Separacion * (Bot.Columna - 1) + PosInicialX
                        Dim y As Integer = (Bot.Fila - 1) * Ancho + 10 + Separacion * (Bot.Fila - 1) + PosInicialY
                        mybuttn.Location = New Point(x, y)
                        mybuttn.Visible = True
                    End If
                    Exit For
                    '///////////////////////////////////////////////
                End If
            Next

        Next
    End Sub

    Private Sub Button_Click(ByVal Sender As Object, ByVal e As System.EventArgs)
        RaiseEvent BotonClick(Sender)
    End Sub
    ''' <summary>
    ''' Repeats the size lookup and fit test of AgregarBotones for the existing buttons, so hidden
    ''' buttons can reappear when a page grows and visible ones hide when it shrinks.
    ''' </summary>
    Public Sub UbicarBotones()
        Dim Bot As Boton
        ' Treats pages as Panels and every child of a page as a Button, which matches what
        ' AgregarPagina and AgregarBotones add.
        For Each pagina As Panel In Paginas
            Dim Ctl As Panel = pagina
            If Ctl.Controls.Count > 0 Then
                For Each Btn As Button In pagina.Controls
                    Dim nPaginaX As Integer, nPaginaY As Integer, nAnchoPrincipal As Integer, nAltoPrincipal As Integer
                    '///////////////////////////////////////////////

                    'SEPARACION DE LOS CUADROS
                    Dim Separacion As Integer = 5
                    Columnas = Ctl.Size.Width / (TamañoCuadro + 15) + 1
                    Filas = Ctl.Size.Height / (TamañoCuadro + 15) + 1

                    'DEFINITVAMENTE ESTE LUGAR ES INDISPENSABLE 
                    'PARA UBICAR SI ES NECESARIA UNA NUEVA COLUMNA
                    Dim PosInicialX As Integer = 20
                    Dim PosInicialY As Integer = 20
                    '///////////////////////////////////////////////
                    For Each B As Boton In _Botones
                        If B.Nombre = Btn.Name Then
                            Bot = B
                            Exit For
                        End If
                    Next
                    Select Case Bot.Tamano
                        Case Tams.ExtraGrande
                            nAnchoPrincipal = 430
                            nAltoPrincipal = 285
                            nPaginaX = 3
                            nPaginaY = 2
                        Case Tams.Grande
                            nAnchoPrincipal = 285
                            nAltoPrincipal = TamañoCuadro
                            nPaginaX = 2
                            nPaginaY = 1
                        Case Tams.GrandeV
                            nAnchoPrincipal = TamañoCuadro
                            nAltoPrincipal = 285
                            nPaginaX = 1
                            nPaginaY = 2
                        Case Tams.Mediano
                            nAnchoPrincipal = 285
                            nAltoPrincipal = 285
                            nPaginaX = 2
                            nPaginaY = 2
                        Case Tams.Pequeño
                            nAnchoPrincipal = TamañoCuadro
                            nAltoPrincipal = TamañoCuadro
                            nPaginaX = 1
                            nPaginaY = 1
                    End Select


                    Dim Largo As Integer = TamañoCuadro
                    Dim Ancho As Integer = TamañoCuadro
                    Btn.Visible = False
                    If Columnas >= Bot.Columna + nPaginaX And Filas >= Bot.Fila + nPaginaY Then
                        Dim x As Integer = 10 + Largo * (Bot.Columna - 1) + Separacion * (Bot.Columna - 1) + PosInicialX
                        Dim y As Integer = (Bot.Fila - 1) * Ancho + 10 + Separacion * (Bot.Fila - 1) + PosInicialY
                        Btn.Location = New Point(x, y)
                        Btn.Visible = True
                    End If

                Next
            End If
        Next


    End Sub

    ''' <summary>
    ''' Text longer than 8 characters ("HH:mm:ss" is 8) means the date line was shown, so the clock
    ''' keeps its two-line or one-line form; a Reloj button with no initial text gets the time only.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If btnReloj.Text.Length > 8 Then
            btnReloj.Text = Format(Now, "HH:mm:ss") & vbNewLine & Format(Now, "dd/MM/yyyy")
        Else
            btnReloj.Text = Format(Now, "HH:mm:ss")
        End If
    End Sub

    ''' <summary>
    ''' Shrinks the button by 10 pixels and moves it 5 pixels right and down so it stays centred,
    ''' then raises it above its neighbours.
    ''' </summary>
    Private Sub Buttons_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        sender.Height = sender.Height - 10
        sender.Width = sender.Width - 10
        sender.Location = (New Point(sender.Location.X + 5, sender.Location.Y + 5))
        sender.BringToFront()
    End Sub

    ''' <summary>
    ''' Undoes the press effect exactly, restoring the size and position.
    ''' </summary>
    Private Sub Buttons_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        sender.Height = sender.Height + 10
        sender.Width = sender.Width + 10
        sender.Location = (New Point(sender.Location.X - 5, sender.Location.Y - 5))
    End Sub
#End Region

End Class
