' Data types of the credits web service (wsCreditos), as the Polizas forms of 005 use them.
' Kept apart from the proxy class so that the stand-in server (stubs/StandIn) compiles this same file.
Imports System.Xml.Serialization

Namespace wsCreditos

    ''' <summary>One fuel's sales of a station and day (intProducto 1 Premium, 2 Magna, 3 Diesel, 4 Marino).</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class clsVentaCombustible
        Public Property intProducto As Integer
        Public Property Precio As Decimal
        Public Property Cantidad As Decimal
        Public Property Total As Decimal
        Public Property Jarreo As Decimal
    End Class

    ''' <summary>A voucher (póliza) recorded for a station, day and type.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class clsPoliza
        Public Property strEstacion As String
        Public Property datFecha As Date
        Public Property strTipo As String
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class clsTiposCuentas
        Public Property intTipoCuenta As Integer
        Public Property strNombre As String
        Public Property strCuenta As String
        Public Property strEditablePoliza As String
    End Class

End Namespace
