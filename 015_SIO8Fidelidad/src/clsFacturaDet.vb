''' <summary>
''' Una partida (Concepto) del CFDI que usrNuevaCompra lee del XML del proveedor.
''' </summary>
Public Class clsFacturaDet
    Public Property intPartida As Integer
    Public Property strTipo As String
    Public Property intCantidad As Integer
    Public Property strUnidad As String
    Public Property strDescripcion As String
    Public Property dblValorUnitario As Double
    Public Property dblImporteGravado As Double
End Class
