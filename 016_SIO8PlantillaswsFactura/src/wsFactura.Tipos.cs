// The delegates and event-argument types that the events of wsFactura.cs name. The web methods that
// would raise these events are not in this fragment, and the service's result types are unknown, so
// Result is an object. The operations without a result use AsyncCompletedEventArgs, as in the
// wsFactura reference of SIO8Permisos.
namespace SIO8Plantillas.wsFactura {
    using System.ComponentModel;
    
    // The binding that SoapHttpClientProtocol requires of a proxy class (as on the wsFactura client).
    [System.Web.Services.WebServiceBindingAttribute(Name="wsFacturacionSoap", Namespace="http://tempuri.org/")]
    public partial class wsFactura {
    }
    
    /// <summary>
    /// Shared base for every event-argument class below that carries a value: it keeps the raw
    /// result array of a completed asynchronous call and exposes its first element, while error,
    /// cancellation and user state stay in AsyncCompletedEventArgs.
    /// </summary>
    public class ResultadoCompletedEventArgs : AsyncCompletedEventArgs {
        
        /// <summary>
        /// Holds the array passed to the constructor as it is; only index 0 is ever read, so a null
        /// array gives NullReferenceException and an empty one IndexOutOfRangeException when Result
        /// is read without an error or cancellation set.
        /// </summary>
        private object[] results;
        
        /// <summary>
        /// Internal, so code outside this assembly cannot build one and only receives it through an
        /// event; the exception, cancelled flag and user state go to the base class, which
        /// RaiseExceptionIfNecessary inspects later.
        /// </summary>
        internal ResultadoCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(exception, cancelled, userState) {
            this.results = results;
        }
        
        /// <summary>
        /// Typed as object, so a handler has to cast it to whatever the web method returned; the
        /// compiler cannot check that cast, and a wrong target type only fails at run time with
        /// InvalidCastException.
        /// </summary>
        public object Result {
            get {
                // Runs before the array is touched: when Error is set it throws
                // TargetInvocationException with that error as InnerException, and when Cancelled
                // is true it throws InvalidOperationException, so handlers should test e.Error and
                // e.Cancelled before reading Result.
                this.RaiseExceptionIfNecessary();
                // Only the first element is returned; any later elements of the array are never
                // read by this class.
                return this.results[0];
            }
        }
    }
    
    /// <summary>
    /// Each operation gets a delegate and an argument class of its own, so a handler written for
    /// one operation cannot be attached to another's event; the signature keeps the usual
    /// sender-and-e shape of .NET events.
    /// </summary>
    public delegate void BuscaClientesCompletedEventHandler(object sender, BuscaClientesCompletedEventArgs e);
    
    /// <summary>
    /// Adds no members: it only forwards its four constructor arguments to
    /// ResultadoCompletedEventArgs, so its Result and its error checks behave exactly as in the
    /// base class.
    /// </summary>
    public class BuscaClientesCompletedEventArgs : ResultadoCompletedEventArgs {
        internal BuscaClientesCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// As for BuscaClientes, the handler gets the object that raised the event as sender and this
    /// operation's own argument type as e.
    /// </summary>
    public delegate void ListaCiudadesCompletedEventHandler(object sender, ListaCiudadesCompletedEventArgs e);
    
    /// <summary>
    /// Like every sibling class, exists only to give ListaCiudades a distinct type; Result still
    /// comes back as object.
    /// </summary>
    public class ListaCiudadesCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ListaCiudadesCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// The delegate's second parameter type is what ties a handler to ObtieneDirecciones; any
    /// method with a matching signature can be attached.
    /// </summary>
    public delegate void ObtieneDireccionesCompletedEventHandler(object sender, ObtieneDireccionesCompletedEventArgs e);
    
    public class ObtieneDireccionesCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtieneDireccionesCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// ObtieneCorreos and ObtieneCorreosCB below are separate operations with separate delegates,
    /// so one handler type does not serve both.
    /// </summary>
    public delegate void ObtieneCorreosCompletedEventHandler(object sender, ObtieneCorreosCompletedEventArgs e);
    
    /// <summary>
    /// The constructor body is empty; all state lives in the base class fields set through the
    /// forwarded arguments.
    /// </summary>
    public class ObtieneCorreosCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtieneCorreosCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void ObtieneCorreosCBCompletedEventHandler(object sender, ObtieneCorreosCBCompletedEventArgs e);
    
