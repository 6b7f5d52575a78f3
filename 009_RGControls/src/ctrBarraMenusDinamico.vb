' Implements a menu bar with a title button, a drop-down button that opens a fixed menu (Inicio,
' Minimizar, Opciones, Imprimir, Cerrar), and a row of buttons added by the caller. Each fixed
' menu item raises its own event. Added buttons raise ClickBoton with their text, and so do their
' overflow entries. AgregarBoton stores each button in ListaBotones and calls OrganizarBotones,
' which also runs on every resize. It fills the table with as many 165-pixel slots as fit and
' moves the rest into a second menu, opened by a "..." button. Colors set through ColorFondo and
' ColorLtras are copied into a button when it is added, and into the "..." button at each layout.
Imports System.Windows.Forms
Imports RG.Functions

Public Class ctrBarraMenusDinamico
    ''' <summary>
    ''' Fixed menu shown under Button2. CargaOpcionesMenu builds its items once, in the constructor.
    ''' </summary>
    Dim Menu As New ContextMenuStrip
    ''' <summary>
    ''' Overflow menu. OrganizarBotones empties and refills it with the buttons that do not fit.
    ''' </summary>
    Dim Menu2 As New ContextMenuStrip
    ''' <summary>
    ''' Holds every added button in insertion order. Layout walks the list from the front, so
    ''' earlier buttons get the visible slots.
    ''' </summary>
    Dim ListaBotones As New List(Of btnBarraMenus)
    Dim _opciones As New ToolStripMenuItem
    Dim _imprimir As New ToolStripMenuItem
    Dim _cerrar As New ToolStripMenuItem
    Dim _Home As New ToolStripMenuItem
    Dim _Minimizar As New ToolStripMenuItem
    ''' <summary>
    ''' Text color given to new buttons and to the "..." button. It stays Color.Empty until
    ''' ColorLtras is set.
    ''' </summary>
    Dim _colorletras As System.Drawing.Color
    Public Sub New()
        InitializeComponent()
        CargaOpcionesMenu()
        ' btn1 never raises ClickBoton itself. Its click only opens the overflow menu.
        AddHandler btn1.ClickBoton, AddressOf ClickBtn1
    End Sub
    Event ClickBoton(Nombre As String)
    Private Sub ClickOpcion(sender As Object, e As EventArgs)
        ' Overflow entries carry the hidden button's text, so handlers get the same name as from a
        ' click on a visible button.
        RaiseEvent ClickBoton(sender.text)
    End Sub
    Event Opciones()
    Private Sub ClickOpciones()
        RaiseEvent Opciones()
    End Sub
    Event Imprimir()
    Private Sub ClickImprimir()
        RaiseEvent Imprimir()
    End Sub
    Event Cerrar()
    Private Sub ClickCerrar()
        RaiseEvent Cerrar()
    End Sub
    Event Minimizar()
    Private Sub ClickMinimizar()
        RaiseEvent Minimizar()
    End Sub
    Event Home()
    Private Sub ClickHome()
        RaiseEvent Home()
    End Sub
    Private Sub CargaOpcionesMenu()

        AddHandler _opciones.Click, AddressOf ClickOpciones
        AddHandler _imprimir.Click, AddressOf ClickImprimir
        AddHandler _cerrar.Click, AddressOf ClickCerrar
        AddHandler _Minimizar.Click, AddressOf ClickMinimizar
        AddHandler _Home.Click, AddressOf ClickHome
        _opciones.Text = "Opciones"
        _opciones.Image = My.Resources.gear1
        _imprimir.Text = "Imprimir"
        _imprimir.Image = My.Resources.print1
        _cerrar.Text = "Cerrar"
        _cerrar.Image = My.Resources.close1
        _Minimizar.Text = "Minimizar"
        _Minimizar.Image = My.Resources.pop_up2
        _Home.Text = "Inicio"
        _Home.Image = My.Resources.home2
        ' The order of these Add calls is the order the items appear in the menu.
        Menu.Items.Add(_Home)
        Menu.Items.Add(_Minimizar)
        Menu.Items.Add(_opciones)
        Menu.Items.Add(_imprimir)
        Menu.Items.Add(_cerrar)
    End Sub
    Private Sub ColorObjectos(col As Drawing.Color)
        Button1.ForeColor = col
    End Sub
    ''' <summary>
    ''' Only Negro and Blanco change the arrow image and hover color. Any other value leaves Button2
    ''' unchanged.
    ''' </summary>
    Private Sub ColorImagenes(col As ColorLetras)
        Select Case col
            Case ColorLetras.Negro
                Button2.Image = My.Resources.br_down
                Button2.FlatAppearance.MouseOverBackColor = Drawing.Color.LightGray
            Case ColorLetras.Blanco
                Button2.Image = My.Resources.br_down__2_
                Button2.FlatAppearance.MouseOverBackColor = Drawing.Color.DarkGray
        End Select
    End Sub
    Public Property OpcionesVisible As Boolean
        Get
            Return _opciones.Visible
        End Get
        Set(value As Boolean)
            _opciones.Visible = value
        End Set
    End Property
    Public Property ImprimirVisible As Boolean
        Get
            Return _imprimir.Visible
        End Get
        Set(value As Boolean)
            _imprimir.Visible = value
        End Set
    End Property
    Public Property CerrarVisible As Boolean
        Get
            Return _cerrar.Visible
        End Get
        Set(value As Boolean)
            _cerrar.Visible = value
        End Set
    End Property
    Public Property HomeVisible As Boolean
        Get
            Return _Home.Visible
        End Get
        Set(value As Boolean)
            _Home.Visible = value
        End Set
    End Property
    Public Property MinimizarVisible As Boolean
        Get
            Return _Minimizar.Visible
        End Get
        Set(value As Boolean)
            _Minimizar.Visible = value
        End Set
    End Property
    ''' <summary>
    ''' Buttons added before this is set keep their old background, because a button copies
    ''' Me.BackColor only when AgregarBoton creates it.
    ''' </summary>
    Public WriteOnly Property ColorFondo As Fondo
        Set(value As Fondo)
            Me.BackColor = ModGeneral.ColorFondo(value)
            Button1.FlatAppearance.MouseOverBackColor = ModGeneral.ColorFondo(value)
            Button1.FlatAppearance.MouseDownBackColor = ModGeneral.ColorFondo(value)
            Menu.BackColor = ModGeneral.ColorFondo(value)
            Menu.ForeColor = Drawing.Color.White
        End Set
    End Property
    Public WriteOnly Property ColorLtras As ColorLetras
        Set(value As ColorLetras)
            ' The resolved color is stored for buttons added later, and is also applied at once to
            ' the title and the arrow.
            _colorletras = ModGeneral.ColorLtras(value)
            ColorObjectos(ModGeneral.ColorLtras(value))
            ColorImagenes(value)
        End Set
    End Property
    Public Property Titulo As String
        Get
            ' Errors reading Button1 are swallowed, and the getter then returns an empty string.
            ' The setter likewise ignores failures.
            Try
                Return Button1.Text
            Catch ex As Exception
                Return ""
            End Try

        End Get
        Set(value As String)
            Try
                Button1.Text = value
            Catch ex As Exception

            End Try

        End Set
    End Property
    Public WriteOnly Property Icono As Drawing.Image
        Set(value As Drawing.Image)
            Button1.Image = value
        End Set
    End Property
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Menu.Show(Button2, New Point(Button2.Location.Y, Button2.Height), ToolStripDropDownDirection.BelowRight)
    End Sub
    Private Sub ClickBtn(nombre As String)
        RaiseEvent ClickBoton(nombre)
    End Sub
    Private Sub ClickBtn1(nombre As String)
        Menu2.Show(btn1, New Point(btn1.Location.Y, btn1.Height), ToolStripDropDownDirection.BelowRight)
    End Sub
    Dim btn1 As New btnBarraMenus
    ''' <summary>
    ''' The font is applied only when one is passed; otherwise the button keeps its own default. The
    ''' table cell given here is temporary, because OrganizarBotones clears the table and re-adds
    ''' every button.
    ''' </summary>
    Public Sub AgregarBoton(Texto As String, Optional imagen As Image = Nothing, Optional fuente As Drawing.Font = Nothing)
        Dim boton As New btnBarraMenus
        boton.Texto = Texto
        boton.Imagen = imagen
        If fuente IsNot Nothing Then
            boton.FuenteTexto = fuente
        End If
        boton.Color = Me.BackColor
        boton.ColorLetras = _colorletras
        ListaBotones.Add(boton)
        AddHandler boton.ClickBoton, AddressOf ClickBtn
        TableLayoutPanel1.Controls.Add(boton, 0, 0)
        For Each c As ColumnStyle In TableLayoutPanel1.ColumnStyles
            c.SizeType = SizeType.AutoSize
        Next
        OrganizarBotones()
    End Sub
    Public Sub OrganizarBotones()
        ' Each button is budgeted 165 pixels. For example, with a width of 500 the running totals
        ' are 165, 330 and 495, each below 500, so three buttons show. The fourth would reach 660
        ' and overflows.
        Dim _ancho As Integer = SplitContainer1.Panel2.Width
        Dim _ctrl As Integer = 0
        Dim bandera As Boolean = False
        ' The table and Menu2 are rebuilt from scratch, so repeated calls (for example on each
        ' resize) do not duplicate controls or entries.
        TableLayoutPanel1.Controls.Clear()
        TableLayoutPanel1.ColumnStyles.Clear()
        Menu2.Items.Clear()
        For Each btn As btnBarraMenus In ListaBotones
            If _ctrl + 165 < _ancho Then
                _ctrl = _ctrl + 165
                TableLayoutPanel1.Controls.Add(btn, 1, 0)
            Else
                ' bandera ensures the "..." button is added once, on the first overflow. Since
                ' _ctrl stops growing after that, every later button also overflows and gets its
                ' own menu entry.
                If bandera = False Then
                    btn1.Texto = "..."
                    btn1.Imagen = Nothing
                    btn1.Color = Me.BackColor
                    btn1.ColorLetras = _colorletras
                    TableLayoutPanel1.Controls.Add(btn1, 0, 0)
                    bandera = True
                    Dim Opcion As New ToolStripMenuItem
                    Opcion.Text = btn.btnNuevo.Text
                    Opcion.Image = btn.btnNuevo.Image
                    AddHandler Opcion.Click, AddressOf ClickOpcion
                    Menu2.Items.Add(Opcion)
                Else
                    Dim Opcion As New ToolStripMenuItem
                    Opcion.Text = btn.btnNuevo.Text
                    Opcion.Image = btn.btnNuevo.Image
                    AddHandler Opcion.Click, AddressOf ClickOpcion
                    Menu2.Items.Add(Opcion)
                End If
            End If

        Next
        ' Column styles created while the buttons were re-added are switched to AutoSize, so
        ' columns fit their buttons.
        For Each c As ColumnStyle In TableLayoutPanel1.ColumnStyles
            c.SizeType = SizeType.AutoSize
        Next
    End Sub
    ''' <summary>
    ''' The list is emptied, so later AgregarBoton calls start a new row.
    ''' </summary>
    Public Sub QuitarBotones()
        TableLayoutPanel1.Controls.Clear()
        TableLayoutPanel1.ColumnStyles.Clear()
        ListaBotones.Clear()
    End Sub

    Private Sub ctrBarraMenusDinamico_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' Exceptions from the layout pass are ignored, so a resize never throws out of the
        ' control.
        Try
            OrganizarBotones()
        Catch ex As Exception

        End Try

    End Sub
End Class
