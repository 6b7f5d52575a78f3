Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsFidelidad

    ''' <summary>
    ''' Each delegate here fixes the signature a completion handler must have, with Object as sender
    ''' and the matching arguments class as e. A handler with a different argument type cannot be
    ''' attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ActualizaExistenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaExistenciaCompletedEventArgs)

    ''' <summary>
    ''' Bitacora is the only delegate in this namespace that takes plain AsyncCompletedEventArgs.
    ''' Its handler has no Result, so success shows only as Error being Nothing and Cancelled being
    ''' False, and UserState returns whatever was passed to the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub BitacoraCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' DatosCiudad handlers get sender typed only as Object, so a handler must cast it with CType
    ''' or DirectCast before using any member of the object that raised the completion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub DatosCiudadCompletedEventHandler(ByVal sender As Object, ByVal e As DatosCiudadCompletedEventArgs)

    ''' <summary>
    ''' As a Sub delegate it returns nothing, so an EditaCliente handler cannot hand a value back to
    ''' whoever raised the event; any outcome it derives must be stored elsewhere.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub EditaClienteCompletedEventHandler(ByVal sender As Object, ByVal e As EditaClienteCompletedEventArgs)

    ''' <summary>
    ''' The GeneratedCodeAttribute records only the tool name and version strings as metadata; it
    ''' has no effect on how an EditaPlantilla handler is attached or invoked.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub EditaPlantillaCompletedEventHandler(ByVal sender As Object, ByVal e As EditaPlantillaCompletedEventArgs)

    ''' <summary>
    ''' Delegates are multicast, so several EliminaPlantilla handlers can be attached; they run in
    ''' the order they were added, and an exception thrown by one stops the later ones from running.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub EliminaPlantillaCompletedEventHandler(ByVal sender As Object, ByVal e As EliminaPlantillaCompletedEventArgs)

    ''' <summary>
    ''' e is passed ByVal, so assigning a new object to e inside an EliminaRepeticion handler does
    ''' not change what the other attached handlers receive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub EliminaRepeticionCompletedEventHandler(ByVal sender As Object, ByVal e As EliminaRepeticionCompletedEventArgs)

    ''' <summary>
    ''' Renaming EnviarCorreoCompletedEventArgs breaks this declaration and every handler that
    ''' spells out the parameter type, so the two names have to change together.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub EnviarCorreoCompletedEventHandler(ByVal sender As Object, ByVal e As EnviarCorreoCompletedEventArgs)

    ''' <summary>
    ''' Only the e parameter is specific to EstaActivo; sender carries no type information beyond
    ''' Object, so a handler that needs typed data reads it from e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub EstaActivoCompletedEventHandler(ByVal sender As Object, ByVal e As EstaActivoCompletedEventArgs)

    ''' <summary>
    ''' Being Public, this delegate type is visible outside its assembly, so methods in other
    ''' projects can be written with the GuardaEnvio signature and attached.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GuardaEnvioCompletedEventHandler(ByVal sender As Object, ByVal e As GuardaEnvioCompletedEventArgs)

    ''' <summary>
    ''' GuardaPlantilla and GuardaEnvio have the same parameter shape but are different delegate
    ''' types, so an instance of one cannot be assigned to a variable of the other without building
    ''' a new delegate around it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub GuardaPlantillaCompletedEventHandler(ByVal sender As Object, ByVal e As GuardaPlantillaCompletedEventArgs)

    ''' <summary>
    ''' InsertaAjuste and ReporteAjuste are declared with different argument classes, so a handler
    ''' written for one needs its e parameter retyped before it fits the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaAjusteCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaAjusteCompletedEventArgs)

    ''' <summary>
    ''' InsertaCanje2 and InsertaCanje are separate delegate types with separate argument classes,
    ''' so a handler signature written for one does not match the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaCanje2CompletedEventHandler(ByVal sender As Object, ByVal e As InsertaCanje2CompletedEventArgs)

    ''' <summary>
    ''' InsertaCanje follows InsertaCanje2 only by its place in the file; declaration order within a
    ''' namespace has no effect on either type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaCanjeCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaCanjeCompletedEventArgs)

    ''' <summary>
    ''' A delegate variable of this type that is Nothing holds no handlers and throws if invoked
    ''' directly, whereas RaiseEvent on an event with no InsertaCompra handlers simply does nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaCompraCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaCompraCompletedEventArgs)

    ''' <summary>
    ''' Every delegate in this namespace except Bitacora names its argument class by appending
    ''' CompletedEventArgs to the operation name, as InsertaCompraDetalle does here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaCompraDetalleCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaCompraDetalleCompletedEventArgs)

    ''' <summary>
    ''' InsertaCompraDetalleXML has its own arguments class, distinct from InsertaCompraDetalle, and
    ''' handlers are not shared between the two.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaCompraDetalleXMLCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaCompraDetalleXMLCompletedEventArgs)

    ''' <summary>
    ''' Combining two InsertaPromocion delegates with Delegate.Combine gives one delegate that calls
    ''' both handlers in sequence, passing each the same sender and e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaPromocionCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaPromocionCompletedEventArgs)

    ''' <summary>
    ''' InsertaProveedor and ListaProveedor are unrelated types; the shared Proveedor in their names
    ''' creates no link between their handlers or argument classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub InsertaProveedorCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaProveedorCompletedEventArgs)

    ''' <summary>
    ''' ListaCiudades and DatosCiudad each have their own delegate and argument class, so one
    ''' handler method cannot be attached to both as written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ListaCiudadesCompletedEventHandler(ByVal sender As Object, ByVal e As ListaCiudadesCompletedEventArgs)

    ''' <summary>
    ''' RemoveHandler removes a ListaClientes handler only when given the same method and target
    ''' instance that AddHandler used; otherwise nothing is removed and no error is raised.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ListaClientesCompletedEventHandler(ByVal sender As Object, ByVal e As ListaClientesCompletedEventArgs)

    ''' <summary>
    ''' A Shared method with this signature can be attached through AddressOf, in which case the
    ''' delegate holds no target instance.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ListaEstadosCompletedEventHandler(ByVal sender As Object, ByVal e As ListaEstadosCompletedEventArgs)

    ''' <summary>
    ''' An attached instance handler keeps its target object reachable for as long as the event
    ''' source holds the ListaProveedor delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ListaProveedorCompletedEventHandler(ByVal sender As Object, ByVal e As ListaProveedorCompletedEventArgs)

    ''' <summary>
    ''' ObtenerAlmacenesCentrales and ObtenerAlmacenes are distinct types, so a handler attached for
    ''' one is not called when the other completes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerAlmacenesCentralesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAlmacenesCentralesCompletedEventArgs)

    ''' <summary>
    ''' A Sub lambda with matching parameters can be used instead of a named method when attaching
    ''' an ObtenerAlmacenes handler.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerAlmacenesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAlmacenesCompletedEventArgs)

    ''' <summary>
    ''' ObtenerCampñas is spelled with the ñ as it stands. Every reference to this delegate or its
    ''' arguments class must use exactly that spelling, or the name will not resolve.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerCampñasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerCampñasCompletedEventArgs)

    ''' <summary>
    ''' ObtenerCanjes, ObtenerTiposCanje and ReporteCanje each use their own argument class, so
    ''' their handlers are not interchangeable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerCanjesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerCanjesCompletedEventArgs)

    ''' <summary>
    ''' Calling the delegate runs its handlers synchronously on the calling thread; the delegate
    ''' type itself performs no thread switching.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerCategoriasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerCategoriasCompletedEventArgs)

    ''' <summary>
    ''' ObtenerCliente and ObtenerClienteXNombre are separate types even though one name begins with
    ''' the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerClienteCompletedEventArgs)

    ''' <summary>
    ''' The X in ObtenerClienteXNombre is part of the name, so every reference must spell it exactly
    ''' that way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerClienteXNombreCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerClienteXNombreCompletedEventArgs)

    ''' <summary>
    ''' ObtenerCompras is one of five compra delegates here, alongside InsertaCompra,
    ''' InsertaCompraDetalle, InsertaCompraDetalleXML and ReporteCompra, and each takes its own
    ''' argument class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerComprasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerComprasCompletedEventArgs)

    ''' <summary>
    ''' Two delegates of this type are equal when they hold the same targets and methods in the same
    ''' order, which is the comparison RemoveHandler relies on.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerContactoPromocionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerContactoPromocionCompletedEventArgs)

    ''' <summary>
    ''' Delegate types cannot be inherited from, so extra behaviour for ObtenerEmpresas completion
    ''' belongs in the handler methods rather than in a derived type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerEmpresasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerEmpresasCompletedEventArgs)

    ''' <summary>
    ''' ObtenerExistenciasMinimas, ActualizaExistencia and VerificarExistencia_Transferencia are
    ''' three unrelated delegate types despite their shared word.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerExistenciasMinimasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerExistenciasMinimasCompletedEventArgs)

    ''' <summary>
    ''' ObtenerPlantillas is the fourth plantilla delegate, after EditaPlantilla, EliminaPlantilla
    ''' and GuardaPlantilla, and like each of them it takes its own argument class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerPlantillasCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPlantillasCompletedEventArgs)

    ''' <summary>
    ''' The delegate fixes only the parameter list, so ObtenerProductos handlers may be declared in
    ''' any class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerProductosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerProductosCompletedEventArgs)

    ''' <summary>
    ''' Five delegates here refer to promociones (InsertaPromocion, ObtenerContactoPromocion,
    ''' ObtenerPromociones, ReportePromocion, UltimaPromocion), and none shares an argument class
    ''' with another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerPromocionesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPromocionesCompletedEventArgs)

    ''' <summary>
    ''' ObtenerRepeticiones and EliminaRepeticion each take their own argument class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerRepeticionesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerRepeticionesCompletedEventArgs)

    ''' <summary>
    ''' ObtenerTiposCanje keeps Tipos in the plural, as written, in both the delegate and its
    ''' argument class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerTiposCanjeCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerTiposCanjeCompletedEventArgs)

    ''' <summary>
    ''' Five delegates here refer to traspasos (ObtenerTiposEstatusTraspasos, ObtenerTraspasos,
    ''' ReporteTraspaso, Revision_Traspaso, UltimoTraspaso), and each is a separate type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerTiposEstatusTraspasosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerTiposEstatusTraspasosCompletedEventArgs)

    ''' <summary>
    ''' ObtenerTraspasos uses the plural form, which distinguishes it from ReporteTraspaso and
    ''' UltimoTraspaso by name only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerTraspasosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerTraspasosCompletedEventArgs)

    ''' <summary>
    ''' An exception thrown inside an ObtenerUsuario handler propagates to the code that invoked the
    ''' delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ObtenerUsuarioCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerUsuarioCompletedEventArgs)

    ''' <summary>
    ''' Three ajuste delegates exist here (InsertaAjuste, ReporteAjuste, ultimoajuste), and each
    ''' takes a different argument class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReporteAjusteCompletedEventHandler(ByVal sender As Object, ByVal e As ReporteAjusteCompletedEventArgs)

    ''' <summary>
    ''' ReporteCanje handlers take ReporteCanjeCompletedEventArgs, which is not the class used by
    ''' InsertaCanje or InsertaCanje2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReporteCanjeCompletedEventHandler(ByVal sender As Object, ByVal e As ReporteCanjeCompletedEventArgs)

    ''' <summary>
    ''' ReporteCompra handlers must declare e as ReporteCompraCompletedEventArgs exactly; the other
    ''' compra argument classes do not fit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReporteCompraCompletedEventHandler(ByVal sender As Object, ByVal e As ReporteCompraCompletedEventArgs)

    ''' <summary>
    ''' ReportePromocion follows the same Object-plus-typed-arguments shape as every other delegate
    ''' in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReportePromocionCompletedEventHandler(ByVal sender As Object, ByVal e As ReportePromocionCompletedEventArgs)

    ''' <summary>
    ''' ReporteTraspaso is independent of Revision_Traspaso, although both refer to traspasos.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ReporteTraspasoCompletedEventHandler(ByVal sender As Object, ByVal e As ReporteTraspasoCompletedEventArgs)

    ''' <summary>
    ''' The underscore is part of the name, so references must write Revision_Traspaso with it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub Revision_TraspasoCompletedEventHandler(ByVal sender As Object, ByVal e As Revision_TraspasoCompletedEventArgs)

    ''' <summary>
    ''' UltimaPromocion begins with Ultima while UltimoTraspaso begins with Ultimo; each spelling
    ''' must be used as it stands.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub UltimaPromocionCompletedEventHandler(ByVal sender As Object, ByVal e As UltimaPromocionCompletedEventArgs)

    ''' <summary>
    ''' UltimoTraspaso handlers take UltimoTraspasoCompletedEventArgs and no other argument class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub UltimoTraspasoCompletedEventHandler(ByVal sender As Object, ByVal e As UltimoTraspasoCompletedEventArgs)

    ''' <summary>
    ''' The underscore is part of the name, so references must write
    ''' VerificarExistencia_Transferencia with it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VerificarExistencia_TransferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As VerificarExistencia_TransferenciaCompletedEventArgs)

    ''' <summary>
    ''' VerificarUUID keeps UUID in upper case as written, though Visual Basic would also resolve it
    ''' with any other casing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub VerificarUUIDCompletedEventHandler(ByVal sender As Object, ByVal e As VerificarUUIDCompletedEventArgs)

    ''' <summary>
    ''' Visual Basic names are case-insensitive, so the lower-case start does not matter to callers.
    ''' Another type in this namespace whose name differs only in case would clash with this one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub spInsertaTransferenciaCompletedEventHandler(ByVal sender As Object, ByVal e As spInsertaTransferenciaCompletedEventArgs)

    ''' <summary>
    ''' This name is also lower-case, and the same case-insensitivity rule applies: a type named
    ''' UltimoAjusteCompletedEventHandler could not be declared alongside it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")>  _
    Public Delegate Sub ultimoajusteCompletedEventHandler(ByVal sender As Object, ByVal e As ultimoajusteCompletedEventArgs)

End Namespace
