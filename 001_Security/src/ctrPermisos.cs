/*
 * Asks a remote permission service which special permissions a user has in a module and which
 * version the module requires, then answers permission and version checks locally from those
 * cached answers. Consulta must run first: it picks a reachable service address, then loads the
 * permission list and version into fields that the check methods read. If neither address answers,
 * Err is set and stays true for the life of the instance, so every later check logs "No hay
 * Conexion" and returns false. Each failure is appended to Errores and raised through MarcoError.
 * The generic pair reads and writes XML files for any class type.
 */
using Microsoft.VisualBasic;
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Runtime.CompilerServices;
using System.Threading;
using System.Xml;
using System.Xml.Serialization;
using Security.wsLanbeto;
using Microsoft.VisualBasic.CompilerServices;

namespace Security
{
	public class ctrPermisos
	{
		/// <summary>
		/// Weak references to every instance created, so tracking instances does not keep them
		/// alive.
		/// </summary>
		private static List<WeakReference> __ENCList = new List<WeakReference>();

		[DebuggerNonUserCode()]
		private static void __ENCAddToList(object value)
		{
			List<WeakReference> __ENCListLock = __ENCList;
			bool __ENCList_lockTaken = false;
			try
			{
				Monitor.Enter(__ENCListLock, ref __ENCList_lockTaken);
				// Compaction runs only when the list is full: live references slide down over dead
				// ones, the dead tail is removed and the capacity shrinks to fit, so the next Add
				// grows the list from the compacted size.
				if (__ENCList.Count == __ENCList.Capacity)
				{
					int NewIndex = 0;
					int stopValue = __ENCList.Count - 1;
					int i;
					for (i = 0; i <= stopValue; i++)
					{
						if (__ENCList[i].IsAlive == true)
						{
							if (i != NewIndex)
								__ENCList[NewIndex] = __ENCList[i];
							NewIndex = NewIndex + 1;
						}
					}
					__ENCList.RemoveRange(NewIndex, __ENCList.Count - NewIndex);
					__ENCList.Capacity = __ENCList.Count;
				}
				__ENCList.Add(new WeakReference(RuntimeHelpers.GetObjectValue(value)));
			}
			finally
			{
				if (__ENCList_lockTaken) Monitor.Exit(__ENCListLock);
			}
		}



		public delegate void MarcoErrorEventHandler(string DescripcionError, string Lugar);

		private MarcoErrorEventHandler MarcoErrorEvent;

		public event MarcoErrorEventHandler MarcoError
		{
			// Synchronized accessors lock on the instance while a handler is added or removed.
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode()]
			add
			{
				MarcoErrorEvent += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			[DebuggerNonUserCode()]
			remove
			{
				MarcoErrorEvent -= value;
			}
		}

		/// <summary>
		/// Proxy for the remote service; DetectaServicio chooses its Url before any call.
		/// </summary>
		private wsLanbeto.wsLanbeTo ws;
		private PermisosEspeciales _Permisos;
		private VersionApp _Version;
		/// <summary>
		/// Set to true only when both the primary and backup addresses fail; the constructor is the
		/// only place that sets it to false.
		/// </summary>
		private bool Err;
		private List<Error_Tipo> _Errores;
		private string _Modulo;


		public ctrPermisos()
		{
			__ENCAddToList(this);
			ws = new wsLanbeto.wsLanbeTo();
			Err = false;
			_Errores = new List<Error_Tipo>();
		}

		public void Consulta(string Modulo, string Usuario)
		{
			DetectaServicio();
			_Modulo = Modulo;
			_Permisos = ObtenerPermisosEspeciales(Modulo, Usuario);
			_Version = ObtenerVersion(Modulo);
		}


		public VersionApp Version
		{
			get
			{
				return _Version;
			}
		}

		public List<TipoPermiso> Permisos
		{
			get
			{
				return _Permisos.Permisos;
			}
		}

		/// <summary>
		/// Returns the Valor of the first entry whose Descripcion matches exactly,
		/// case-sensitively; an unknown name leaves ret at its default false.
		/// </summary>
		public bool VerificaPermiso(string Permiso)
		{

			bool ret = default(bool);
			if (Err == false)
			{
				foreach (TipoPermiso item in _Permisos.Permisos)
				{
					if (Operators.CompareString(item.Descripcion, Permiso, false) == 0)
					{
						ret = item.Valor;
						break;
					}
				}
			}
			else
			{
				Error_Tipo err = new Error_Tipo();
				err.Lugar = "VerificaPermiso";
				err.Descripcion = "No hay Conexion";
				err.Fecha = DateAndTime.Now;
				_Errores.Add(err);
				if (!(MarcoErrorEvent == null))
					MarcoErrorEvent(err.Descripcion, err.Lugar);
				ret = false;
			}
			return ret;
		}

