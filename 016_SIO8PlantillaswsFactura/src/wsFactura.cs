/*
 * Declares a SOAP client proxy whose base class, SoapHttpClientProtocol, supplies the HTTP
 * transport and XML serialization for calls to a remote service. This declaration adds only public
 * events, each typed by a delegate whose name matches the event's. Callers attach handlers to
 * these events. The events carry no state beyond their handler lists.
 */
namespace SIO8Plantillas.wsFactura {
    using System.Web.Services;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;
    
    
    public partial class wsFactura : System.Web.Services.Protocols.SoapHttpClientProtocol {
        
        /// <summary>
        /// As a field-like event this holds null until a handler is attached. Adding the same
        /// handler twice makes it run twice per raise, and removing it once leaves one subscription
        /// in place.
        /// </summary>
        public event BuscaClientesCompletedEventHandler BuscaClientesCompleted;
        
        public event ListaCiudadesCompletedEventHandler ListaCiudadesCompleted;
        
        public event ObtieneDireccionesCompletedEventHandler ObtieneDireccionesCompleted;
        
        public event ObtieneCorreosCompletedEventHandler ObtieneCorreosCompleted;
        
        public event ObtieneCorreosCBCompletedEventHandler ObtieneCorreosCBCompleted;
        
        public event ObtieneClienteCompletedEventHandler ObtieneClienteCompleted;
        
        /// <summary>
        /// ObtieneClienteSIO8Completed and ObtieneClienteCompleted are separate events with
        /// separate delegate types. A handler attached to one is never called through the other.
        /// </summary>
        public event ObtieneClienteSIO8CompletedEventHandler ObtieneClienteSIO8Completed;
        
        public event ObtieneEmpresaCompletedEventHandler ObtieneEmpresaCompleted;
        
        /// <summary>
        /// EmiteFacturaCompleted and EmiteFacturaWEBCompleted are distinct events. Code that needs
        /// both must subscribe to each.
        /// </summary>
        public event EmiteFacturaCompletedEventHandler EmiteFacturaCompleted;
        
        public event ObtieneTicketCompletedEventHandler ObtieneTicketCompleted;
        
        public event GuardaFacturaCompletedEventHandler GuardaFacturaCompleted;
        
        public event GuardaFacturaCreditoCompletedEventHandler GuardaFacturaCreditoCompleted;
        
        public event ListaTiposCompletedEventHandler ListaTiposCompleted;
        
        public event ObtieneHistorialFacturaCompletedEventHandler ObtieneHistorialFacturaCompleted;
        
        public event ObtieneDetalleHistorialFacturaCompletedEventHandler ObtieneDetalleHistorialFacturaCompleted;
        
        public event ObtieneHistorialFacturaWEBCompletedEventHandler ObtieneHistorialFacturaWEBCompleted;
        
        public event ObtieneDatosFacturaImpCompletedEventHandler ObtieneDatosFacturaImpCompleted;
        
        /// <summary>
        /// Handlers attached to one event run in the order they were added. If one throws, the
        /// handlers after it are skipped for that raise.
        /// </summary>
        public event RegistrarMovimientosCompletedEventHandler RegistrarMovimientosCompleted;
        
        public event AltaClienteCompletedEventHandler AltaClienteCompleted;
        
        public event AltaSoloClienteCompletedEventHandler AltaSoloClienteCompleted;
        
        public event AltaDireccionCompletedEventHandler AltaDireccionCompleted;
        
        public event ModificaDireccionCompletedEventHandler ModificaDireccionCompleted;
        
        public event AltaCorreoCompletedEventHandler AltaCorreoCompleted;
        
        public event ModificaCorreosCompletedEventHandler ModificaCorreosCompleted;
        
        public event AltaCorreoIndCompletedEventHandler AltaCorreoIndCompleted;
        
        public event ModificaClienteCompletedEventHandler ModificaClienteCompleted;
        
        public event AgregarEnvioCompletedEventHandler AgregarEnvioCompleted;
        
        /// <summary>
        /// ObtenerArchivoCompleted and ObtenerArchivoZIPCompleted use different delegate types. A
        /// method written for one cannot be attached to the other unless its signature matches
        /// both.
        /// </summary>
        public event ObtenerArchivoCompletedEventHandler ObtenerArchivoCompleted;
        
        public event ObtenerArchivoZIPCompletedEventHandler ObtenerArchivoZIPCompleted;
        
        public event CrearXMLPDFCompletedEventHandler CrearXMLPDFCompleted;
        
        public event EmiteFacturaWEBCompletedEventHandler EmiteFacturaWEBCompleted;
        
        public event CancelarFacturaCompletedEventHandler CancelarFacturaCompleted;
        
        public event RegenerarFacturaCompletedEventHandler RegenerarFacturaCompleted;
        
        public event EliminaDireccionesCompletedEventHandler EliminaDireccionesCompleted;
        
        public event EliminaCorreosCompletedEventHandler EliminaCorreosCompleted;
        
        public event ReenviarFacturaCompletedEventHandler ReenviarFacturaCompleted;
        
        public event BorrarPDFCompletedEventHandler BorrarPDFCompleted;
        
        /// <summary>
        /// The default event accessors make adding and removing handlers thread-safe. Subscriptions
        /// may change from any thread, but a handler removed during a raise can still run for that
        /// raise.
        /// </summary>
        public event ObtienePermisosFacCompletedEventHandler ObtienePermisosFacCompleted;
        
        public event ObtenerPermisosEspecialesCompletedEventHandler ObtenerPermisosEspecialesCompleted;
        
        public event ObtieneConfEstCompletedEventHandler ObtieneConfEstCompleted;
        
        public event AgregaPermisoEstacionCompletedEventHandler AgregaPermisoEstacionCompleted;
        
        public event QuitarPermisoEstacionCompletedEventHandler QuitarPermisoEstacionCompleted;
        
        public event AgregaPermisoCompletedEventHandler AgregaPermisoCompleted;
        
        public event QuitarPermisoCompletedEventHandler QuitarPermisoCompleted;
        
        public event GuardaConfEstacionCompletedEventHandler GuardaConfEstacionCompleted;
        
        /// <summary>
        /// The Apoderado and Anexo events come in obtain, add and remove groups, each declared
        /// independently. Subscribing to AgregarApoderadoCompleted does not subscribe to
        /// QuitaApoderadoCompleted.
        /// </summary>
        public event ObtenerApoderadoCompletedEventHandler ObtenerApoderadoCompleted;
        
        public event ObtenerAnexoCompletedEventHandler ObtenerAnexoCompleted;
        
        public event QuitaApoderadoCompletedEventHandler QuitaApoderadoCompleted;
        
        public event QuitaAnexoCompletedEventHandler QuitaAnexoCompleted;
        
        public event AgregarApoderadoCompletedEventHandler AgregarApoderadoCompleted;
        
        /// <summary>
        /// Once a handler is no longer needed, detach it with -=. Otherwise the proxy keeps a
        /// reference to the handler's target for as long as the proxy itself lives.
        /// </summary>
        public event AgregarAnexoCompletedEventHandler AgregarAnexoCompleted;
    }
}
