' Las clases de resultado del servicio wsWelridor (Service1), que la referencia web no trae. Sus campos se
' escribieron a partir de lo que piden las pantallas (Usr_EXCC2130, usrEXCC2020, frmCatalogo).
Imports System.Xml.Serialization

Namespace wsWelridor

    ''' <summary>Un renglón de la póliza de cobranza de una estación.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Public Class clsqryEXCC2130_Sel_Poliza
        Public Property datFecha As Date
        Public Property strCuenta As String
        Public Property strConcepto As String
        Public Property strReferencia As String
        Public Property dblCargo As Decimal
        Public Property dblAbono As Decimal
    End Class

    ''' <summary>Serie y último folio de las notas de crédito de la zona.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Public Class clsqryEXCC2020_LetraFolio_NotaCredito
        Public Property strLetraFolio As String
        Public Property dblFolio As Double
    End Class

    ''' <summary>Resultado de una validación o de un guardado: registros encontrados o afectados.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Public Class clsqryEXCC2020_ValidacionRegistro
        Public Property intRegistros As Integer
        Public Property strMensaje As String
    End Class

    ''' <summary>Encabezado de una factura del cliente.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Public Class clsqryEXCC2020_FacturasEnc
        Public Property strLetraFolio As String
        Public Property dblFactura As Double
        Public Property datFecha As Date
        Public Property dblTotal As Decimal
        Public Property dblSaldo As Decimal
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Public Class clsqryEXCC2020_Consultacliente
        Public Property lngCliente As Integer
        Public Property strNombre As String
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Public Class clsqryEXCC2020_ConsultaFilial
        Public Property intDepto As Integer
        Public Property strDepartamento As String
        Public Property intArea As Integer
        Public Property strArea As String
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Public Class clsqryEXCC2020_ConsultaTipoNota
        Public Property intTipoNota As Integer
        Public Property strTipoNota As String
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Public Class clsqryEXCC2020_NotasCredito
        Public Property strLetraFolio As String
        Public Property dblNota As Double
        Public Property datFecha As Date
        Public Property dblMontoNota As Decimal
    End Class

    ''' <summary>Serie de las facturas de una estación.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Public Class clsqryEXCC2020_LetraFolio
        Public Property strLetraFolio As String
    End Class

End Namespace