		/// <summary>
		/// Resolves the machine name so the log entry carries its addresses; each address is
		/// followed by " - ", so two addresses give "a - b - ". A lookup failure does not stop the
		/// call and records "No se pudo Obtener" instead.
		/// </summary>
		public bool GuardarBitacoraVersion(string Maquina, string Version)
		{
			if (Err == false)
			{
				string ips = "";
				try
				{
					IPAddress[] ip = Dns.GetHostAddresses(Maquina);
					int stopValue = ip.Length - 1;
					int i;
					for (i = 0; i <= stopValue; i++)
						ips = ips + ip[i].ToString() + " - ";
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ips = "No se pudo Obtener";
					ProjectData.ClearProjectError();
				}
				return ws.GuardaBitacoraVersion(Maquina, ips, _Modulo, Version);
			}
			else
			{
				Error_Tipo err = new Error_Tipo();
				err.Lugar = "GuardarBitacoraVersion";
				err.Descripcion = "No hay Conexion";
				err.Fecha = DateAndTime.Now;
				_Errores.Add(err);
				if (!(MarcoErrorEvent == null))
					MarcoErrorEvent(err.Descripcion, err.Lugar);
				return false;
			}
		}

		/// <summary>
		/// True when the caller's version is at least the version the service gave, compared major,
		/// then minor, then revision. With a required 2.3.5: 3.0.0 passes on major, 2.4.0 passes on
		/// minor, 2.3.5 passes, and 2.3.4 fails.
		/// </summary>
		public bool VerificaVersion(int MajorNumber, int MinorNumber, int RevisionNumber)
		{
			if (Err == false)
			{
				if (MajorNumber > _Version.Major)
					return true;
				else if (MajorNumber == _Version.Major)
				{
					if (MinorNumber > _Version.Minor)
						return true;
					else if (MinorNumber == _Version.Minor)
					{
						if (RevisionNumber >= _Version.Revision)
							return true;
						else
							return false;
					}
					else
						return false;
				}
				else
					return false;
			}
			else
			{
				Error_Tipo err = new Error_Tipo();
				err.Lugar = "VerificaVersion";
				err.Descripcion = "No hay Conexion";
				err.Fecha = DateAndTime.Now;
				_Errores.Add(err);
				if (!(MarcoErrorEvent == null))
					MarcoErrorEvent(err.Descripcion, err.Lugar);
				return false;
			}
		}

		public List<Error_Tipo> Errores
		{
			get
			{
				return _Errores;
			}
		}

		/// <summary>
		/// Returns null on any failure, such as a missing file, bad XML or a shape that does not
		/// fit T, after logging the error.
		/// </summary>
		public T LeerConfiguracion<T>(string RutaXMl) where T : class
		{

			T ret = default(T);
			try
			{
				XmlDocument r = new XmlDocument();
				// With no resolver, the loader does not fetch external DTDs or entities named in
				// the file.
				r.XmlResolver = null;
				r.Load(RutaXMl);
				string Archivo = r.InnerXml;
				XmlSerializer x = new XmlSerializer(typeof(T));
				StringReader sr = new StringReader(Archivo);
				ret = x.Deserialize(sr) as T;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Error_Tipo err = new Error_Tipo();
				err.Lugar = "LeerConfiguracion";
				err.Descripcion = ex.Message;
				err.Fecha = DateAndTime.Now;
				_Errores.Add(err);
				if (!(MarcoErrorEvent == null))
					MarcoErrorEvent(err.Descripcion, err.Lugar);
				ret = default(T);
				ProjectData.ClearProjectError();
			}
			return ret;
		}

		/// <summary>
		/// Serializes to a string first, then reloads it as an XmlDocument so Save writes it to the
		/// path, replacing any existing file.
		/// </summary>
		public bool GuardarConfiguracion<T>(T c, string RutaArchivo) where T : class
		{
			try
			{
				string s = "";
				using (System.IO.StringWriter sw = new System.IO.StringWriter())
				{
					XmlSerializer x = new XmlSerializer(typeof(T));
					x.Serialize(sw, c);
					s = sw.ToString();
				}
				XmlDocument r = new XmlDocument();
				r.LoadXml(s);
				r.Save(RutaArchivo);
				return true;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				Error_Tipo err = new Error_Tipo();
				err.Lugar = "GuardarConfiguracion";
				err.Descripcion = ex.Message;
				err.Fecha = DateAndTime.Now;
				_Errores.Add(err);
				if (!(MarcoErrorEvent == null))
					MarcoErrorEvent(err.Descripcion, err.Lugar);
				ProjectData.ClearProjectError();
				return false;
			}
		}

