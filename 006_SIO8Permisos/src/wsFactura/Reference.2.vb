Namespace wsFactura
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum Catalogos
        
        '''<remarks/>
        Actividades
        
        '''<remarks/>
        Giros
        
        '''<remarks/>
        Identificaciones
        
        '''<remarks/>
        Paises
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
     System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum TipoArchivos
        
        '''<remarks/>
        PDF
        
        '''<remarks/>
        XML
        
        '''<remarks/>
        PDFTicket
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BorrarPDFCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CrearXMLPDFCompletedEventHandler(ByVal sender As Object, ByVal e As CrearXMLPDFCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ConsultaRazonSocialCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaRazonSocialCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CancelaCFDICompletedEventHandler(ByVal sender As Object, ByVal e As CancelaCFDICompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EmiteFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As EmiteFacturaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ReemiteFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As ReemiteFacturaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EmiteFacturaWEBCompletedEventHandler(ByVal sender As Object, ByVal e As EmiteFacturaWEBCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ReenviarFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ValidaClienteCreditoCompletedEventHandler(ByVal sender As Object, ByVal e As ValidaClienteCreditoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BuscaClientesCompletedEventHandler(ByVal sender As Object, ByVal e As BuscaClientesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EliminaCorreosCompletedEventHandler(ByVal sender As Object, ByVal e As EliminaCorreosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EliminaDireccionesCompletedEventHandler(ByVal sender As Object, ByVal e As EliminaDireccionesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ModificaDireccionCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaDireccionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ListaCiudadesCompletedEventHandler(ByVal sender As Object, ByVal e As ListaCiudadesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ListaClientesCompletedEventHandler(ByVal sender As Object, ByVal e As ListaClientesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ListaTiposCompletedEventHandler(ByVal sender As Object, ByVal e As ListaTiposCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ModificaCorreosCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaCorreosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneCorreosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneCorreosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneCorreosCBCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneCorreosCBCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneDireccionesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneDireccionesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AltaClienteCompletedEventHandler(ByVal sender As Object, ByVal e As AltaClienteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AltaSoloClienteCompletedEventHandler(ByVal sender As Object, ByVal e As AltaSoloClienteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ModificaClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ModificaClienteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AltaDireccionCompletedEventHandler(ByVal sender As Object, ByVal e As AltaDireccionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AltaCorreoCompletedEventHandler(ByVal sender As Object, ByVal e As AltaCorreoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AltaCorreoIndCompletedEventHandler(ByVal sender As Object, ByVal e As AltaCorreoIndCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CancelarCFDICreditoCompletedEventHandler(ByVal sender As Object, ByVal e As CancelarCFDICreditoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GuardaFacturaOtrosCompletedEventHandler(ByVal sender As Object, ByVal e As GuardaFacturaOtrosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GuardaFacturaCreditoCompletedEventHandler(ByVal sender As Object, ByVal e As GuardaFacturaCreditoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneHistorialFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneHistorialFacturaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GuardaFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As GuardaFacturaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneHistorialFacturaWEBCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneHistorialFacturaWEBCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneDetalleHistorialFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneDetalleHistorialFacturaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub RegenerarFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As RegenerarFacturaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtienePermisosFacCompletedEventHandler(ByVal sender As Object, ByVal e As ObtienePermisosFacCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GuardaConfEstacionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ListaEstacionesCompletedEventHandler(ByVal sender As Object, ByVal e As ListaEstacionesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ListaEstaciones_DesktopCompletedEventHandler(ByVal sender As Object, ByVal e As ListaEstaciones_DesktopCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneConfEstCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneConfEstCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneVersionMinimaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneVersionMinimaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneDatosFacturaImpCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneDatosFacturaImpCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneDatosFacturaImpECNCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneDatosFacturaImpECNCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerPermisosEspecialesCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerPermisosEspecialesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub PrecioUnitarioCompletedEventHandler(ByVal sender As Object, ByVal e As PrecioUnitarioCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneClienteSIO8CompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneClienteSIO8CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerAvisoCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAvisoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneClienteCreditoCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneClienteCreditoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneClienteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneEmpresaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneEmpresaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneTicketCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneTicketCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerArchivoCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerArchivoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerArchivoZIPCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerArchivoZIPCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BitacoraVersionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub BitacoraVersionTPVCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AgregaPermisoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub QuitarPermisoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AgregaPermisoEstacionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub QuitarPermisoEstacionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AgregarPagoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub PrecioProductoCompletedEventHandler(ByVal sender As Object, ByVal e As PrecioProductoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ListaFacturaCreditosCompletedEventHandler(ByVal sender As Object, ByVal e As ListaFacturaCreditosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ReportesValesCompletedEventHandler(ByVal sender As Object, ByVal e As ReportesValesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ConsultaRFCCodCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaRFCCodCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ConsultaFolioFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As ConsultaFolioFacturaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GuardarRazonSocialCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ConsumirValesCompletedEventHandler(ByVal sender As Object, ByVal e As ConsumirValesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneServicio1CompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneServicio1CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneServicio2CompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneServicio2CompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerValesXEstacionCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerValesXEstacionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerBancosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerBancosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneAddendaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneAddendaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub GuardarValesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub EstaActivoCompletedEventHandler(ByVal sender As Object, ByVal e As EstaActivoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtieneValesDatosImpCompletedEventHandler(ByVal sender As Object, ByVal e As ObtieneValesDatosImpCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub CancelarFacturaCompletedEventHandler(ByVal sender As Object, ByVal e As CancelarFacturaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerCodigosCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerCodigosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerAnexoCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerAnexoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerApoderadoCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerApoderadoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub QuitaAnexoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AgregarEnvioCompletedEventHandler(ByVal sender As Object, ByVal e As AgregarEnvioCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AgregarApoderadoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub QuitaApoderadoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AgregarAnexoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ObtenerCatalogoCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerCatalogoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub AgregarCodigoCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub QuitarCodigosCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub ValidarUsuarioWSCompletedEventHandler(ByVal sender As Object, ByVal e As ValidarUsuarioWSCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
    Public Delegate Sub RegistrarMovimientosCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
End Namespace

Namespace wsLanbeto
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerTodosModulosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the finished call's return values as untyped objects. Result reads only element 0
        ''' and casts it to a Modulos array, so any further elements are kept but never exposed.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend limits construction to code in the same assembly. A failed call arrives with
        ''' exception set and a cancelled one with cancelled True. userState is whatever token the
        ''' caller supplied, so concurrent requests can be told apart.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' VB requires the base constructor call to come first. The base stores these three
            ' values behind Error, Cancelled and UserState, and RaiseExceptionIfNecessary consults
            ' them later.
            MyBase.New(exception, cancelled, userState)
            ' Me is needed because the parameter shares the field's name, so a bare results =
            ' results would assign the parameter to itself and leave the field Nothing. Only the
            ' array reference is stored, so later changes to that array show through Result.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Modulos()
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled. Result therefore never hands
                ' back data from an unsuccessful call.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to a Modulos array. A Nothing element yields Nothing rather than
                ' an empty array, so callers should test for both, and an element of another type
                ' throws InvalidCastException. Each read re-runs the check and the cast and
                ' returns the same array object.
                Return CType(Me.results(0),Modulos())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerTodosModulosLikeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same layout as the other completion args in this namespace. Element 0 of this array is
        ''' the payload, expected here to be a Modulos array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Receives the results already gathered for the call together with its outcome. With
        ''' exception Nothing and cancelled False, Result returns the cast payload instead of
        ''' throwing.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Forwards the outcome to AsyncCompletedEventArgs before anything else, as VB demands
            ' of a constructor that calls its base. This way Error, Cancelled and UserState are
            ' set before any handler sees the object.
            MyBase.New(exception, cancelled, userState)
            ' Keeps the caller's array rather than a copy. An empty array is accepted here and
            ' only fails later, when Result indexes element 0 and raises IndexOutOfRangeException.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Modulos()
            Get
                ' The guard runs on every read of Result, not once at construction. A handler that
                ' ignores Error therefore still gets the failure surfaced as an exception at the
                ' point of use.
                Me.RaiseExceptionIfNecessary
                ' For example, a results array whose first slot holds a Modulos array of four
                ' items returns those same four items. The cast converts the reference without
                ' copying the array.
                Return CType(Me.results(0),Modulos())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DatosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Untyped holder for the call's return values. Only the first slot is read, and it is
        ''' expected to hold a single Dato rather than an array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Built once per completed call. A non-Nothing exception marks the call as failed whatever
        ''' results contains, because Result checks the error before touching the array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Hands the outcome fields to the base class, which makes the standard Error,
            ' Cancelled and UserState properties answer for this particular call.
            MyBase.New(exception, cancelled, userState)
            ' Me separates the field from the same-named parameter. A results of Nothing is stored
            ' without complaint; on a successful call, reading Result would then fail with
            ' NullReferenceException at the index.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Dato
            Get
                ' When both an error and a cancellation are recorded, the error wins: the base
                ' checks Error first and throws TargetInvocationException with the original
                ' exception as InnerException, which is where the real cause must be read.
                Me.RaiseExceptionIfNecessary
                ' Casts the first slot to Dato. A slot holding Nothing gives Nothing, and a value
                ' of any other type throws InvalidCastException instead of being converted.
                Return CType(Me.results(0),Dato)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerLoginCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Array of objects returned by the call. Result treats element 0 as a Usuario, so a
        ''' payload of another shape is only detected when Result is read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The parameters mirror the base args plus the results array. userState is stored
        ''' unchanged and returned by UserState, letting a handler match this completion to the
        ''' request that started it.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes exception, cancelled and userState on unchanged. This class adds no checks of
            ' its own on them, so their meaning is entirely the base class's.
            MyBase.New(exception, cancelled, userState)
            ' Stores the array reference itself. Mutating that array after construction changes
            ' what Result returns, since no copy is taken here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Usuario
            Get
                ' Stops a failed or cancelled call from yielding a Usuario by throwing instead.
                ' Testing Result for Nothing therefore does not cover errors; the handler must
                ' catch the exception or check Error first.
                Me.RaiseExceptionIfNecessary
                ' Returns the Usuario in slot 0 as it is. Nothing in that slot passes through as
                ' Nothing, so a successful call can still yield no Usuario.
                Return CType(Me.results(0),Usuario)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerParametrosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values of the call. Element 0 is expected to be a Parametros array, and other
        ''' slots are ignored.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor with the same outcome parameters as every args class here. cancelled
        ''' True or a non-Nothing exception makes Result unusable for this instance.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Must precede the field assignment, because VB only allows MyBase.New as the first
            ' statement of the constructor.
            MyBase.New(exception, cancelled, userState)
            ' Me targets the field rather than the parameter of the same name. The reference is
            ' kept, not the elements, so the Parametros array seen by Result is whatever the array
            ' holds at read time.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Parametros()
            Get
                ' Raises before the array is indexed, so a failed call with an empty or Nothing
                ' results array reports its real error rather than an index or null-reference
                ' exception.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to a Parametros array. For example, a stored array of two
                ' Parametros comes back as that same two-element array; a Nothing slot comes back
                ' as Nothing.
                Return CType(Me.results(0),Parametros())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerConexionesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the call's untyped results. Only slot 0 is used, expected to hold a Conexiones
        ''' array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Captures the completed call's results and outcome in one object so a single handler
        ''' argument carries both.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Base initialisation comes first; without it Error, Cancelled and UserState would not
            ' reflect this call.
            MyBase.New(exception, cancelled, userState)
            ' Qualifying with Me is what makes this store the parameter in the field. The array is
            ' shared with whoever built it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Conexiones()
            Get
                ' Turns a recorded failure into TargetInvocationException and a cancellation into
                ' InvalidOperationException, so reading Result belongs after a check of Error or
                ' inside a Try block.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to a Conexiones array. An element of another type throws
                ' InvalidCastException, and a Nothing element is returned as Nothing, distinct
                ' from an empty array.
                Return CType(Me.results(0),Conexiones())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActualizacionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Untyped results of the call. Slot 0 is expected to hold a single Actualizaciones object.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same constructor contract as the other args: results plus the outcome triple, with
        ''' construction limited to the assembly by Friend.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Stores the outcome in the base class first, where RaiseExceptionIfNecessary will
            ' look for it.
            MyBase.New(exception, cancelled, userState)
            ' Without Me the assignment would hit the parameter, leaving the field Nothing and
            ' making every later Result read fail with NullReferenceException.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Actualizaciones
            Get
                ' Rechecks the stored outcome on each read, so repeated reads of a failed call
                ' throw every time rather than once.
                Me.RaiseExceptionIfNecessary
                ' Casts the first slot to Actualizaciones. Nothing stays Nothing, so a successful
                ' call that returned no object reads as Nothing, not as an exception.
                Return CType(Me.results(0),Actualizaciones)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerPermisosEspecialesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values. Slot 0 is expected to be one PermisosEspeciales object, not an array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Receives the outcome of the call. userState may be Nothing, in which case UserState
        ''' simply returns Nothing.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Delegates storage of exception, cancelled and userState to AsyncCompletedEventArgs,
            ' as its first statement.
            MyBase.New(exception, cancelled, userState)
            ' Me picks the field over the same-named parameter. The array is held by reference and
            ' is not validated here.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As PermisosEspeciales
            Get
                ' Throws for a cancelled or failed call before slot 0 is read, so no partial
                ' PermisosEspeciales from a failure can reach the handler.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to PermisosEspeciales. A value of a different type raises
                ' InvalidCastException, and Nothing passes through unchanged.
                Return CType(Me.results(0),PermisosEspeciales)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerTiposPermisosEspecialesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Untyped results. Slot 0 is expected to hold a TipoPermisoEspecial array.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor taking the results plus the outcome. A non-Nothing exception makes
        ''' Result throw whatever the results contain.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Base initialisation must run first, and it is what makes Error, Cancelled and
            ' UserState meaningful.
            MyBase.New(exception, cancelled, userState)
            ' Stores the parameter through Me; a bare name would refer to the parameter itself.
            ' The array is shared, not copied.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As TipoPermisoEspecial()
            Get
                ' Guards the cast: a failed call throws TargetInvocationException with the cause
                ' as InnerException, and a cancelled one throws InvalidOperationException.
                Me.RaiseExceptionIfNecessary
                ' Casts slot 0 to a TipoPermisoEspecial array. For example, a stored array of
                ' three items returns those three; a Nothing slot returns Nothing, so check before
                ' taking Length.
                Return CType(Me.results(0),TipoPermisoEspecial())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ValidaModuloCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Untyped results. Slot 0 is expected to hold a boxed Boolean.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Same outcome contract as the other args. The Boolean answer only becomes readable when
        ''' exception is Nothing and cancelled is False.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passes the outcome to the base class as the first statement, as VB requires.
            MyBase.New(exception, cancelled, userState)
            ' Me selects the field, since the parameter has the same name. Only the array
            ' reference is kept.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' Throws instead of answering when the call failed or was cancelled, so a caught
                ' exception, not False, signals that no answer exists.
                Me.RaiseExceptionIfNecessary
                ' Because Result is a Boolean value type, it cannot return Nothing: CType turns a
                ' Nothing slot into False, so a successful call with no value reads the same as a
                ' genuine False, while a boxed True returns True.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub AutentificarDominioLoginCompletedEventHandler(ByVal sender As Object, ByVal e As AutentificarDominioLoginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub BuscarUsuarioCompletedEventHandler(ByVal sender As Object, ByVal e As BuscarUsuarioCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub BuscarRolesCompletedEventHandler(ByVal sender As Object, ByVal e As BuscarRolesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub DatosCompletedEventHandler(ByVal sender As Object, ByVal e As DatosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub ActualizacionCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizacionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub Actualiza_PermisosCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub CrearUsuarioCompletedEventHandler(ByVal sender As Object, ByVal e As CrearUsuarioCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub CrearModuloCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub EditarModuloCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub CrearRolCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub CrearConexionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub EditarConexionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub CrearReporteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub EditarReporteCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.18408")>  _
    Public Delegate Sub EjecutarReporteCompletedEventHandler(ByVal sender As Object, ByVal e As EjecutarReporteCompletedEventArgs)
End Namespace
