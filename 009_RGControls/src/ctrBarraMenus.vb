''' <summary>
''' Title bar of the popups: icon and title, a drop-down menu and fixed buttons at the right
''' (Aceptar, Cancelar, Guardar, Nuevo, Editar, Consultar, Mas), each shown by its Boton* property.
''' The popups use Aceptar, Cancelar and Guardar, which raise the events of the same name.
''' </summary>
Public Class ctrBarraMenus
    Inherits UserControl

    ''' <summary>
    ''' Only these three are ever raised. Nuevo, Editar, Consultar and Mas get no click action here,
    ''' and the menu items raise nothing from this control.
    ''' </summary>
    Public Event Aceptar()
    Public Event Cancelar()
    Public Event Guardar()

    ''' <summary>
    ''' The title is a borderless flat button that fills the width left between the arrow and the
    ''' buttons, with the icon before the text. TabStop is off, so keyboard focus skips it.
    ''' </summary>
    Private btnTitulo As New Button With {.Dock = DockStyle.Fill, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft,
        .TextImageRelation = TextImageRelation.ImageBeforeText, .Font = New Font("Segoe WP Semibold", 15.75!, FontStyle.Bold), .TabStop = False}
    ''' <summary>
    ''' WithEvents lets btnMenu_Click open the drop-down menu.
    ''' </summary>
    Private WithEvents btnMenu As New Button With {.Dock = DockStyle.Left, .Width = 22, .FlatStyle = FlatStyle.Flat, .Image = My.Resources.br_down, .TabStop = False}
    ''' <summary>
    ''' Docked right and auto-sized, the panel widens to fit its visible buttons. WrapContents False
    ''' keeps them on one row.
    ''' </summary>
    Private Botones As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False}
    Private Menu As New ContextMenuStrip
    Private _Home As New ToolStripMenuItem("Inicio", My.Resources.home2)
    Private _Minimizar As New ToolStripMenuItem("Minimizar", My.Resources.pop_up2)
    Private _Opciones As New ToolStripMenuItem("Opciones", My.Resources.gear1)
    Private _Imprimir As New ToolStripMenuItem("Imprimir", My.Resources.print1)
    Private _Cerrar As New ToolStripMenuItem("Cerrar", My.Resources.close1)
    ''' <summary>
    ''' These are five spare items placed after the fixed ones. Index 0 backs the Opcion1 properties
    ''' and index 4 backs Opcion5. They start with no text and visible, so they show as blank rows
    ''' until given text or hidden.
    ''' </summary>
    Private _Opcion() As ToolStripMenuItem = {New ToolStripMenuItem, New ToolStripMenuItem, New ToolStripMenuItem, New ToolStripMenuItem, New ToolStripMenuItem}
    Private btnAceptar, btnCancelar, btnGuardar, btnNuevo, btnEditar, btnConsultar, btnMas As Button

    Public Sub New()
        ' This is only the default size. A host that docks the bar overrides it.
        Size = New Size(767, 48)
        btnTitulo.FlatAppearance.BorderSize = 0
        btnMenu.FlatAppearance.BorderSize = 0
        Menu.Items.AddRange({_Home, _Minimizar, _Opciones, _Imprimir, _Cerrar})
        Menu.Items.AddRange(_Opcion)
        ' Boton appends to a left-to-right flow panel, so this creation order fixes the on-screen
        ' order: Mas is leftmost and Aceptar is rightmost.
        btnMas = Boton("Mas", Nothing)
        btnConsultar = Boton("Consultar", Nothing)
        btnEditar = Boton("Editar", Nothing)
        btnNuevo = Boton("Nuevo", Nothing)
        btnGuardar = Boton("Guardar", Sub() RaiseEvent Guardar())
        btnCancelar = Boton("Cancelar", Sub() RaiseEvent Cancelar())
        btnAceptar = Boton("Aceptar", Sub() RaiseEvent Aceptar())
        ' The Fill title goes in first. Because later controls dock first, Botones takes the right
        ' edge, btnMenu the left, and the title the middle.
        Controls.Add(btnTitulo)
        Controls.Add(btnMenu)
        Controls.Add(Botones)
    End Sub

    ''' <summary>
    ''' Builds a hidden, borderless button named "btn" plus its text. A Nothing accion leaves it
    ''' without a click handler. It stays invisible until its Boton* property is set True.
    ''' </summary>
    Private Function Boton(texto As String, accion As Action) As Button
        Dim btn As New Button With {.Name = "btn" & texto, .Text = texto, .AutoSize = True, .Dock = DockStyle.Fill, .FlatStyle = FlatStyle.Flat, .Visible = False}
        btn.FlatAppearance.BorderSize = 0
        If accion IsNot Nothing Then AddHandler btn.Click, Sub() accion()
        Botones.Controls.Add(btn)
        Return btn
    End Function

    Private Sub btnMenu_Click(sender As Object, e As EventArgs) Handles btnMenu.Click
        ' Opens the menu just below the arrow button, lined up with its left edge.
        Menu.Show(btnMenu, New Point(0, btnMenu.Height))
    End Sub

    Public Property Titulo As String
        Get
            Return btnTitulo.Text
        End Get
        Set(value As String)
            btnTitulo.Text = value
        End Set
    End Property
    Public WriteOnly Property Icono As Image
        Set(value As Image)
            btnTitulo.Image = value
        End Set
    End Property
    Public WriteOnly Property ColorFondo As ModGeneral.Fondo
        Set(value As ModGeneral.Fondo)
            ' The title's hover and pressed colours are set to the bar colour, so the flat title
            ' never changes colour under the mouse. The menu takes the same background.
            BackColor = ModGeneral.ColorFondo(value)
            btnTitulo.FlatAppearance.MouseOverBackColor = BackColor
            btnTitulo.FlatAppearance.MouseDownBackColor = BackColor
            Menu.BackColor = BackColor
        End Set
    End Property
    Public WriteOnly Property ColorLtras As ModGeneral.ColorLetras
        Set(value As ModGeneral.ColorLetras)
            ' The menu text follows the bar's letter colour. White letters switch the arrow to the
            ' alternate image; every other colour uses the default arrow.
            ForeColor = ModGeneral.ColorLtras(value)
            Menu.ForeColor = ForeColor
            btnMenu.Image = If(value = ModGeneral.ColorLetras.Blanco, My.Resources.br_down__2_, My.Resources.br_down)
        End Set
    End Property

    ''' <summary>
    ''' These setters only toggle visibility. A hidden button drops out of the flow layout, so the
    ''' auto-sized panel shrinks and the title gets the freed width.
    ''' </summary>
    Public WriteOnly Property BotonAceptar As Boolean
        Set(value As Boolean)
            btnAceptar.Visible = value
        End Set
    End Property
    Public WriteOnly Property BotonCancelar As Boolean
        Set(value As Boolean)
            btnCancelar.Visible = value
        End Set
    End Property
    Public WriteOnly Property BotonGuardar As Boolean
        Set(value As Boolean)
            btnGuardar.Visible = value
        End Set
    End Property
    Public WriteOnly Property BotonNuevo As Boolean
        Set(value As Boolean)
            btnNuevo.Visible = value
        End Set
    End Property
    Public WriteOnly Property BotonEditar As Boolean
        Set(value As Boolean)
            btnEditar.Visible = value
        End Set
    End Property
    Public WriteOnly Property BotonConsultar As Boolean
        Set(value As Boolean)
            btnConsultar.Visible = value
        End Set
    End Property
    Public WriteOnly Property BotonMas As Boolean
        Set(value As Boolean)
            btnMas.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Hiding an item removes it from the drop-down but leaves it in Menu.Items, so it can be shown
    ''' again later.
    ''' </summary>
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
    Public Property OpcionesVisible As Boolean
        Get
            Return _Opciones.Visible
        End Get
        Set(value As Boolean)
            _Opciones.Visible = value
        End Set
    End Property
    Public Property ImprimirVisible As Boolean
        Get
            Return _Imprimir.Visible
        End Get
        Set(value As Boolean)
            _Imprimir.Visible = value
        End Set
    End Property
    Public Property CerrarVisible As Boolean
        Get
            Return _Cerrar.Visible
        End Get
        Set(value As Boolean)
            _Cerrar.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' The text goes straight onto the spare item. Giving it text does not make a hidden item
    ''' visible again; that takes Opcion1Visible.
    ''' </summary>
    Public Property Opcion1Texto As String
        Get
            Return _Opcion(0).Text
        End Get
        Set(value As String)
            _Opcion(0).Text = value
        End Set
    End Property
    Public Property Opcion2Texto As String
        Get
            Return _Opcion(1).Text
        End Get
        Set(value As String)
            _Opcion(1).Text = value
        End Set
    End Property
    Public Property Opcion3Texto As String
        Get
            Return _Opcion(2).Text
        End Get
        Set(value As String)
            _Opcion(2).Text = value
        End Set
    End Property
    Public Property Opcion4Texto As String
        Get
            Return _Opcion(3).Text
        End Get
        Set(value As String)
            _Opcion(3).Text = value
        End Set
    End Property
    Public Property Opcion5Texto As String
        Get
            Return _Opcion(4).Text
        End Get
        Set(value As String)
            _Opcion(4).Text = value
        End Set
    End Property
    ''' <summary>
    ''' This image is shown at the left of the item's text in the drop-down.
    ''' </summary>
    Public Property Opcion1Image As Image
        Get
            Return _Opcion(0).Image
        End Get
        Set(value As Image)
            _Opcion(0).Image = value
        End Set
    End Property
    Public Property Opcion2Image As Image
        Get
            Return _Opcion(1).Image
        End Get
        Set(value As Image)
            _Opcion(1).Image = value
        End Set
    End Property
    Public Property Opcion3Image As Image
        Get
            Return _Opcion(2).Image
        End Get
        Set(value As Image)
            _Opcion(2).Image = value
        End Set
    End Property
    Public Property Opcion4Image As Image
        Get
            Return _Opcion(3).Image
        End Get
        Set(value As Image)
            _Opcion(3).Image = value
        End Set
    End Property
    Public Property Opcion5Image As Image
        Get
            Return _Opcion(4).Image
        End Get
        Set(value As Image)
            _Opcion(4).Image = value
        End Set
    End Property
    ''' <summary>
    ''' Set False to keep an unused spare item from showing as a blank row.
    ''' </summary>
    Public Property Opcion1Visible As Boolean
        Get
            Return _Opcion(0).Visible
        End Get
        Set(value As Boolean)
            _Opcion(0).Visible = value
        End Set
    End Property
    Public Property Opcion2Visible As Boolean
        Get
            Return _Opcion(1).Visible
        End Get
        Set(value As Boolean)
            _Opcion(1).Visible = value
        End Set
    End Property
    Public Property Opcion3Visible As Boolean
        Get
            Return _Opcion(2).Visible
        End Get
        Set(value As Boolean)
            _Opcion(2).Visible = value
        End Set
    End Property
    Public Property Opcion4Visible As Boolean
        Get
            Return _Opcion(3).Visible
        End Get
        Set(value As Boolean)
            _Opcion(3).Visible = value
        End Set
    End Property
    Public Property Opcion5Visible As Boolean
        Get
            Return _Opcion(4).Visible
        End Get
        Set(value As Boolean)
            _Opcion(4).Visible = value
        End Set
    End Property
End Class
