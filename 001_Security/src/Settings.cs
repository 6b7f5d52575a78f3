// The addresses of the wsLanbeTo service: the first one ctrPermisos tries and the one it falls back to.
// A host program's config (section Security.wsLanbeto.Settings) may override them.
using System.Configuration;

namespace Security.wsLanbeto
{
	internal sealed class Settings : ApplicationSettingsBase
	{
		public static Settings Default { get; } = (Settings)Synchronized(new Settings());

		[ApplicationScopedSetting, SpecialSetting(SpecialSetting.WebServiceUrl)]
		[DefaultSettingValue("http://127.0.0.1:5080/wsLanbeTo/wsLanbeto.asmx")]
		public string Security_wsLanbeto_wsLanbeTo => (string)this["Security_wsLanbeto_wsLanbeTo"];

		[ApplicationScopedSetting, SpecialSetting(SpecialSetting.WebServiceUrl)]
		[DefaultSettingValue("http://127.0.0.1:5080/wsLanbeTo/wsLanbeto.asmx")]
		public string Security_wsLanbeto_wsLanbeTo_Respaldo => (string)this["Security_wsLanbeto_wsLanbeTo_Respaldo"];
	}
}
