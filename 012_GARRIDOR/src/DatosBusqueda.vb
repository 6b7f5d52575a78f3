''' <summary>
''' The filter of the invoice search (BuscarHistorial fills it, backConsultaFacturas sends it to
''' ws.ObtieneHistorialFactura): one invoice by RFC, letter and number, or an RFC's invoices
''' between two dates.
''' </summary>
Public Structure DatosBusqueda
    Public Factura As Integer
    Public LetraFolio As String
    Public RFC As String
    Public FI As Date
    Public FF As Date
End Structure

''' <summary>
''' The invoice to cancel (CancelarFactura fills it, backConsultaFacturas sends it to
''' ws.CancelarFactura).
''' </summary>
Public Structure DatosCancelacion
    Public RFC As String
    Public LetraFolio As String
    Public Factura As Integer
End Structure