    public class ObtieneCorreosCBCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtieneCorreosCBCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// ObtieneCliente and ObtieneClienteSIO8 are likewise kept apart, each with its own delegate
    /// and argument class.
    /// </summary>
    public delegate void ObtieneClienteCompletedEventHandler(object sender, ObtieneClienteCompletedEventArgs e);
    
    public class ObtieneClienteCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtieneClienteCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void ObtieneClienteSIO8CompletedEventHandler(object sender, ObtieneClienteSIO8CompletedEventArgs e);
    
    public class ObtieneClienteSIO8CompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtieneClienteSIO8CompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void ObtieneEmpresaCompletedEventHandler(object sender, ObtieneEmpresaCompletedEventArgs e);
    
    /// <summary>
    /// Reading Result on this class after a failed ObtieneEmpresa call throws rather than returning
    /// null, because the base getter checks the error first.
    /// </summary>
    public class ObtieneEmpresaCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtieneEmpresaCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// EmiteFactura and EmiteFacturaWEB further down use different delegate and argument types, so
    /// their handlers are not interchangeable.
    /// </summary>
    public delegate void EmiteFacturaCompletedEventHandler(object sender, EmiteFacturaCompletedEventArgs e);
    
    public class EmiteFacturaCompletedEventArgs : ResultadoCompletedEventArgs {
        internal EmiteFacturaCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// userState, stored by the base class, is the token given when an asynchronous call starts;
    /// one handler can use it to tell apart several ObtieneTicket calls running at once.
    /// </summary>
    public delegate void ObtieneTicketCompletedEventHandler(object sender, ObtieneTicketCompletedEventArgs e);
    
    public class ObtieneTicketCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtieneTicketCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// GuardaFactura and GuardaFacturaCredito each have their own pair below.
    /// </summary>
    public delegate void GuardaFacturaCompletedEventHandler(object sender, GuardaFacturaCompletedEventArgs e);
    
    public class GuardaFacturaCompletedEventArgs : ResultadoCompletedEventArgs {
        internal GuardaFacturaCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void GuardaFacturaCreditoCompletedEventHandler(object sender, GuardaFacturaCreditoCompletedEventArgs e);
    
    public class GuardaFacturaCreditoCompletedEventArgs : ResultadoCompletedEventArgs {
        internal GuardaFacturaCreditoCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// Same pattern: a delegate whose e parameter is the matching argument class defined right
    /// after it.
    /// </summary>
    public delegate void ListaTiposCompletedEventHandler(object sender, ListaTiposCompletedEventArgs e);
    
    public class ListaTiposCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ListaTiposCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// The three historial operations here, ObtieneHistorialFactura, ObtieneDetalleHistorialFactura
    /// and ObtieneHistorialFacturaWEB, each keep a separate delegate and argument class.
    /// </summary>
    public delegate void ObtieneHistorialFacturaCompletedEventHandler(object sender, ObtieneHistorialFacturaCompletedEventArgs e);
    
    public class ObtieneHistorialFacturaCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtieneHistorialFacturaCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void ObtieneDetalleHistorialFacturaCompletedEventHandler(object sender, ObtieneDetalleHistorialFacturaCompletedEventArgs e);
    
    public class ObtieneDetalleHistorialFacturaCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtieneDetalleHistorialFacturaCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void ObtieneHistorialFacturaWEBCompletedEventHandler(object sender, ObtieneHistorialFacturaWEBCompletedEventArgs e);
    
    public class ObtieneHistorialFacturaWEBCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtieneHistorialFacturaWEBCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// Same pattern as the classes above, for ObtieneDatosFacturaImp.
    /// </summary>
    public delegate void ObtieneDatosFacturaImpCompletedEventHandler(object sender, ObtieneDatosFacturaImpCompletedEventArgs e);
    
    public class ObtieneDatosFacturaImpCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtieneDatosFacturaImpCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// Uses AsyncCompletedEventArgs directly, so there is no Result to read; a handler learns the
    /// outcome only from Error, Cancelled and UserState.
    /// </summary>
    public delegate void RegistrarMovimientosCompletedEventHandler(object sender, AsyncCompletedEventArgs e);
    
    /// <summary>
    /// AltaCliente and AltaSoloCliente are two separate operations with separate types.
    /// </summary>
    public delegate void AltaClienteCompletedEventHandler(object sender, AltaClienteCompletedEventArgs e);
    
