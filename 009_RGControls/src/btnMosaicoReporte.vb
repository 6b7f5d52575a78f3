' Button variant that maps Fondo and ColorLetras values to BackColor and ForeColor through
' ModGeneral, and passes Texto and Imagen straight to the inherited Text and Image.
Imports RG.Functions
Public Class btnMosaicoReporte
    Inherits Button
    ''' <summary>
    ''' Only stored and returned by Tamaño; nothing here resizes the control from it.
    ''' </summary>
    Private _tam As Integer

#Region "Propiedades Button"
    Private _ColorFondo As Fondo
    Private _ColorLetra As ColorLetras
    Public Property Tamaño() As Integer
        Get
            Return _tam
        End Get
        Set(ByVal value As Integer)
            _tam = value
        End Set
    End Property
    Public Property ColorFondo() As Fondo
        Get
            Return _ColorFondo
        End Get
        Set(ByVal value As Fondo)
            _ColorFondo = value
            Me.BackColor = ModGeneral.ColorFondo(value)
        End Set
    End Property
    Public Property ColorLetras() As ColorLetras
        Get
            Return _ColorLetra
        End Get
        Set(ByVal value As ColorLetras)
            _ColorLetra = value
            Me.ForeColor = ModGeneral.ColorLtras(value)
        End Set
    End Property
    Public Property Texto() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal value As String)
            ' Texto keeps nothing of its own, so it always reflects Text, including changes made
            ' through Text directly.
            Me.Text = value
        End Set
    End Property
    Public WriteOnly Property Imagen() As Image
        Set(ByVal value As Image)
            Me.Image = value
        End Set
    End Property
#End Region
End Class
