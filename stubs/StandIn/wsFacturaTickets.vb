' Stands in for the invoicing web methods of the invoicing SOAP service ("Facturacion",
' /FacturacionServices/wsFacturacion.asmx) that 012 GARRIDOR's invoice screens call: the pump tickets of a
' station, the vouchers a station sells, and the save of an invoice with its lines (gasoline tickets,
' additives, vouchers, manual and manual-voucher invoices). Written from those calls; the rest of the
' service is in wsFactura.vb and wsFacturaCredito.vb. Its data (tickets, voucher denominations) is loaded
' from Datos\wsFacturaTickets.xml and kept in memory. A saved invoice takes the next folio of its station's
' letter and goes into 012's list of invoices (Datos.Facturas, wsFactura.vb), where the invoice search, its
' print and its vouchers are found (wsFacturaConsultas.vb); its tickets cannot be invoiced again.
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace wsFactura

    ' Facturacion de tickets, aditivos, vales y manuales
    Partial Public Interface IwsFactura
        <OperationContract> Function ObtieneTicket(transaccion As Integer, noEstacion As Integer, iva As Decimal, limite As Integer) As Ticket
        <OperationContract> Function ObtenerValesXEstacion(noEstacion As Integer) As Ticket()
        <OperationContract> Function GuardaFactura(encabezado As FacturaEnc, detalle As FacturaDet(), idTipoPago As Integer, banco As Integer, referencia As String) As Resultado
    End Interface

    ''' <summary>The contents of Datos\wsFacturaTickets.xml.</summary>
    <XmlRoot("wsFacturaTickets", Namespace:="http://tempuri.org/"), XmlType(Namespace:="http://tempuri.org/")>
    Public Class DatosTickets
        Public Tickets As New List(Of TicketEstacion)
        ''' <summary>The vouchers on sale: Producto is the description, Total the face value.</summary>
        Public Vales As New List(Of Ticket)
    End Class

    ''' <summary>A pump sale of a station: the amounts are worked out from Total and the IVA asked for.</summary>
    <XmlType(Namespace:="http://tempuri.org/")> Public Class TicketEstacion
        Public NoEstacion As Integer
        Public Transaccion As Integer
        Public Fecha As Date
        Public Producto As String
        Public IDProducto As Integer
        Public Cantidad As Decimal
        Public Total As Decimal
    End Class

    Partial Public Class ServicioFactura

        Private ReadOnly DatosTk As DatosTickets = CargaTickets()

        Private Shared Function CargaTickets() As DatosTickets
            Return Program.CargaDatos(Of DatosTickets)("wsFacturaTickets.xml")
        End Function

        ''' <summary>
        ''' The ticket with its IVA broken out (Subtotal = Total / (1 + iva), unit price to 4 decimals). Not
        ''' found, or already on an invoice of the station: Transaccion 0 and the reason in Mensaje.
        ''' </summary>
        Public Function ObtieneTicket(transaccion As Integer, noEstacion As Integer, iva As Decimal, limite As Integer) As Ticket Implements IwsFactura.ObtieneTicket
            SyncLock Candado
                Dim t = DatosTk.Tickets.FirstOrDefault(Function(x) x.NoEstacion = noEstacion AndAlso x.Transaccion = transaccion)
                If t Is Nothing Then Return New Ticket With {.Transaccion = 0, .Mensaje = "El ticket " & transaccion & " no existe en la estacion " & noEstacion}
                If Datos.Facturas.Any(Function(f) f.Encabezado.NoEstacion = noEstacion AndAlso f.Encabezado.Tipo = 0 AndAlso
                                            f.Detalle.Any(Function(d) d.Transaccion = transaccion)) Then
                    Return New Ticket With {.Transaccion = 0, .Mensaje = "El ticket " & transaccion & " ya fue facturado"}
                End If
                Dim subtotal = Math.Round(t.Total / (1D + iva), 2)
                Return New Ticket With {.Transaccion = t.Transaccion, .Fecha = t.Fecha, .Producto = t.Producto, .IDProducto = t.IDProducto,
                    .Unidad = 1, .Cantidad = t.Cantidad, .PrecioUnitario = Math.Round(subtotal / t.Cantidad, 4), .IVA = iva,
                    .MontoIVA = t.Total - subtotal, .Subtotal = subtotal, .Total = t.Total, .Mensaje = ""}
            End SyncLock
        End Function

        ''' <summary>The vouchers on sale, with the station's IVA.</summary>
        Public Function ObtenerValesXEstacion(noEstacion As Integer) As Ticket() Implements IwsFactura.ObtenerValesXEstacion
            SyncLock Candado
                Dim iva = If(Datos.Empresas.FirstOrDefault(Function(e) e.NoEstacion = noEstacion)?.IVA, 0D)
                Return DatosTk.Vales.Select(Function(v) New Ticket With {.Producto = v.Producto, .IDProducto = v.IDProducto, .Unidad = 0,
                    .PrecioUnitario = v.Total, .IVA = iva, .Total = v.Total, .Mensaje = ""}).ToArray()
            End SyncLock
        End Function

        ''' <summary>
        ''' Saves the invoice under the next folio of its letter (the one ConsultaFolioFactura shows) in 012's list of
        ''' invoices (Datos.Facturas, "Emitida"), and moves the station's current voucher number up to the last voucher
        ''' sold. An invoice without lines is refused (Codigo 1).
        ''' </summary>
        Public Function GuardaFacturaTickets(encabezado As FacturaEnc, detalle As FacturaDet(), idTipoPago As Integer, banco As Integer, referencia As String) As Resultado Implements IwsFactura.GuardaFactura
            If detalle Is Nothing OrElse detalle.Length = 0 Then Return New Resultado With {.Codigo = 1, .Mensaje = "La factura no tiene conceptos", .Excepcion = ""}
            SyncLock Candado
                Dim folio = Credito.Folios.FirstOrDefault(Function(f) f.LetraFolio = encabezado.LetraFolio)
                If folio Is Nothing Then
                    folio = New FolioLetra With {.LetraFolio = encabezado.LetraFolio}
                    Credito.Folios.Add(folio)
                End If
                folio.Ultimo += 1
                Datos.Facturas.Add(New FacturaEmitida With {.NoFactura = folio.Ultimo, .Fecha = Now, .Estatus = "Emitida", .Correo = "",
                                                            .Encabezado = encabezado, .Detalle = detalle})
                Dim ultimo = detalle.Max(Function(d) d.ValesFin)
                Dim conf = Datos.ConfiguracionEstaciones.FirstOrDefault(Function(c) c.NoEstacion = encabezado.NoEstacion)
                If conf IsNot Nothing AndAlso ultimo > conf.ValeActual Then conf.ValeActual = ultimo
                Return New Resultado With {.Codigo = 0, .NoFactura = folio.Ultimo, .LetraFolio = encabezado.LetraFolio, .RfcEmpresa = encabezado.RFCEmpresa, .Mensaje = "", .Excepcion = ""}
            End SyncLock
        End Function

    End Class

End Namespace
