' Stands in for the company's credits SOAP service ("wsCreditos") at /wsCreditos/wsCreditos.asmx: the four
' web methods of the Polizas forms of 005 DalmeVel (a station's daily fuel sales, the vouchers already
' recorded, saving the fuel sales, the account-type catalogue). Written from those calls; its data is loaded
' from Datos\wsCreditos.xml and kept in memory (saved sales are returned by the next query). The data types
' are the client's (005_DalmeVel/src/wsCreditos/Tipos.vb, linked in StandIn.vbproj).
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace wsCreditos

    <ServiceContract(Namespace:="http://tempuri.org/")>
    Public Interface IwsCreditos
        <OperationContract> Function Consulta_Poliza_VentaCombustible(strEstacion As String, datFecha As Date) As clsVentaCombustible()
        <OperationContract> Function Poliza_Capturada(strEstacion As String, datFecha As Date, strTipo As String) As clsPoliza()
        <OperationContract> Function Registro_VentaCombustible(strEstacion As String, datFecha As Date,
                                                               decPrecioMagna As Decimal, decLitrosMagna As Decimal, decPesosMagna As Decimal,
                                                               decPrecioPremium As Decimal, decLitrosPremium As Decimal, decPesosPremium As Decimal,
                                                               decPrecioDiesel As Decimal, decLitrosDiesel As Decimal, decPesosDiesel As Decimal,
                                                               decPrecioMarino As Decimal, decLitrosMarino As Decimal, decPesosMarino As Decimal,
                                                               decDevMagna As Decimal, decDevPremium As Decimal, decDevDiesel As Decimal, decDevMarino As Decimal) As String
        <OperationContract> Function TiposCuentas(intTipoCuenta As Integer, intTipo As Integer, strCuenta As String, strNombre As String) As clsTiposCuentas()
    End Interface

    ''' <summary>The contents of Datos\wsCreditos.xml.</summary>
    <XmlRoot("wsCreditos", Namespace:="http://tempuri.org/"), XmlType(Namespace:="http://tempuri.org/")>
    Public Class DatosCreditos
        Public Ventas As New List(Of VentaDia)
        Public Polizas As New List(Of clsPoliza)
        Public TiposCuentas As New List(Of clsTiposCuentas)
    End Class

    ''' <summary>One fuel's sales of a station on a day.</summary>
    <XmlType(Namespace:="http://tempuri.org/")> Public Class VentaDia
        Public strEstacion As String
        Public datFecha As Date
        Public Venta As clsVentaCombustible
    End Class

    Public Class ServicioCreditos
        Implements IwsCreditos

        Private ReadOnly Datos As DatosCreditos
        Private ReadOnly Candado As New Object

        Public Sub New()
            Datos = Program.CargaDatos(Of DatosCreditos)("wsCreditos.xml")
        End Sub

        Public Function Consulta_Poliza_VentaCombustible(strEstacion As String, datFecha As Date) As clsVentaCombustible() Implements IwsCreditos.Consulta_Poliza_VentaCombustible
            SyncLock Candado
                Return Datos.Ventas.Where(Function(v) v.strEstacion = Trim(strEstacion) AndAlso v.datFecha.Date = datFecha.Date).Select(Function(v) v.Venta).ToArray()
            End SyncLock
        End Function

        ''' <summary>The vouchers of the station and day whose type is strTipo (compared without spaces).</summary>
        Public Function Poliza_Capturada(strEstacion As String, datFecha As Date, strTipo As String) As clsPoliza() Implements IwsCreditos.Poliza_Capturada
            SyncLock Candado
                Return Datos.Polizas.Where(Function(p) p.strEstacion = Trim(strEstacion) AndAlso p.datFecha.Date = datFecha.Date AndAlso Trim(p.strTipo) = Trim(strTipo)).ToArray()
            End SyncLock
        End Function

        ''' <summary>Replaces the day's sales of the station with the four fuels given; "1" when saved.</summary>
        Public Function Registro_VentaCombustible(strEstacion As String, datFecha As Date,
                                                  decPrecioMagna As Decimal, decLitrosMagna As Decimal, decPesosMagna As Decimal,
                                                  decPrecioPremium As Decimal, decLitrosPremium As Decimal, decPesosPremium As Decimal,
                                                  decPrecioDiesel As Decimal, decLitrosDiesel As Decimal, decPesosDiesel As Decimal,
                                                  decPrecioMarino As Decimal, decLitrosMarino As Decimal, decPesosMarino As Decimal,
                                                  decDevMagna As Decimal, decDevPremium As Decimal, decDevDiesel As Decimal, decDevMarino As Decimal) As String Implements IwsCreditos.Registro_VentaCombustible
            SyncLock Candado
                Dim est = Trim(strEstacion)
                Datos.Ventas.RemoveAll(Function(v) v.strEstacion = est AndAlso v.datFecha.Date = datFecha.Date)
                For Each v In {New clsVentaCombustible With {.intProducto = 1, .Precio = decPrecioPremium, .Cantidad = decLitrosPremium, .Total = decPesosPremium, .Jarreo = decDevPremium},
                               New clsVentaCombustible With {.intProducto = 2, .Precio = decPrecioMagna, .Cantidad = decLitrosMagna, .Total = decPesosMagna, .Jarreo = decDevMagna},
                               New clsVentaCombustible With {.intProducto = 3, .Precio = decPrecioDiesel, .Cantidad = decLitrosDiesel, .Total = decPesosDiesel, .Jarreo = decDevDiesel},
                               New clsVentaCombustible With {.intProducto = 4, .Precio = decPrecioMarino, .Cantidad = decLitrosMarino, .Total = decPesosMarino, .Jarreo = decDevMarino}}
                    Datos.Ventas.Add(New VentaDia With {.strEstacion = est, .datFecha = datFecha.Date, .Venta = v})
                Next
                Return "1"
            End SyncLock
        End Function

        ''' <summary>intTipo 1: the account types whose name contains strNombre; otherwise the one numbered intTipoCuenta.</summary>
        Public Function TiposCuentas(intTipoCuenta As Integer, intTipo As Integer, strCuenta As String, strNombre As String) As clsTiposCuentas() Implements IwsCreditos.TiposCuentas
            SyncLock Candado
                Return Datos.TiposCuentas.Where(Function(t) If(intTipo = 1, t.strNombre.IndexOf(If(strNombre, ""), StringComparison.OrdinalIgnoreCase) >= 0,
                                                                  t.intTipoCuenta = intTipoCuenta)).ToArray()
            End SyncLock
        End Function

    End Class

End Namespace
