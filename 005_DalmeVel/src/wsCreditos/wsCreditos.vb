' The client of the credits web service (wsCreditos, .../wsCreditos/wsCreditos.asmx): a SOAP 1.1
' document/literal proxy with the four web methods the Polizas forms call. Its data types are in Tipos.vb.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Description
Imports System.Web.Services.Protocols

Namespace wsCreditos

    <DesignerCategory("code"),
     WebServiceBinding(Name:="wsCreditosSoap", [Namespace]:="http://tempuri.org/")>
    Partial Public Class wsCreditos
        Inherits SoapHttpClientProtocol

        ''' <summary>The address comes from the setting DalmeVel_wsCreditos_wsCreditos.</summary>
        Public Sub New()
            Me.Url = My.Settings.DalmeVel_wsCreditos_wsCreditos
        End Sub

        <SoapDocumentMethod("http://tempuri.org/Consulta_Poliza_VentaCombustible", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function Consulta_Poliza_VentaCombustible(ByVal strEstacion As String, ByVal datFecha As Date) As clsVentaCombustible()
            Return CType(Me.Invoke("Consulta_Poliza_VentaCombustible", New Object() {strEstacion, datFecha})(0), clsVentaCombustible())
        End Function

        <SoapDocumentMethod("http://tempuri.org/Poliza_Capturada", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function Poliza_Capturada(ByVal strEstacion As String, ByVal datFecha As Date, ByVal strTipo As String) As clsPoliza()
            Return CType(Me.Invoke("Poliza_Capturada", New Object() {strEstacion, datFecha, strTipo})(0), clsPoliza())
        End Function

        ''' <summary>Price, litres and amount of Magna, Premium, Diesel and Marino, then the returns of each; "1" when saved.</summary>
        <SoapDocumentMethod("http://tempuri.org/Registro_VentaCombustible", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function Registro_VentaCombustible(ByVal strEstacion As String, ByVal datFecha As Date,
                                                  ByVal decPrecioMagna As Decimal, ByVal decLitrosMagna As Decimal, ByVal decPesosMagna As Decimal,
                                                  ByVal decPrecioPremium As Decimal, ByVal decLitrosPremium As Decimal, ByVal decPesosPremium As Decimal,
                                                  ByVal decPrecioDiesel As Decimal, ByVal decLitrosDiesel As Decimal, ByVal decPesosDiesel As Decimal,
                                                  ByVal decPrecioMarino As Decimal, ByVal decLitrosMarino As Decimal, ByVal decPesosMarino As Decimal,
                                                  ByVal decDevMagna As Decimal, ByVal decDevPremium As Decimal, ByVal decDevDiesel As Decimal, ByVal decDevMarino As Decimal) As String
            Return CType(Me.Invoke("Registro_VentaCombustible", New Object() {strEstacion, datFecha,
                decPrecioMagna, decLitrosMagna, decPesosMagna, decPrecioPremium, decLitrosPremium, decPesosPremium,
                decPrecioDiesel, decLitrosDiesel, decPesosDiesel, decPrecioMarino, decLitrosMarino, decPesosMarino,
                decDevMagna, decDevPremium, decDevDiesel, decDevMarino})(0), String)
        End Function

        <SoapDocumentMethod("http://tempuri.org/TiposCuentas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function TiposCuentas(ByVal intTipoCuenta As Integer, ByVal intTipo As Integer, ByVal strCuenta As String, ByVal strNombre As String) As clsTiposCuentas()
            Return CType(Me.Invoke("TiposCuentas", New Object() {intTipoCuenta, intTipo, strCuenta, strNombre})(0), clsTiposCuentas())
        End Function

    End Class

End Namespace