    public class AltaClienteCompletedEventArgs : ResultadoCompletedEventArgs {
        internal AltaClienteCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void AltaSoloClienteCompletedEventHandler(object sender, AltaSoloClienteCompletedEventArgs e);
    
    public class AltaSoloClienteCompletedEventArgs : ResultadoCompletedEventArgs {
        internal AltaSoloClienteCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// The direccion operations, AltaDireccion, ModificaDireccion and EliminaDirecciones further
    /// down, each carry a result and use argument classes derived from ResultadoCompletedEventArgs.
    /// </summary>
    public delegate void AltaDireccionCompletedEventHandler(object sender, AltaDireccionCompletedEventArgs e);
    
    public class AltaDireccionCompletedEventArgs : ResultadoCompletedEventArgs {
        internal AltaDireccionCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void ModificaDireccionCompletedEventHandler(object sender, ModificaDireccionCompletedEventArgs e);
    
    public class ModificaDireccionCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ModificaDireccionCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// The correo operations, AltaCorreo, ModificaCorreos, AltaCorreoInd and EliminaCorreos, also
    /// each return a value through Result.
    /// </summary>
    public delegate void AltaCorreoCompletedEventHandler(object sender, AltaCorreoCompletedEventArgs e);
    
    public class AltaCorreoCompletedEventArgs : ResultadoCompletedEventArgs {
        internal AltaCorreoCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void ModificaCorreosCompletedEventHandler(object sender, ModificaCorreosCompletedEventArgs e);
    
    public class ModificaCorreosCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ModificaCorreosCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void AltaCorreoIndCompletedEventHandler(object sender, AltaCorreoIndCompletedEventArgs e);
    
    public class AltaCorreoIndCompletedEventArgs : ResultadoCompletedEventArgs {
        internal AltaCorreoIndCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// ModificaCliente follows the same result-carrying pattern.
    /// </summary>
    public delegate void ModificaClienteCompletedEventHandler(object sender, ModificaClienteCompletedEventArgs e);
    
    public class ModificaClienteCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ModificaClienteCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// AgregarEnvio follows the same result-carrying pattern.
    /// </summary>
    public delegate void AgregarEnvioCompletedEventHandler(object sender, AgregarEnvioCompletedEventArgs e);
    
    public class AgregarEnvioCompletedEventArgs : ResultadoCompletedEventArgs {
        internal AgregarEnvioCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// ObtenerArchivo and ObtenerArchivoZIP each have their own pair; in both, the value in Result
    /// has to be cast by the handler.
    /// </summary>
    public delegate void ObtenerArchivoCompletedEventHandler(object sender, ObtenerArchivoCompletedEventArgs e);
    
    public class ObtenerArchivoCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtenerArchivoCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void ObtenerArchivoZIPCompletedEventHandler(object sender, ObtenerArchivoZIPCompletedEventArgs e);
    
    public class ObtenerArchivoZIPCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtenerArchivoZIPCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// CrearXMLPDF follows the same pattern, and its handler must check Error before reading
    /// Result.
    /// </summary>
    public delegate void CrearXMLPDFCompletedEventHandler(object sender, CrearXMLPDFCompletedEventArgs e);
    
    public class CrearXMLPDFCompletedEventArgs : ResultadoCompletedEventArgs {
        internal CrearXMLPDFCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void EmiteFacturaWEBCompletedEventHandler(object sender, EmiteFacturaWEBCompletedEventArgs e);
    
    public class EmiteFacturaWEBCompletedEventArgs : ResultadoCompletedEventArgs {
        internal EmiteFacturaWEBCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// CancelarFactura and RegenerarFactura each return a value, unlike ReenviarFactura below.
    /// </summary>
    public delegate void CancelarFacturaCompletedEventHandler(object sender, CancelarFacturaCompletedEventArgs e);
    
    public class CancelarFacturaCompletedEventArgs : ResultadoCompletedEventArgs {
        internal CancelarFacturaCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void RegenerarFacturaCompletedEventHandler(object sender, RegenerarFacturaCompletedEventArgs e);
    
    public class RegenerarFacturaCompletedEventArgs : ResultadoCompletedEventArgs {
        internal RegenerarFacturaCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// EliminaDirecciones and EliminaCorreos return values through Result.
    /// </summary>
    public delegate void EliminaDireccionesCompletedEventHandler(object sender, EliminaDireccionesCompletedEventArgs e);
    
