''' <summary>
''' Pop-up list of a customer's addresses (frmPopUpCodigos and ctrDatos show it with MostrarPopUp):
''' Direcciones in, the chosen one out in DireccionSeleccionada when it closes with OK.
''' </summary>
Public Class frmDirecciones
    Inherits Form

    ''' <summary>
    ''' WithEvents routes the bar's Aceptar and Cancelar events to the handlers that close this
    ''' dialog.
    ''' </summary>
    Private WithEvents CtrBarraMenus1 As New RG.Controls.ctrBarraMenus
    Private WithEvents lista As New ListBox
    Private _Direcciones As wsFactura.Direccion()

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Size = New Size(600, 320)
        lista.Dock = DockStyle.Fill
        lista.Font = New Font("Arial", 11)
        CtrBarraMenus1.Dock = DockStyle.Top
        Me.Controls.Add(lista)
        ' The bar is added after the list, so it docks first at the top and the list fills the
        ' rest.
        Me.Controls.Add(CtrBarraMenus1)
    End Sub

    Private Sub frmDirecciones_Load(sender As Object, e As EventArgs) Handles Me.Load
        With CtrBarraMenus1
            .ColorFondo = RG.Controls.ModGeneral.Fondo.Azul
            .ColorLtras = RG.Controls.ModGeneral.ColorLetras.Blanco
            .Icono = My.Resources.invoice
            .Titulo = "Direcciones"
            ' Only Aceptar and Cancelar are shown, and the menu's home, print, minimize and close
            ' items are hidden. The look is set on Load rather than in the constructor.
            .BotonGuardar = False
            .BotonCancelar = True
            .BotonAceptar = True
            .HomeVisible = False
            .ImprimirVisible = False
            .MinimizarVisible = False
            .CerrarVisible = False
        End With
    End Sub

    Public WriteOnly Property Direcciones As wsFactura.Direccion()
        Set(value As wsFactura.Direccion())
            _Direcciones = value
            lista.Items.Clear()
            ' Nothing is treated as an empty array, which just clears the list. Item positions
            ' match array positions, and DireccionSeleccionada relies on that in both directions.
            For Each d As wsFactura.Direccion In If(value, New wsFactura.Direccion() {})
                ' Each address appears on one line as street, outside and inside numbers, then
                ' colonia, "CP" and postcode, then city.
                lista.Items.Add(d.Calle & " " & d.NoExterior & " " & d.NoInterior & ", " & d.Colonia & ", CP " & d.CP & ", " & d.Ciudad)
            Next
        End Set
    End Property

    ''' <summary>
    ''' Set: marks the address with that ID in the list. Get: the address marked, Nothing if none.
    ''' </summary>
    Public Property DireccionSeleccionada As wsFactura.Direccion
        Get
            ' SelectedIndex is -1 when no line is chosen.
            If lista.SelectedIndex < 0 Then Return Nothing
            Return _Direcciones(lista.SelectedIndex)
        End Get
        Set(value As wsFactura.Direccion)
            ' The match is by ID alone. When no address has that ID, FindIndex gives -1, which
            ' clears the selection.
            lista.SelectedIndex = Array.FindIndex(_Direcciones, Function(d) d.ID = value.ID)
        End Set
    End Property

    Private Sub CtrBarraMenus1_Aceptar() Handles CtrBarraMenus1.Aceptar
        ' Setting DialogResult already ends the modal loop, and Close follows it. Double-click
        ' reuses this handler.
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub lista_DoubleClick(sender As Object, e As EventArgs) Handles lista.DoubleClick
        ' A double-click with no line chosen does nothing, so Aceptar is only reached with a
        ' selected address.
        If lista.SelectedIndex >= 0 Then CtrBarraMenus1_Aceptar()
    End Sub

    Private Sub CtrBarraMenus1_Cancelar() Handles CtrBarraMenus1.Cancelar
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
