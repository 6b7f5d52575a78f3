' Stands in for the anti-money-laundering SOAP service wsAntilavado (/AntilavadoServices/wsAntilavado.asmx)
' that 013 SIO8Antilavado calls: the probe EstaActivo and ReporteAntilavado(FechaInicial, FechaFinal), which
' answers the operations of the date range (Detalles) and the alerted clients that have any of them
' (Encabezados, MesReportado = the month of FechaInicial). Data: Datos\wsAntilavado.xml (clients with their
' alert, operations), in memory. The data types are 013's (wsAntilavado/Reference.vb, linked).
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace wsAntilavado

    <ServiceContract(Namespace:="http://www.Galnodor.com/Antilavado")>
    Public Interface IwsAntilavado
        <OperationContract> Function EstaActivo() As Boolean
        <OperationContract> Function ReporteAntilavado(FechaInicial As Date, FechaFinal As Date) As clsReporte
    End Interface

    <XmlRoot("wsAntilavado", Namespace:="http://www.Galnodor.com/Antilavado"), XmlType(Namespace:="http://www.Galnodor.com/Antilavado")>
    Public Class DatosAntilavado
        ''' <summary>Clients; those with a TipoAlerta are alerted.</summary>
        Public Clientes As New List(Of clsReporteEnc)
        ''' <summary>Operations; datFechaAlta yyyy-MM-dd, RFC = the client's RFC (or RFCMoral).</summary>
        Public Operaciones As New List(Of clsReporteDet)
    End Class

    Public Class wsAntilavadoStandIn
        Implements IwsAntilavado

        Private ReadOnly D As DatosAntilavado

        Public Sub New()
            D = Program.CargaDatos(Of DatosAntilavado)("wsAntilavado.xml")
        End Sub

        Public Function EstaActivo() As Boolean Implements IwsAntilavado.EstaActivo
            Return True
        End Function

        Public Function ReporteAntilavado(FechaInicial As Date, FechaFinal As Date) As clsReporte Implements IwsAntilavado.ReporteAntilavado
            Dim ops = D.Operaciones.Where(Function(o) Date.Parse(o.datFechaAlta).Date >= FechaInicial.Date AndAlso Date.Parse(o.datFechaAlta).Date <= FechaFinal.Date).ToList()
            Dim clientes = D.Clientes.Where(Function(c) Not String.IsNullOrEmpty(c.TipoAlerta) AndAlso ops.Any(Function(o) o.RFC = If(c.TipoPersona = "M", c.RFCMoral, c.RFC))).ToList()
            For Each c In clientes
                c.MesReportado = FechaInicial.ToString("yyyyMM")
            Next
            Dim rfcs = clientes.Select(Function(c) If(c.TipoPersona = "M", c.RFCMoral, c.RFC)).ToList()
            Return New clsReporte With {.Encabezados = clientes.ToArray(), .Detalles = ops.Where(Function(o) rfcs.Contains(o.RFC)).ToArray()}
        End Function
    End Class

End Namespace
