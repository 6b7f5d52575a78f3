''' <summary>Asks for one invoice: issuer RFC, folio letter (serie) and number.</summary>
Public Class frmDatos

    Public ReadOnly Property RFC As String
        Get
            Return txtRFC.Text.Trim()
        End Get
    End Property

    Public ReadOnly Property LetraFolio As String
        Get
            Return txtLetraFolio.Text.Trim()
        End Get
    End Property

    Public ReadOnly Property NoFactura As Integer
        Get
            Return CInt(Val(txtNoFactura.Text))
        End Get
    End Property

End Class
