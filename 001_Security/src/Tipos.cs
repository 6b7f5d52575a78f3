// The two plain records ctrPermisos hands to its callers: the module's minimum version and an error entry.
using System;

namespace Security
{
	public class VersionApp
	{
		public int Major { get; set; }
		public int Minor { get; set; }
		public int Revision { get; set; }
	}

	public class Error_Tipo
	{
		public string Lugar { get; set; }
		public string Descripcion { get; set; }
		public DateTime Fecha { get; set; }
	}
}
