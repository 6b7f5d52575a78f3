' Button whose background and text colors are chosen as Fondo and ColorLetras values; each setter
' stores the value for its getter and at once applies the Color that ModGeneral converts it to.
Imports RG.Functions
Public Class btnMosaico
    Inherits Button

#Region "Propiedades Tabla"
    Private _ColorFondo As Fondo
    Private _ColorLetra As ColorLetras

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
#End Region
End Class
