// The wsLanbeTo SOAP client of this library (web reference "wsLanbeto"): the four web methods
// ctrPermisos calls, with the data types they exchange (namespace http://tempuri.org/).
using System.ComponentModel;
using System.Web.Services;
using System.Web.Services.Protocols;
using System.Web.Services.Description;
using System.Xml.Serialization;

namespace Security.wsLanbeto
{
	/// <summary>
	/// SoapHttpClientProtocol derives from Component, and this attribute makes Visual Studio open
	/// the file in the code editor rather than in a component designer.
	/// </summary>
	[DesignerCategory("code")]
	[WebServiceBinding(Name = "wsLanbeToSoap", Namespace = "http://tempuri.org/")]
	public class wsLanbeTo : SoapHttpClientProtocol
	{
		public wsLanbeTo()
		{
			// Only the primary setting is read; the _Respaldo address in Settings is not used by
			// this constructor, so switching to it means assigning Url after construction.
			Url = Settings.Default.Security_wsLanbeto_wsLanbeTo;
		}

		[SoapDocumentMethod("http://tempuri.org/EstaActivo", RequestNamespace = "http://tempuri.org/", ResponseNamespace = "http://tempuri.org/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
		public bool EstaActivo()
		{
			// Invoke finds the SOAP action and namespaces through the method whose name is passed,
			// so the string must stay equal to this method's name; element 0 of the reply is the
			// return value.
			return (bool)Invoke("EstaActivo", new object[0])[0];
		}

		[SoapDocumentMethod("http://tempuri.org/ObtenerPermisosEspeciales", RequestNamespace = "http://tempuri.org/", ResponseNamespace = "http://tempuri.org/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
		public PermisosEspeciales ObtenerPermisosEspeciales(string Modulo, string Usuario)
		{
			return (PermisosEspeciales)Invoke("ObtenerPermisosEspeciales", new object[] { Modulo, Usuario })[0];
		}

		[SoapDocumentMethod("http://tempuri.org/ObtenerVersion", RequestNamespace = "http://tempuri.org/", ResponseNamespace = "http://tempuri.org/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
		public VersionApp ObtenerVersion(string Modulo)
		{
			return (VersionApp)Invoke("ObtenerVersion", new object[] { Modulo })[0];
		}

		[SoapDocumentMethod("http://tempuri.org/GuardaBitacoraVersion", RequestNamespace = "http://tempuri.org/", ResponseNamespace = "http://tempuri.org/", Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
		public bool GuardaBitacoraVersion(string Maquina, string ips, string Modulo, string Version)
		{
			// Arguments go into the request in array order, which must match the parameter order
			// of this method.
			return (bool)Invoke("GuardaBitacoraVersion", new object[] { Maquina, ips, Modulo, Version })[0];
		}
	}

	[XmlType(Namespace = "http://tempuri.org/")]
	public class TipoPermiso
	{
		public int Id { get; set; }
		public string Descripcion { get; set; }
		public bool Valor { get; set; }
	}

	[XmlType(Namespace = "http://tempuri.org/")]
	public class PermisosEspeciales
	{
		public string Modulo { get; set; }
		public string Usuario { get; set; }
		public TipoPermiso[] Permisos { get; set; }
	}

	/// <summary>
	/// A different type from Security.VersionApp, despite the same three properties, so a value
	/// returned by ObtenerVersion has to be copied field by field to become one.
	/// </summary>
	[XmlType(Namespace = "http://tempuri.org/")]
	public class VersionApp
	{
		public int Major { get; set; }
		public int Minor { get; set; }
		public int Revision { get; set; }
	}
}