		/// <summary>
		/// Tries the primary address and then the backup, using EstaActivo as a reachability probe;
		/// the address that answers stays set in ws.Url for later calls.
		/// </summary>
		private void DetectaServicio()
		{
			try
			{
				ws.Url = wsLanbeto.Settings.Default.Security_wsLanbeto_wsLanbeTo;
				ws.EstaActivo();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				try
				{
					ws.Url = wsLanbeto.Settings.Default.Security_wsLanbeto_wsLanbeTo_Respaldo;
					ws.EstaActivo();
				}
				catch (Exception ex1)
				{
					ProjectData.SetProjectError(ex1);
					Err = true;
					Error_Tipo err = new Error_Tipo();
					err.Lugar = "DetectaServicio";
					// The recorded message is the primary address's exception, not the backup's.
					err.Descripcion = ex.Message;
					err.Fecha = DateAndTime.Now;
					_Errores.Add(err);
					if (!(MarcoErrorEvent == null))
						MarcoErrorEvent(err.Descripcion, err.Lugar);
					ProjectData.ClearProjectError();
				}
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Copies the service's permission objects into this library's own types with the same
		/// shape, so callers do not depend on the proxy classes. It returns null when there is no
		/// connection.
		/// </summary>
		private PermisosEspeciales ObtenerPermisosEspeciales(string Modulo, string Usuario)
		{
			if (Err == false)
			{
				wsLanbeto.PermisosEspeciales p = new wsLanbeto.PermisosEspeciales();
				p = ws.ObtenerPermisosEspeciales(Modulo, Usuario);
				PermisosEspeciales pe = new PermisosEspeciales();
				pe.Modulo = p.Modulo;
				pe.Usuario = p.Usuario;
				List<TipoPermiso> tp = new List<TipoPermiso>();
				foreach (wsLanbeto.TipoPermiso a in p.Permisos)
				{
					TipoPermiso t = new TipoPermiso();
					t.Id = a.Id;
					t.Descripcion = a.Descripcion;
					t.Valor = a.Valor;
					tp.Add(t);
				}
				pe.Permisos = tp;
				return pe;
			}
			return null;
		}

		/// <summary>
		/// Copies Major, Minor and Revision from the service type, or returns null when there is no
		/// connection.
		/// </summary>
		private VersionApp ObtenerVersion(string Modulo)
		{
			if (Err == false)
			{
				wsLanbeto.VersionApp v = new wsLanbeto.VersionApp();
				v = ws.ObtenerVersion(Modulo);
				VersionApp v2 = new VersionApp();
				v2.Major = v.Major;
				v2.Minor = v.Minor;
				v2.Revision = v.Revision;
				return v2;
			}
			return null;
		}
	}

	/// <summary>
	/// Holds the module, the user and the permission list for that pair as returned by the service.
	/// </summary>
	public class PermisosEspeciales
	{

		[DebuggerBrowsable(DebuggerBrowsableState.Never)]
		private string _Modulo;
		public string Modulo
		{
			[DebuggerNonUserCode()]
			get
			{
				return _Modulo;
			}
			[DebuggerNonUserCode()]
			set
			{
				_Modulo = value;
			}
		}
		[DebuggerBrowsable(DebuggerBrowsableState.Never)]
		private string _Usuario;
		public string Usuario
		{
			[DebuggerNonUserCode()]
			get
			{
				return _Usuario;
			}
			[DebuggerNonUserCode()]
			set
			{
				_Usuario = value;
			}
		}

		[DebuggerBrowsable(DebuggerBrowsableState.Never)]
		private List<TipoPermiso> _Permisos;
		public List<TipoPermiso> Permisos
		{
			[DebuggerNonUserCode()]
			get
			{
				return _Permisos;
			}
			[DebuggerNonUserCode()]
			set
			{
				_Permisos = value;
			}
		}
	}

	/// <summary>
	/// Holds one named permission and whether it is granted; VerificaPermiso matches on Descripcion
	/// and returns Valor.
	/// </summary>
	public class TipoPermiso
	{

		public int Id;
		[DebuggerBrowsable(DebuggerBrowsableState.Never)]
		private string _Descripcion;
		public string Descripcion
		{
			[DebuggerNonUserCode()]
			get
			{
				return _Descripcion;
			}
			[DebuggerNonUserCode()]
			set
			{
				_Descripcion = value;
			}
		}
		[DebuggerBrowsable(DebuggerBrowsableState.Never)]
		private bool _Valor;
		public bool Valor
		{
			[DebuggerNonUserCode()]
			get
			{
				return _Valor;
			}
			[DebuggerNonUserCode()]
			set
			{
				_Valor = value;
			}
		}
	}
}