    public class EliminaDireccionesCompletedEventArgs : ResultadoCompletedEventArgs {
        internal EliminaDireccionesCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void EliminaCorreosCompletedEventHandler(object sender, EliminaCorreosCompletedEventArgs e);
    
    public class EliminaCorreosCompletedEventArgs : ResultadoCompletedEventArgs {
        internal EliminaCorreosCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// ReenviarFactura and BorrarPDF have no argument class of their own; their handlers receive a
    /// plain AsyncCompletedEventArgs with no Result.
    /// </summary>
    public delegate void ReenviarFacturaCompletedEventHandler(object sender, AsyncCompletedEventArgs e);
    
    public delegate void BorrarPDFCompletedEventHandler(object sender, AsyncCompletedEventArgs e);
    
    /// <summary>
    /// ObtienePermisosFac and ObtenerPermisosEspeciales are separate operations, each with a
    /// result-carrying argument class.
    /// </summary>
    public delegate void ObtienePermisosFacCompletedEventHandler(object sender, ObtienePermisosFacCompletedEventArgs e);
    
    public class ObtienePermisosFacCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtienePermisosFacCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void ObtenerPermisosEspecialesCompletedEventHandler(object sender, ObtenerPermisosEspecialesCompletedEventArgs e);
    
    public class ObtenerPermisosEspecialesCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtenerPermisosEspecialesCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// ObtieneConfEst returns a value, while GuardaConfEstacion below does not.
    /// </summary>
    public delegate void ObtieneConfEstCompletedEventHandler(object sender, ObtieneConfEstCompletedEventArgs e);
    
    public class ObtieneConfEstCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtieneConfEstCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// The four permiso operations here, AgregaPermisoEstacion, QuitarPermisoEstacion,
    /// AgregaPermiso and QuitarPermiso, all take AsyncCompletedEventArgs, so success shows only as
    /// a null Error and a false Cancelled.
    /// </summary>
    public delegate void AgregaPermisoEstacionCompletedEventHandler(object sender, AsyncCompletedEventArgs e);
    
    public delegate void QuitarPermisoEstacionCompletedEventHandler(object sender, AsyncCompletedEventArgs e);
    
    public delegate void AgregaPermisoCompletedEventHandler(object sender, AsyncCompletedEventArgs e);
    
    public delegate void QuitarPermisoCompletedEventHandler(object sender, AsyncCompletedEventArgs e);
    
    /// <summary>
    /// GuardaConfEstacion also completes without a result value.
    /// </summary>
    public delegate void GuardaConfEstacionCompletedEventHandler(object sender, AsyncCompletedEventArgs e);
    
    /// <summary>
    /// ObtenerApoderado and ObtenerAnexo carry a result; QuitaApoderado, QuitaAnexo,
    /// AgregarApoderado and AgregarAnexo after them do not.
    /// </summary>
    public delegate void ObtenerApoderadoCompletedEventHandler(object sender, ObtenerApoderadoCompletedEventArgs e);
    
    public class ObtenerApoderadoCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtenerApoderadoCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    public delegate void ObtenerAnexoCompletedEventHandler(object sender, ObtenerAnexoCompletedEventArgs e);
    
    public class ObtenerAnexoCompletedEventArgs : ResultadoCompletedEventArgs {
        internal ObtenerAnexoCompletedEventArgs(object[] results, System.Exception exception, bool cancelled, object userState) : 
                base(results, exception, cancelled, userState) {
        }
    }
    
    /// <summary>
    /// The last four delegates all use AsyncCompletedEventArgs; to make any of them carry a value
    /// would mean defining a class derived from ResultadoCompletedEventArgs and changing the
    /// delegate's second parameter to it.
    /// </summary>
    public delegate void QuitaApoderadoCompletedEventHandler(object sender, AsyncCompletedEventArgs e);
    
    public delegate void QuitaAnexoCompletedEventHandler(object sender, AsyncCompletedEventArgs e);
    
    public delegate void AgregarApoderadoCompletedEventHandler(object sender, AsyncCompletedEventArgs e);
    
    public delegate void AgregarAnexoCompletedEventHandler(object sender, AsyncCompletedEventArgs e);
}
