Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

''' <summary>
''' Client of the wsLanbeTo SOAP service (namespace http://tempuri.org/, SOAP 1.1 document/literal): the
''' one client that every part uses, with the web methods their code calls. Its data types are in
''' Reference.vb and TiposV2.vb. The address comes from the setting BraviTro_ServicioWeb_wsLanbeTo
''' unless the caller sets Url. ObtenerLogin, ObtenerModulos and Datos are for the launcher (their
''' parameters are not shown by any caller and are a guess).
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),
 System.ComponentModel.DesignerCategoryAttribute("code"),
 WebServiceBindingAttribute(Name:="wsLanbeToSoap", [Namespace]:="http://tempuri.org/")>
Partial Public Class wsLanbeTo
    Inherits SoapHttpClientProtocol

    ''' <summary>
    ''' Each new instance takes its address from the project setting; assigning Url afterwards
    ''' changes only that instance, and every later call goes to the new address.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' MySettings.Default is the one shared settings object, so the address read here is
        ' whatever the setting holds at the moment this client is built.
        Me.Url = Global.BraviTro.ServicioWeb.My.MySettings.Default.BraviTro_ServicioWeb_wsLanbeTo
    End Sub


    <SoapDocumentMethodAttribute("http://tempuri.org/EstaActivo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function EstaActivo() As Boolean
        ' Invoke finds this method by name, serializes the array by position against its
        ' parameters and posts the envelope synchronously; a SOAP fault from the service comes
        ' back as a SoapException instead of a result.
        Dim results() As Object = Me.Invoke("EstaActivo", New Object() {})
        ' results(0) holds the deserialized return element; CType converts it to the declared
        ' type, and the same step ends every Function in the class.
        Return CType(results(0), Boolean)
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/ObtenerPermisosEspeciales", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ObtenerPermisosEspeciales(ByVal Modulo As String, ByVal Usuario As String) As PermisosEspeciales
        ' The array order must match the parameter list, Modulo then Usuario: values are paired
        ' with parameter names by position, so swapping them sends each under the other's element
        ' name.
        Dim results() As Object = Me.Invoke("ObtenerPermisosEspeciales", New Object() {Modulo, Usuario})
        ' If the response carries no result element, results(0) is Nothing and CType passes
        ' Nothing through to the caller.
        Return CType(results(0), PermisosEspeciales)
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/ObtenerVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ObtenerVersion(ByVal Modulo As String) As VersionApp
        Dim results() As Object = Me.Invoke("ObtenerVersion", New Object() {Modulo})
        Return CType(results(0), VersionApp)
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/GuardaBitacoraVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function GuardaBitacoraVersion(ByVal Maquina As String, ByVal ips As String, ByVal Modulo As String, ByVal Version As String) As Boolean
        ' Four strings go by position: Maquina, ips, Modulo, Version; the Boolean returned is the
        ' service's own answer to the write.
        Dim results() As Object = Me.Invoke("GuardaBitacoraVersion", New Object() {Maquina, ips, Modulo, Version})
        Return CType(results(0), Boolean)
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/ObtenerCamposReestricciones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ObtenerCamposReestricciones(ByVal Modulo As String) As clsCampoReestriccion()
        ' Returns the field rules of Modulo; each clsCampoReestriccion in TiposV2.vb carries a
        ' field's type, length, null handling, character replacements and comparisons, all filled
        ' by XmlSerializer from the response.
        Dim results() As Object = Me.Invoke("ObtenerCamposReestricciones", New Object() {Modulo})
        Return CType(results(0), clsCampoReestriccion())
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/ObtenerRutasActualizaciones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ObtenerRutasActualizaciones() As RutasDescarga()
        ' An empty parameter array: the request element has no children, as with EstaActivo and
        ' ObtenerActualizaciones.
        Dim results() As Object = Me.Invoke("ObtenerRutasActualizaciones", New Object() {})
        Return CType(results(0), RutasDescarga())
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/ObtenerActualizaciones", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ObtenerActualizaciones() As Actualizacion()
        ' Three calls give the same Actualizacion array type: this one sends nothing, while
        ' ObtenerActualizacionesV2 and ObtenerActualizacionesHist send the machine name as
        ' Maquina.
        Dim results() As Object = Me.Invoke("ObtenerActualizaciones", New Object() {})
        Return CType(results(0), Actualizacion())
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/ObtenerActualizacionesV2", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ObtenerActualizacionesV2(ByVal Maquina As String) As Actualizacion()
        ' Maquina is the only parameter; the response uses the same Actualizacion type as
        ' ObtenerActualizaciones, so callers can handle the three lists alike.
        Dim results() As Object = Me.Invoke("ObtenerActualizacionesV2", New Object() {Maquina})
        Return CType(results(0), Actualizacion())
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/ObtenerActualizacionesHist", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ObtenerActualizacionesHist(ByVal Maquina As String) As Actualizacion()
        ' Same request shape as ObtenerActualizacionesV2, sent under its own action and wrapper
        ' element ObtenerActualizacionesHist.
        Dim results() As Object = Me.Invoke("ObtenerActualizacionesHist", New Object() {Maquina})
        Return CType(results(0), Actualizacion())
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/ValidaProcesado", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ValidaProcesado(ByVal MD5 As String, ByVal Maquina As String, ByVal Tipo As String) As Boolean
        ' MD5, Maquina and Tipo are sent in that order here and in every Marcar and
        ' QuitarProcesando call below, so the same three values in the same order go with each of
        ' these calls.
        Dim results() As Object = Me.Invoke("ValidaProcesado", New Object() {MD5, Maquina, Tipo})
        Return CType(results(0), Boolean)
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/MarcarProcesando", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Sub MarcarProcesando(ByVal MD5 As String, ByVal Maquina As String, ByVal Tipo As String)
        ' A Sub: the response has no result to read, so Invoke's return is dropped; a fault from
        ' the service still raises from Invoke.
        Me.Invoke("MarcarProcesando", New Object() {MD5, Maquina, Tipo})
    End Sub

    <SoapDocumentMethodAttribute("http://tempuri.org/MarcarDescargado", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Sub MarcarDescargado(ByVal MD5 As String, ByVal Maquina As String, ByVal Tipo As String)
        Me.Invoke("MarcarDescargado", New Object() {MD5, Maquina, Tipo})
    End Sub

    <SoapDocumentMethodAttribute("http://tempuri.org/MarcarInstalado", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Sub MarcarInstalado(ByVal MD5 As String, ByVal Maquina As String, ByVal Tipo As String)
        Me.Invoke("MarcarInstalado", New Object() {MD5, Maquina, Tipo})
    End Sub

    <SoapDocumentMethodAttribute("http://tempuri.org/MarcarError", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Sub MarcarError(ByVal MD5 As String, ByVal Maquina As String, ByVal Tipo As String, ByVal DescErrores As String)
        ' Same as the other Marcar calls, with DescErrores sent last as a fourth element.
        Me.Invoke("MarcarError", New Object() {MD5, Maquina, Tipo, DescErrores})
    End Sub

    <SoapDocumentMethodAttribute("http://tempuri.org/QuitarProcesando", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Sub QuitarProcesando(ByVal MD5 As String, ByVal Maquina As String, ByVal Tipo As String)
        Me.Invoke("QuitarProcesando", New Object() {MD5, Maquina, Tipo})
    End Sub

    <SoapDocumentMethodAttribute("http://tempuri.org/MarcarReinstalar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Sub MarcarReinstalar(ByVal MD5 As String, ByVal Maquina As String, ByVal Tipo As String)
        ' MarcarReinstalar, like QuitarProcesando, differs from the other Marcar calls only in its
        ' SOAP action and wrapper element name.
        Me.Invoke("MarcarReinstalar", New Object() {MD5, Maquina, Tipo})
    End Sub

    <SoapDocumentMethodAttribute("http://tempuri.org/BuscarUsuario", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function BuscarUsuario(ByVal Tipo As Integer, ByVal Valor As String) As Usuario()
        ' Tipo is serialized as an integer element and Valor as a string; the service decides how
        ' each Tipo is searched.
        Dim results() As Object = Me.Invoke("BuscarUsuario", New Object() {Tipo, Valor})
        Return CType(results(0), Usuario())
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/ObtenerTodosModulosLike", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ObtenerTodosModulosLike(ByVal Nombre As String) As Modulos()
        ' The only parameter is Nombre, sent as one string element; the array comes back in the
        ' order the service writes it.
        Dim results() As Object = Me.Invoke("ObtenerTodosModulosLike", New Object() {Nombre})
        Return CType(results(0), Modulos())
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/ValidaModulo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ValidaModulo(ByVal Modulo As String) As Boolean
        ' Sends one module name; a service fault raises from Invoke rather than coming back as
        ' False.
        Dim results() As Object = Me.Invoke("ValidaModulo", New Object() {Modulo})
        Return CType(results(0), Boolean)
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/ObtenerTiposPermisosEspeciales", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ObtenerTiposPermisosEspeciales(ByVal Modulo As String) As TipoPermisoEspecial()
        Dim results() As Object = Me.Invoke("ObtenerTiposPermisosEspeciales", New Object() {Modulo})
        Return CType(results(0), TipoPermisoEspecial())
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/GuardarTiposPermisosEspeciales", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Sub GuardarTiposPermisosEspeciales(ByVal Tipos As TipoPermisoEspecial())
        ' The whole TipoPermisoEspecial array is one parameter: XmlSerializer writes it as a
        ' single element holding one entry per item.
        Me.Invoke("GuardarTiposPermisosEspeciales", New Object() {Tipos})
    End Sub

    <SoapDocumentMethodAttribute("http://tempuri.org/GuardarPermisosEspeciales", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Sub GuardarPermisosEspeciales(ByVal Permisos As PermisosEspeciales)
        ' Sends the whole PermisosEspeciales object in one element, the same type
        ' ObtenerPermisosEspeciales returns.
        Me.Invoke("GuardarPermisosEspeciales", New Object() {Permisos})
    End Sub

    <SoapDocumentMethodAttribute("http://tempuri.org/ObtenerLogin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ObtenerLogin(ByVal Usuario As String, ByVal Password As String) As Usuario
        ' Usuario and Password travel as plain elements of the SOAP body; whether they are
        ' protected on the wire depends on the scheme of Url.
        Dim results() As Object = Me.Invoke("ObtenerLogin", New Object() {Usuario, Password})
        Return CType(results(0), Usuario)
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/ObtenerModulos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function ObtenerModulos(ByVal Usuario As String) As Modulos()
        ' Returns the Modulos array for one Usuario, the same type ObtenerTodosModulosLike returns
        ' for a name.
        Dim results() As Object = Me.Invoke("ObtenerModulos", New Object() {Usuario})
        Return CType(results(0), Modulos())
    End Function

    <SoapDocumentMethodAttribute("http://tempuri.org/Datos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
    Public Function Datos(ByVal Usuario As String) As Dato
        ' Datos takes the user name and returns a single Dato; as with the rest, the result is
        ' whatever element the service answers with, cast by CType.
        Dim results() As Object = Me.Invoke("Datos", New Object() {Usuario})
        Return CType(results(0), Dato)
    End Function

End Class
