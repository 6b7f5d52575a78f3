' La clase cliente del servicio wsAntilavado, que la referencia web no trae: los dos métodos de los que
' Reference.vb tiene argumentos (EstaActivo, ReporteAntilavado). Los parámetros del reporte (el rango de
' fechas) los fija usrReporte, su único llamador.
Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace wsAntilavado

    <System.ComponentModel.DesignerCategoryAttribute("code"), _
     WebServiceBindingAttribute(Name:="wsAntilavadoSoap", [Namespace]:="http://www.Galnodor.com/Antilavado")> _
    Public Class wsAntilavado
        Inherits SoapHttpClientProtocol

        Public Sub New()
            MyBase.New()
            Me.Url = Global.SIO8Antilavado.My.MySettings.Default.SIO8Antilavado_wsAntilavado_wsAntilavado
        End Sub

        <SoapDocumentMethodAttribute("http://www.Galnodor.com/Antilavado/EstaActivo", RequestNamespace:="http://www.Galnodor.com/Antilavado", ResponseNamespace:="http://www.Galnodor.com/Antilavado", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
        Public Function EstaActivo() As Boolean
            Return CBool(Me.Invoke("EstaActivo", New Object(-1) {})(0))
        End Function

        <SoapDocumentMethodAttribute("http://www.Galnodor.com/Antilavado/ReporteAntilavado", RequestNamespace:="http://www.Galnodor.com/Antilavado", ResponseNamespace:="http://www.Galnodor.com/Antilavado", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)> _
        Public Function ReporteAntilavado(ByVal FechaInicial As Date, ByVal FechaFinal As Date) As clsReporte
            Return CType(Me.Invoke("ReporteAntilavado", New Object() {FechaInicial, FechaFinal})(0), clsReporte)
        End Function
    End Class

End Namespace
