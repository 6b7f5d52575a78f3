' Stands in for the credit-invoice web methods of the invoicing SOAP service ("Facturacion",
' /FacturacionServices/wsFacturacion.asmx) that 005 DalmeVel calls: customers and their credit areas,
' fuel prices, the addenda, saving credit and other-services invoices with their folio, the e-mail queue,
' the list of credit invoices and their print data. Written from those calls; the rest of the service is in
' wsFactura.vb. Its data (credit areas, prices, folios, addendas, saved invoices, e-mails queued) is loaded
' from Datos\wsFacturaCredito.xml and kept in memory; a saved invoice is listed and printed from then on.
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace wsFactura

    Partial Public Interface IwsFactura
        ' Credit invoices (005 DalmeVel)
        <OperationContract> Function ObtieneCliente(valor As String, opcion As Integer, tipo As Integer) As Cliente
        <OperationContract> Function ValidaClienteCredito(clienteUnico As Integer, intZona As Integer, intEstacion As Integer) As String
        <OperationContract> Function ObtieneClienteCredito(noEmpresa As Integer, intEstacion As Integer, rfc As String, area As Integer, intZona As Integer) As ClienteCredito
        <OperationContract> Function ConsultaFolioFactura(letraFolio As String, noEstacion As Integer) As Integer
        <OperationContract> Function PrecioProducto(producto As Integer, noEstacion As Integer, fecha As Date) As Decimal
        <OperationContract> Function PrecioUnitario(producto As Integer, iva As Decimal, fecha As Date, precio As Decimal) As Decimal
        <OperationContract> Function ObtieneAddenda(rfc As String, numeroVale As String, efectivo As String) As String
        <OperationContract> Function GuardaFacturaCredito(encabezado As FacturaEnc, detalle As FacturaDet(), clienteWelridor As Integer, area As Integer, intEstacion As Integer, diasCredito As Integer) As Resultado
        <OperationContract> Function GuardaFacturaOtros(encabezado As FacturaEnc, detalle As FacturaDet(), clienteWelridor As Integer, area As Integer, intEstacion As Integer, diasCredito As Integer) As Resultado
        <OperationContract> Sub AgregarEnvio(letraFolio As String, noFactura As Integer, correo As String, rfcEmpresa As String)
        <OperationContract> Function ListaFacturaCreditos(noEstacion As Integer, fechaInicial As Date, fechaFinal As Date, folioInicial As Integer, folioFinal As Integer, serie As String, rfc As String) As FacturaCredito()
        <OperationContract> Function ObtieneDatosFacturaImp(noFactura As Integer, letraFolio As String, rfcEmpresa As String) As FacturaImpresion
    End Interface

    ''' <summary>The contents of Datos\wsFacturaCredito.xml.</summary>
    <XmlRoot("wsFacturaCredito", Namespace:="http://tempuri.org/"), XmlType(Namespace:="http://tempuri.org/")>
    Public Class DatosCredito
        Public Areas As New List(Of AreaCredito)
        Public Precios As New List(Of PrecioCombustible)
        ''' <summary>The last folio used of each folio letter.</summary>
        Public Folios As New List(Of FolioLetra)
        ''' <summary>Addenda text of a customer; {0} takes the voucher number, {1} the cash flag.</summary>
        Public Addendas As New List(Of Addenda)
        Public Facturas As New List(Of FacturaGuardada)
        Public Envios As New List(Of EnvioCorreo)
    End Class

    ''' <summary>A customer's credit in one area of a zone (IntEstacion 0: at every station of the zone).</summary>
    <XmlType(Namespace:="http://tempuri.org/")> Public Class AreaCredito
        Public ClienteUnico As Integer
        Public IntZona As Integer
        Public IntEstacion As Integer
        Public Area As Integer
        Public Credito As ClienteCredito
    End Class

    ''' <summary>A pump price of a product (1 Premium, 2 Magna, 3 Diesel) at a station from a date on.</summary>
    <XmlType(Namespace:="http://tempuri.org/")> Public Class PrecioCombustible
        Public Producto As Integer
        Public NoEstacion As Integer
        Public Desde As Date
        Public Precio As Decimal
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class FolioLetra
        Public LetraFolio As String
        Public Ultimo As Integer
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class Addenda
        Public RFC As String
        Public Texto As String
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class EnvioCorreo
        Public LetraFolio As String
        Public NoFactura As Integer
        Public Correo As String
        Public RFCEmpresa As String
    End Class

    <XmlType(Namespace:="http://tempuri.org/")> Public Class FacturaGuardada
        Public NoFactura As Integer
        Public Fecha As Date
        Public ClienteWelridor As Integer
        Public Area As Integer
        Public DiasCredito As Integer
        Public Encabezado As FacturaEnc
        Public Detalle As FacturaDet()
    End Class

    Partial Public Class ServicioFactura

        Private ReadOnly Credito As DatosCredito = CargaCredito()

        Private Shared Function CargaCredito() As DatosCredito
            Return Program.CargaDatos(Of DatosCredito)("wsFacturaCredito.xml")
        End Function

        ''' <summary>By RFC (tipo 0) or by ClienteUnico (tipo 1); an unknown customer comes back with an empty RFC.</summary>
        Public Function ObtieneCliente(valor As String, opcion As Integer, tipo As Integer) As Cliente Implements IwsFactura.ObtieneCliente
            SyncLock Candado
                Dim c = Datos.Clientes.FirstOrDefault(Function(x) If(tipo = 1, x.ClienteUnico.ToString() = Trim(valor),
                                                                     String.Equals(x.RFC, Trim(valor), StringComparison.OrdinalIgnoreCase)))
                Return If(c, New Cliente With {.RFC = ""})
            End SyncLock
        End Function

        ''' <summary>"1|area|area|...|" when the customer has credit at the station, else "0|".</summary>
        Public Function ValidaClienteCredito(clienteUnico As Integer, intZona As Integer, intEstacion As Integer) As String Implements IwsFactura.ValidaClienteCredito
            SyncLock Candado
                Dim areas = Credito.Areas.Where(Function(a) a.ClienteUnico = clienteUnico AndAlso a.IntZona = intZona AndAlso
                                                    (a.IntEstacion = 0 OrElse a.IntEstacion = intEstacion)).Select(Function(a) a.Area & "|")
                Return If(areas.Any(), "1|" & String.Concat(areas), "0|")
            End SyncLock
        End Function

        Public Function ObtieneClienteCredito(noEmpresa As Integer, intEstacion As Integer, rfc As String, area As Integer, intZona As Integer) As ClienteCredito Implements IwsFactura.ObtieneClienteCredito
            SyncLock Candado
                Dim a = Credito.Areas.FirstOrDefault(Function(x) x.Area = area AndAlso x.IntZona = intZona AndAlso
                                                         String.Equals(x.Credito.RFC, rfc, StringComparison.OrdinalIgnoreCase))
                Return If(a?.Credito, New ClienteCredito)
            End SyncLock
        End Function

        ''' <summary>The folio the next invoice of that letter gets.</summary>
        Public Function ConsultaFolioFactura(letraFolio As String, noEstacion As Integer) As Integer Implements IwsFactura.ConsultaFolioFactura
            SyncLock Candado
                Return If(Credito.Folios.FirstOrDefault(Function(f) f.LetraFolio = letraFolio)?.Ultimo, 0) + 1
            End SyncLock
        End Function

        ''' <summary>The price in force on that date (the latest from a date not after it); 0 when none.</summary>
        Public Function PrecioProducto(producto As Integer, noEstacion As Integer, fecha As Date) As Decimal Implements IwsFactura.PrecioProducto
            SyncLock Candado
                Return If(Credito.Precios.Where(Function(p) p.Producto = producto AndAlso p.NoEstacion = noEstacion AndAlso p.Desde <= fecha).
                          OrderByDescending(Function(p) p.Desde).FirstOrDefault()?.Precio, 0D)
            End SyncLock
        End Function

        ''' <summary>The pump price without IVA (iva a fraction), to 4 decimals.</summary>
        Public Function PrecioUnitario(producto As Integer, iva As Decimal, fecha As Date, precio As Decimal) As Decimal Implements IwsFactura.PrecioUnitario
            Return Math.Round(precio / (1D + iva), 4)
        End Function

        Public Function ObtieneAddenda(rfc As String, numeroVale As String, efectivo As String) As String Implements IwsFactura.ObtieneAddenda
            SyncLock Candado
                Dim a = Credito.Addendas.FirstOrDefault(Function(x) String.Equals(x.RFC, rfc, StringComparison.OrdinalIgnoreCase))
                Return If(a Is Nothing, "", String.Format(a.Texto, numeroVale, efectivo))
            End SyncLock
        End Function

        Public Function GuardaFacturaCredito(encabezado As FacturaEnc, detalle As FacturaDet(), clienteWelridor As Integer, area As Integer, intEstacion As Integer, diasCredito As Integer) As Resultado Implements IwsFactura.GuardaFacturaCredito
            Return GuardaFactura(encabezado, detalle, clienteWelridor, area, diasCredito)
        End Function

        Public Function GuardaFacturaOtros(encabezado As FacturaEnc, detalle As FacturaDet(), clienteWelridor As Integer, area As Integer, intEstacion As Integer, diasCredito As Integer) As Resultado Implements IwsFactura.GuardaFacturaOtros
            Return GuardaFactura(encabezado, detalle, clienteWelridor, area, diasCredito)
        End Function

        ''' <summary>Takes the next folio of the invoice's letter; an invoice without lines is refused (Codigo 1).</summary>
        Private Function GuardaFactura(enc As FacturaEnc, det As FacturaDet(), clienteWelridor As Integer, area As Integer, diasCredito As Integer) As Resultado
            If det Is Nothing OrElse det.Length = 0 Then Return New Resultado With {.Codigo = 1, .Mensaje = "La factura no tiene conceptos", .Excepcion = ""}
            SyncLock Candado
                Dim folio = Credito.Folios.FirstOrDefault(Function(f) f.LetraFolio = enc.LetraFolio)
                If folio Is Nothing Then
                    folio = New FolioLetra With {.LetraFolio = enc.LetraFolio}
                    Credito.Folios.Add(folio)
                End If
                folio.Ultimo += 1
                Credito.Facturas.Add(New FacturaGuardada With {.NoFactura = folio.Ultimo, .Fecha = Now, .ClienteWelridor = clienteWelridor,
                                                               .Area = area, .DiasCredito = diasCredito, .Encabezado = enc, .Detalle = det})
                Return New Resultado With {.Codigo = 0, .NoFactura = folio.Ultimo, .LetraFolio = enc.LetraFolio, .RfcEmpresa = enc.RFCEmpresa, .Mensaje = "", .Excepcion = ""}
            End SyncLock
        End Function

        ''' <summary>Queues the invoice's e-mail; an invoice of 012 takes that address as its Correo.</summary>
        Public Sub AgregarEnvio(letraFolio As String, noFactura As Integer, correo As String, rfcEmpresa As String) Implements IwsFactura.AgregarEnvio
            SyncLock Candado
                Credito.Envios.Add(New EnvioCorreo With {.LetraFolio = letraFolio, .NoFactura = noFactura, .Correo = correo, .RFCEmpresa = rfcEmpresa})
                Dim f = Factura(rfcEmpresa, letraFolio, noFactura)
                If f IsNot Nothing Then f.Correo = correo
            End SyncLock
        End Sub

        ''' <summary>The station's invoices between the dates; folios 0, an empty serie or RFC do not filter.</summary>
        Public Function ListaFacturaCreditos(noEstacion As Integer, fechaInicial As Date, fechaFinal As Date, folioInicial As Integer, folioFinal As Integer, serie As String, rfc As String) As FacturaCredito() Implements IwsFactura.ListaFacturaCreditos
            SyncLock Candado
                Return Credito.Facturas.Where(Function(f) f.Encabezado.NoEstacion = noEstacion AndAlso f.Fecha.Date >= fechaInicial.Date AndAlso f.Fecha.Date <= fechaFinal.Date AndAlso
                                                  (folioInicial = 0 OrElse f.NoFactura >= folioInicial) AndAlso (folioFinal = 0 OrElse f.NoFactura <= folioFinal) AndAlso
                                                  (String.IsNullOrEmpty(serie) OrElse String.Equals(f.Encabezado.LetraFolio, serie, StringComparison.OrdinalIgnoreCase)) AndAlso
                                                  (String.IsNullOrEmpty(rfc) OrElse String.Equals(f.Encabezado.RFC, rfc, StringComparison.OrdinalIgnoreCase))).
                    Select(Function(f) New FacturaCredito With {.LetraFolio = f.Encabezado.LetraFolio, .NoFactura = f.NoFactura, .Fecha = f.Fecha, .RFC = f.Encabezado.RFC,
                                                                .NombreFiscal = f.Encabezado.NombreFiscal, .Total = f.Encabezado.Total, .RFCEmpresa = f.Encabezado.RFCEmpresa}).ToArray()
            End SyncLock
        End Function

        Public Function ObtieneDatosFacturaImp(noFactura As Integer, letraFolio As String, rfcEmpresa As String) As FacturaImpresion Implements IwsFactura.ObtieneDatosFacturaImp
            SyncLock Candado
                Dim f = Credito.Facturas.FirstOrDefault(Function(x) x.NoFactura = noFactura AndAlso x.Encabezado.LetraFolio = letraFolio AndAlso
                                                            String.Equals(x.Encabezado.RFCEmpresa, rfcEmpresa, StringComparison.OrdinalIgnoreCase))
                Return If(f Is Nothing, New FacturaImpresion With {.Detalle = {}},
                          New FacturaImpresion With {.NoFactura = f.NoFactura, .Fecha = f.Fecha, .Encabezado = f.Encabezado, .Detalle = f.Detalle})
            End SyncLock
        End Function

    End Class

End Namespace
