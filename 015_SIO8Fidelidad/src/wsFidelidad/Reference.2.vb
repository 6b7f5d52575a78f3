' Defines the data classes exchanged as SOAP XML with a web service in the wsFidelidad namespace.
' Each class is a flat set of private backing fields behind public read/write properties, with no
' logic, so objects are filled in any order and no state is shared between instances or classes.
' XmlSerializer fills an object by calling the setters as it reads matching elements and reads the
' getters when writing. The property names, their exact spelling and case, and their types
' therefore form the XML contract with the service. Related classes refer to each other only
' through id values, never through nested objects or collections.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsFidelidad
    
    ''' <summary>
    ''' Each attribute here is repeated on every class below. SerializableAttribute lets runtime
    ''' formatters copy the private fields, and DebuggerStepThroughAttribute makes the debugger step
    ''' over these pass-through accessors. DesignerCategoryAttribute("code") opens the file as code
    ''' rather than in a designer, and XmlTypeAttribute places the type in the service's XML
    ''' namespace. If that namespace stops matching the service's, XmlSerializer skips the elements
    ''' it receives instead of throwing, and every property silently keeps its default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class clsCiudad
        
        ''' <summary>
        ''' As an Integer, this field starts at 0. An object whose XML lacked the ID element cannot
        ''' be told apart from one whose ID really was 0.
        ''' </summary>
        Private idField As Integer
        
        ''' <summary>
        ''' Strings start as Nothing, and XmlSerializer writes no element for a Nothing string. An
        ''' unset Nombre is therefore left out of the XML rather than sent empty.
        ''' </summary>
        Private nombreField As String
        
        ''' <summary>
        ''' Estado is an Integer in this class, while clsReporte has a String property of the same
        ''' name. They are separate fields on separate types, and nothing here converts between
        ''' them.
        ''' </summary>
        Private estadoField As Integer
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                ' Like every setter in this file, it stores the value exactly as given, with no
                ' range or format check. Limits such as non-negative ids must be enforced by
                ' callers or by the service.
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                ' Returns Nothing when the element was absent, but an empty string when the XML
                ' held an empty element such as <Nombre/>. Callers that treat both as blank should
                ' test with String.IsNullOrEmpty.
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Estado() As Integer
            Get
                Return Me.estadoField
            End Get
            Set
                Me.estadoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class Repeticiones
        
        ''' <summary>
        ''' IDRepeticion is the only Integer among the five values in Repeticiones, and like every
        ''' Integer here it reads back as 0 when the XML omits it.
        ''' </summary>
        Private iDRepeticionField As Integer
        
        ''' <summary>
        ''' TipoCliente is text here, while Envio.IDTipoCliente and clsReporte.intTipoCliente are
        ''' Integers. Copying a value between these types needs an explicit conversion by the
        ''' caller, for example CInt("4") to get 4.
        ''' </summary>
        Private tipoClienteField As String
        
        ''' <summary>
        ''' The ñ is a legal XML name character, so the element is written with the ñ exactly as in
        ''' the property name. Respelling the property in plain ASCII would change the element name
        ''' the service matches on.
        ''' </summary>
        Private campañaField As String
        
        ''' <summary>
        ''' Date is a value type and this class has no companion flag for omitting it. XmlSerializer
        ''' therefore always writes FechaInicio, and an unset value goes out as Date.MinValue rather
        ''' than being left out.
        ''' </summary>
        Private fechaInicioField As Date
        
        ''' <summary>
        ''' The setters accept any Date independently. A ProximoEnvio earlier than FechaInicio is
        ''' stored and sent as given, because no ordering rule between the two is kept in this
        ''' class.
        ''' </summary>
        Private proximoEnvioField As Date
        
        '''<remarks/>
        Public Property IDRepeticion() As Integer
            Get
                Return Me.iDRepeticionField
            End Get
            Set
                Me.iDRepeticionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TipoCliente() As String
            Get
                Return Me.tipoClienteField
            End Get
            Set
                Me.tipoClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Campaña() As String
            Get
                Return Me.campañaField
            End Get
            Set
                Me.campañaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaInicio() As Date
            Get
                ' Returns the stored Date unchanged. When the XML element was missing, this is
                ' Date.MinValue, so callers must compare against that value to detect an unset
                ' date.
                Return Me.fechaInicioField
            End Get
            Set
                Me.fechaInicioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProximoEnvio() As Date
            Get
                Return Me.proximoEnvioField
            End Get
            Set
                Me.proximoEnvioField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class Envio
        
        ''' <summary>
        ''' Envio points at other records only through id values (IDTipoCliente, IDCampaña,
        ''' IDPlantilla), not nested objects. Nothing here checks that those ids exist or belong
        ''' together.
        ''' </summary>
        Private iDTipoClienteField As Integer
        
        Private iDCampañaField As Integer
        
        ''' <summary>
        ''' IDPlantilla is a String here although Plantilla.IDPlantilla is an Integer. Moving a
        ''' value between them needs a conversion on the caller's side, for example 12 becomes "12"
        ''' one way and "12" parses back to 12 the other, while text such as "" fails to parse.
        ''' </summary>
        Private iDPlantillaField As String
        
        ''' <summary>
        ''' The accented í in FechaEnvío becomes part of the XML element name. The service must use
        ''' the identical spelling, or the date is ignored on reading and this field keeps
        ''' Date.MinValue.
        ''' </summary>
        Private fechaEnvíoField As Date
        
        ''' <summary>
        ''' Frecuencia is a bare Integer with no unit or range held in this class, so 0 or a
        ''' negative value is carried to the service unchanged.
        ''' </summary>
        Private frecuenciaField As Integer
        
        ''' <summary>
        ''' Repeticion is an Integer count here, separate from the Repeticiones class. Nothing links
        ''' the two types, so an Envio holds no reference to a Repeticiones object.
        ''' </summary>
        Private repeticionField As Integer
        
        '''<remarks/>
        Public Property IDTipoCliente() As Integer
            Get
                ' Returns 0 when IDTipoCliente was never set or was missing from the XML. If 0 is
                ' not a real id on the service side, callers can use that to spot the gap.
                Return Me.iDTipoClienteField
            End Get
            Set
                Me.iDTipoClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IDCampaña() As Integer
            Get
                Return Me.iDCampañaField
            End Get
            Set
                Me.iDCampañaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IDPlantilla() As String
            Get
                Return Me.iDPlantillaField
            End Get
            Set
                Me.iDPlantillaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaEnvío() As Date
            Get
                Return Me.fechaEnvíoField
            End Get
            Set
                Me.fechaEnvíoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Frecuencia() As Integer
            Get
                Return Me.frecuenciaField
            End Get
            Set
                Me.frecuenciaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Repeticion() As Integer
            Get
                Return Me.repeticionField
            End Get
            Set
                Me.repeticionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class Campaña
        
        ''' <summary>
        ''' The class name contains ñ. The XML type name defaults to the class name, so it appears
        ''' with the ñ in the schema and in any xsi:type attribute, and must keep that spelling.
        ''' </summary>
        Private iDCampañaField As Integer
        
        Private descripcionField As String
        
        ''' <summary>
        ''' Zona is an Integer, the same type as the intZona fields in clsProveedor, clsCompra and
        ''' clsReporte. Values can be copied between them without conversion.
        ''' </summary>
        Private zonaField As Integer
        
        ''' <summary>
        ''' FechaInicio and FechaAlta are Strings in this class, unlike the Date fields elsewhere.
        ''' They hold whatever text the sender wrote, and nothing here parses or checks it, so any
        ''' date arithmetic must first convert them.
        ''' </summary>
        Private fechaInicioField As String
        
        ''' <summary>
        ''' Duracion is an Integer with no unit recorded in this class. Combining it with
        ''' FechaInicio requires parsing that string into a Date before any addition can be done.
        ''' </summary>
        Private duracionField As Integer
        
        Private fechaAltaField As String
        
        '''<remarks/>
        Public Property IDCampaña() As Integer
            Get
                Return Me.iDCampañaField
            End Get
            Set
                Me.iDCampañaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Zona() As Integer
            Get
                Return Me.zonaField
            End Get
            Set
                Me.zonaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaInicio() As String
            Get
                ' Returns the raw text, which is Nothing if the element was absent. Passing it
                ' straight to Date.Parse throws in that case, so callers should check it first or
                ' use Date.TryParse.
                Return Me.fechaInicioField
            End Get
            Set
                Me.fechaInicioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Duracion() As Integer
            Get
                Return Me.duracionField
            End Get
            Set
                Me.duracionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaAlta() As String
            Get
                Return Me.fechaAltaField
            End Get
            Set
                Me.fechaAltaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class Categoria
        
        ''' <summary>
        ''' Categoria is a plain id/description pair. Its attributes are listed in a different order
        ''' from the other classes, which has no effect because attribute order carries no meaning.
        ''' </summary>
        Private iDCategoriaField As Integer
        
        ''' <summary>
        ''' Descripcion follows the same Nothing-means-omitted rule as the other Strings. A category
        ''' sent without one produces XML containing only IDCategoria.
        ''' </summary>
        Private descripcionField As String
        
        '''<remarks/>
        Public Property IDCategoria() As Integer
            Get
                Return Me.iDCategoriaField
            End Get
            Set
                Me.iDCategoriaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class Plantilla
        
        ''' <summary>
        ''' IDPlantilla is an Integer in this class. Envio refers to a template through a String of
        ''' the same name, so the two forms must be converted when matched.
        ''' </summary>
        Private iDPlantillaField As Integer
        
        Private descripcionField As String
        
        ''' <summary>
        ''' HTML holds markup as an ordinary String. XmlSerializer escapes special characters when
        ''' writing, so &lt;b&gt;x&lt;/b&gt; travels as &amp;lt;b&amp;gt;x&amp;lt;/b&amp;gt; and
        ''' reads back as the original &lt;b&gt;x&lt;/b&gt;, with no extra encoding needed by
        ''' callers.
        ''' </summary>
        Private hTMLField As String
        
        ''' <summary>
        ''' Fecha is text, not a Date, so it has no default value on the wire. When unset it is
        ''' Nothing and is left out, unlike the Date-typed fields elsewhere, which are always
        ''' written.
        ''' </summary>
        Private fechaField As String
        
        '''<remarks/>
        Public Property IDPlantilla() As Integer
            Get
                Return Me.iDPlantillaField
            End Get
            Set
                Me.iDPlantillaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property HTML() As String
            Get
                Return Me.hTMLField
            End Get
            Set
                Me.hTMLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Fecha() As String
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class clsProveedor
        
        ''' <summary>
        ''' clsProveedor mixes three Integer values (intProveedor, intZona, intActivo) with ten
        ''' Strings. The int and str prefixes match each field's declared type here and are kept in
        ''' the element names, so they must not be dropped.
        ''' </summary>
        Private intProveedorField As Integer
        
        Private intZonaField As Integer
        
        Private strProveedorField As String
        
        ''' <summary>
        ''' strRFC is stored as free text with no length or pattern check. Any string, including an
        ''' empty one, is accepted and serialized as given.
        ''' </summary>
        Private strRFCField As String
        
        Private strDireccionField As String
        
        ''' <summary>
        ''' The interior and exterior numbers are Strings, so values with letters or leading zeros
        ''' survive. For example, "05" stays "05" instead of becoming 5, and "12-B" is accepted as
        ''' is.
        ''' </summary>
        Private strNoInteriorField As String
        
        Private strNoExteriorField As String
        
        Private strColoniaField As String
        
        Private strMunicipioField As String
        
        Private strEstadoField As String
        
        ''' <summary>
        ''' Both telephone fields are Strings, which keeps formatting characters and leading zeros
        ''' such as "0155" intact. An unset one is left out of the XML rather than sent empty.
        ''' </summary>
        Private strTelefonoField As String
        
        Private strTelefono2Field As String
        
        ''' <summary>
        ''' intActivo is an Integer rather than a Boolean, so it is written as a number such as 1
        ''' and not as true. Nothing in this class limits it to 0 and 1.
        ''' </summary>
        Private intActivoField As Integer
        
        '''<remarks/>
        Public Property intProveedor() As Integer
            Get
                Return Me.intProveedorField
            End Get
            Set
                Me.intProveedorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intZona() As Integer
            Get
                Return Me.intZonaField
            End Get
            Set
                Me.intZonaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strProveedor() As String
            Get
                Return Me.strProveedorField
            End Get
            Set
                Me.strProveedorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strRFC() As String
            Get
                Return Me.strRFCField
            End Get
            Set
                Me.strRFCField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strDireccion() As String
            Get
                Return Me.strDireccionField
            End Get
            Set
                Me.strDireccionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strNoInterior() As String
            Get
                Return Me.strNoInteriorField
            End Get
            Set
                Me.strNoInteriorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strNoExterior() As String
            Get
                Return Me.strNoExteriorField
            End Get
            Set
                Me.strNoExteriorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strColonia() As String
            Get
                Return Me.strColoniaField
            End Get
            Set
                Me.strColoniaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strMunicipio() As String
            Get
                Return Me.strMunicipioField
            End Get
            Set
                Me.strMunicipioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strEstado() As String
            Get
                Return Me.strEstadoField
            End Get
            Set
                Me.strEstadoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTelefono() As String
            Get
                Return Me.strTelefonoField
            End Get
            Set
                Me.strTelefonoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTelefono2() As String
            Get
                Return Me.strTelefono2Field
            End Get
            Set
                Me.strTelefono2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intActivo() As Integer
            Get
                Return Me.intActivoField
            End Get
            Set
                Me.intActivoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class clsAjuste
        
        ''' <summary>
        ''' Property names in clsAjuste do not follow one casing pattern: cantidad and maquina are
        ''' lower-case, while Ajuste and Almacen are capitalised. XML element names are
        ''' case-sensitive and copy these names exactly, so each must keep its current casing.
        ''' </summary>
        Private intProductoField As Integer
        
        Private cantidadField As Integer
        
        ''' <summary>
        ''' Ajuste and cantidad are both Integers and are stored independently. No value is derived
        ''' from the other, so each must be set on its own.
        ''' </summary>
        Private ajusteField As Integer
        
        Private strProductoField As String
        
        Private strUsuarioField As String
        
        ''' <summary>
        ''' Despite the dat prefix, datFecha is a String, as is FechaReporte. Both carry whatever
        ''' text format the sender used and are not converted to or from Date here.
        ''' </summary>
        Private datFechaField As String
        
        Private fechaReporteField As String
        
        Private intAlmacenField As Integer
        
        ''' <summary>
        ''' Almacen holds text next to the numeric intAlmacen. Changing one does not update the
        ''' other, so a caller that changes the id must also set the text to keep them consistent.
        ''' </summary>
        Private almacenField As String
        
        Private maquinaField As String
        
        Private iDAjusteField As Integer
        
        '''<remarks/>
        Public Property intProducto() As Integer
            Get
                ' Returns 0 when no product id was set. A caller sending an unfilled clsAjuste
                ' therefore sends intProducto as 0 rather than leaving the element out.
                Return Me.intProductoField
            End Get
            Set
                Me.intProductoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property cantidad() As Integer
            Get
                Return Me.cantidadField
            End Get
            Set
                Me.cantidadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ajuste() As Integer
            Get
                Return Me.ajusteField
            End Get
            Set
                Me.ajusteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strProducto() As String
            Get
                Return Me.strProductoField
            End Get
            Set
                Me.strProductoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strUsuario() As String
            Get
                Return Me.strUsuarioField
            End Get
            Set
                Me.strUsuarioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datFecha() As String
            Get
                Return Me.datFechaField
            End Get
            Set
                Me.datFechaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaReporte() As String
            Get
                Return Me.fechaReporteField
            End Get
            Set
                Me.fechaReporteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intAlmacen() As Integer
            Get
                Return Me.intAlmacenField
            End Get
            Set
                Me.intAlmacenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Almacen() As String
            Get
                Return Me.almacenField
            End Get
            Set
                Me.almacenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property maquina() As String
            Get
                Return Me.maquinaField
            End Get
            Set
                Me.maquinaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IDAjuste() As Integer
            Get
                Return Me.iDAjusteField
            End Get
            Set
                Me.iDAjusteField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class clsCompra
        
        ''' <summary>
        ''' clsCompra carries amounts in two numeric types. intPrecio, intCantidad and intTotal are
        ''' Decimal (xs:decimal), while the *XML amounts are Double (xs:double). Despite the int
        ''' prefix the Decimal fields are not whole numbers, so intCantidad can hold 2.5.
        ''' </summary>
        Private intCompraField As Integer
        
        ''' <summary>
        ''' datfecha, with a lower-case f, and datFechaComprobante are both Dates and are always
        ''' serialized. When never assigned, each goes out as Date.MinValue.
        ''' </summary>
        Private datfechaField As Date
        
        Private strProveedorField As String
        
        Private strComprobanteField As String
        
        Private datFechaComprobanteField As Date
        
        Private intUsuarioField As Integer
        
        Private intAlmacenField As Integer
        
        Private strUsuarioField As String
        
        Private strAlmacenField As String
        
        ''' <summary>
        ''' intZona and strZona form an id/text pair with no link between them. The same pattern
        ''' applies to intUsuario/strUsuario and intAlmacen/strAlmacen in this class.
        ''' </summary>
        Private intZonaField As Integer
        
        Private strZonaField As String
        
        Private intProductoField As Integer
        
        ''' <summary>
        ''' Decimal keeps base-10 values exact, so a price of 19.99 times a quantity of 3 is exactly
        ''' 59.97. This class computes no totals, so intTotal holds only what a caller or the
        ''' service assigned.
        ''' </summary>
        Private intPrecioField As Decimal
        
        Private intCantidadField As Decimal
        
        Private strProductoField As String
        
        ''' <summary>
        ''' There are three totals here: intTotal (Decimal), intTotalXML and TotalXML (both Double).
        ''' None is derived from another in this class, so each must be filled separately.
        ''' </summary>
        Private intTotalField As Decimal
        
        Private strComentarioField As String
        
        ''' <summary>
        ''' ProductoXML is text alongside strProducto and intProducto. The three are independent and
        ''' may carry different values.
        ''' </summary>
        Private productoXMLField As String
        
        ''' <summary>
        ''' The Double fields hold binary floating-point values, so 0.1 + 0.2 gives
        ''' 0.30000000000000004 rather than 0.3. Checking SubtotalXML + IVAXML = TotalXML with a
        ''' plain equality can fail by a tiny margin, so compare after rounding or within a small
        ''' tolerance.
        ''' </summary>
        Private cantidadXMLField As Double
        
        Private intTotalXMLField As Double
        
        ''' <summary>
        ''' PrecioXMl ends in a lower-case l, unlike the other *XML properties. That exact spelling
        ''' becomes the element name, so the property must match the service's spelling rather than
        ''' its neighbours'.
        ''' </summary>
        Private precioXMlField As Double
        
        Private subtotalXMLField As Double
        
        ''' <summary>
        ''' IVAXML is stored as given and is not calculated from SubtotalXML in this class. Any rate
        ''' applied to produce it lives outside this type.
        ''' </summary>
        Private iVAXMLField As Double
        
        Private totalXMLField As Double
        
        '''<remarks/>
        Public Property intCompra() As Integer
            Get
                Return Me.intCompraField
            End Get
            Set
                Me.intCompraField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datfecha() As Date
            Get
                Return Me.datfechaField
            End Get
            Set
                Me.datfechaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strProveedor() As String
            Get
                Return Me.strProveedorField
            End Get
            Set
                Me.strProveedorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strComprobante() As String
            Get
                Return Me.strComprobanteField
            End Get
            Set
                Me.strComprobanteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datFechaComprobante() As Date
            Get
                Return Me.datFechaComprobanteField
            End Get
            Set
                Me.datFechaComprobanteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intUsuario() As Integer
            Get
                Return Me.intUsuarioField
            End Get
            Set
                Me.intUsuarioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intAlmacen() As Integer
            Get
                Return Me.intAlmacenField
            End Get
            Set
                Me.intAlmacenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strUsuario() As String
            Get
                Return Me.strUsuarioField
            End Get
            Set
                Me.strUsuarioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strAlmacen() As String
            Get
                Return Me.strAlmacenField
            End Get
            Set
                Me.strAlmacenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intZona() As Integer
            Get
                Return Me.intZonaField
            End Get
            Set
                Me.intZonaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strZona() As String
            Get
                Return Me.strZonaField
            End Get
            Set
                Me.strZonaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intProducto() As Integer
            Get
                Return Me.intProductoField
            End Get
            Set
                Me.intProductoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intPrecio() As Decimal
            Get
                ' Returns the Decimal exactly as stored. Converting it to a Double to compare with
                ' PrecioXMl can introduce small binary rounding, so convert the Double to Decimal
                ' instead when exact comparison matters.
                Return Me.intPrecioField
            End Get
            Set
                Me.intPrecioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intCantidad() As Decimal
            Get
                Return Me.intCantidadField
            End Get
            Set
                Me.intCantidadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strProducto() As String
            Get
                Return Me.strProductoField
            End Get
            Set
                Me.strProductoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intTotal() As Decimal
            Get
                Return Me.intTotalField
            End Get
            Set
                Me.intTotalField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strComentario() As String
            Get
                Return Me.strComentarioField
            End Get
            Set
                Me.strComentarioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property ProductoXML() As String
            Get
                Return Me.productoXMLField
            End Get
            Set
                Me.productoXMLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CantidadXML() As Double
            Get
                Return Me.cantidadXMLField
            End Get
            Set
                Me.cantidadXMLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intTotalXML() As Double
            Get
                Return Me.intTotalXMLField
            End Get
            Set
                Me.intTotalXMLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PrecioXMl() As Double
            Get
                Return Me.precioXMlField
            End Get
            Set
                Me.precioXMlField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SubtotalXML() As Double
            Get
                Return Me.subtotalXMLField
            End Get
            Set
                Me.subtotalXMLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IVAXML() As Double
            Get
                Return Me.iVAXMLField
            End Get
            Set
                Me.iVAXMLField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalXML() As Double
            Get
                Return Me.totalXMLField
            End Get
            Set
                Me.totalXMLField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class clsReporte
        
        ''' <summary>
        ''' clsReporte is the widest type in this file. It joins integer ids, Boolean flags, Dates,
        ''' text and a Decimal Saldo into one flat record. Every instance carries every field, and
        ''' all its Integer, Boolean and Date values are always written even when unused.
        ''' </summary>
        Private intCanjeField As Integer
        
        Private datFechaField As Date
        
        Private intClienteField As Integer
        
        Private intAlmacenField As Integer
        
        Private intProductoField As Integer
        
        ''' <summary>
        ''' Cantidad, Puntos and Pesos are Integers stored independently. This class keeps no rule
        ''' tying points or pesos to the quantity, so any relation between them is set by the
        ''' service or the caller.
        ''' </summary>
        Private cantidadField As Integer
        
        Private puntosField As Integer
        
        ''' <summary>
        ''' Pesos and PesosU are Integers, so only whole amounts fit, unlike the Decimal Saldo. An
        ''' XML value such as 12.50 for either element makes XmlSerializer throw while reading
        ''' rather than truncate it.
        ''' </summary>
        Private pesosField As Integer
        
        Private intUsuarioField As Integer
        
        ''' <summary>
        ''' Booleans are written as true or false. On reading, XmlSerializer also accepts 1 and 0,
        ''' but any other text, such as Yes, makes deserialization fail.
        ''' </summary>
        Private bitStatusField As Boolean
        
        Private puntosUField As Integer
        
        Private pesosUField As Integer
        
        ''' <summary>
        ''' As an Integer, intTarjeta holds values up to 2,147,483,647. A longer number in the XML
        ''' overflows and causes deserialization to fail, so a wider identifier would need a type
        ''' change here and on the service.
        ''' </summary>
        Private intTarjetaField As Integer
        
        Private strNombreField As String
        
        Private strRFCField As String
        
        Private strCalleField As String
        
        Private strColoniaField As String
        
        ''' <summary>
        ''' intCiudad (Integer) and Ciudad (String) are both present and independent. Setting one
        ''' does not fill the other, so a record can carry an id with no name, or the reverse.
        ''' </summary>
        Private intCiudadField As Integer
        
        ''' <summary>
        ''' CP is a String, so leading zeros such as "01000" are preserved. As an Integer it would
        ''' have become 1000.
        ''' </summary>
        Private cpField As String
        
        Private telefono1Field As String
        
        Private telefono2Field As String
        
        Private strCorreoField As String
        
        ''' <summary>
        ''' datAlta and datModificacion are both Dates and always serialized. This class does not
        ''' require datModificacion to fall on or after datAlta.
        ''' </summary>
        Private datAltaField As Date
        
        Private datModificacionField As Date
        
        Private intZonaField As Integer
        
        ''' <summary>
        ''' bitActiva, bitStatus and bitEnviaCorreo default to False. A Boolean missing from the
        ''' received XML therefore reads as False, which cannot be told apart from an explicit
        ''' false.
        ''' </summary>
        Private bitActivaField As Boolean
        
        Private intCampañaField As Integer
        
        ''' <summary>
        ''' intTipoCliente is numeric, matching Envio.IDTipoCliente but not the String TipoCliente
        ''' in Repeticiones. Cross-type lookups need a conversion on one side.
        ''' </summary>
        Private intTipoClienteField As Integer
        
        Private bitEnviaCorreoField As Boolean
        
        Private ciudadField As String
        
        ''' <summary>
        ''' Estado is a String here, while clsCiudad.Estado is an Integer. Filling one from the
        ''' other needs an explicit conversion and, for text-to-number, a value that parses.
        ''' </summary>
        Private estadoField As String
        
        Private strProductoField As String
        
        ''' <summary>
        ''' Saldo is Decimal and keeps cents exactly. For example, 100.10 - 0.10 is exactly 100.00,
        ''' which the Integer Pesos fields in this same class cannot represent.
        ''' </summary>
        Private saldoField As Decimal
        
        '''<remarks/>
        Public Property intCanje() As Integer
            Get
                Return Me.intCanjeField
            End Get
            Set
                Me.intCanjeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datFecha() As Date
            Get
                Return Me.datFechaField
            End Get
            Set
                Me.datFechaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intCliente() As Integer
            Get
                Return Me.intClienteField
            End Get
            Set
                Me.intClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intAlmacen() As Integer
            Get
                Return Me.intAlmacenField
            End Get
            Set
                Me.intAlmacenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intProducto() As Integer
            Get
                Return Me.intProductoField
            End Get
            Set
                Me.intProductoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cantidad() As Integer
            Get
                Return Me.cantidadField
            End Get
            Set
                Me.cantidadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Puntos() As Integer
            Get
                Return Me.puntosField
            End Get
            Set
                Me.puntosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Pesos() As Integer
            Get
                Return Me.pesosField
            End Get
            Set
                Me.pesosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intUsuario() As Integer
            Get
                Return Me.intUsuarioField
            End Get
            Set
                Me.intUsuarioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property bitStatus() As Boolean
            Get
                Return Me.bitStatusField
            End Get
            Set
                Me.bitStatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PuntosU() As Integer
            Get
                Return Me.puntosUField
            End Get
            Set
                Me.puntosUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property PesosU() As Integer
            Get
                Return Me.pesosUField
            End Get
            Set
                Me.pesosUField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intTarjeta() As Integer
            Get
                Return Me.intTarjetaField
            End Get
            Set
                Me.intTarjetaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strNombre() As String
            Get
                Return Me.strNombreField
            End Get
            Set
                Me.strNombreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strRFC() As String
            Get
                Return Me.strRFCField
            End Get
            Set
                Me.strRFCField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strCalle() As String
            Get
                Return Me.strCalleField
            End Get
            Set
                Me.strCalleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strColonia() As String
            Get
                Return Me.strColoniaField
            End Get
            Set
                Me.strColoniaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intCiudad() As Integer
            Get
                Return Me.intCiudadField
            End Get
            Set
                Me.intCiudadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CP() As String
            Get
                Return Me.cpField
            End Get
            Set
                Me.cpField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Telefono1() As String
            Get
                Return Me.telefono1Field
            End Get
            Set
                Me.telefono1Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Telefono2() As String
            Get
                Return Me.telefono2Field
            End Get
            Set
                Me.telefono2Field = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strCorreo() As String
            Get
                Return Me.strCorreoField
            End Get
            Set
                Me.strCorreoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datAlta() As Date
            Get
                Return Me.datAltaField
            End Get
            Set
                Me.datAltaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datModificacion() As Date
            Get
                Return Me.datModificacionField
            End Get
            Set
                Me.datModificacionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intZona() As Integer
            Get
                Return Me.intZonaField
            End Get
            Set
                Me.intZonaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property bitActiva() As Boolean
            Get
                Return Me.bitActivaField
            End Get
            Set
                Me.bitActivaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intCampaña() As Integer
            Get
                Return Me.intCampañaField
            End Get
            Set
                Me.intCampañaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intTipoCliente() As Integer
            Get
                Return Me.intTipoClienteField
            End Get
            Set
                Me.intTipoClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property bitEnviaCorreo() As Boolean
            Get
                Return Me.bitEnviaCorreoField
            End Get
            Set
                Me.bitEnviaCorreoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ciudad() As String
            Get
                Return Me.ciudadField
            End Get
            Set
                Me.ciudadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Estado() As String
            Get
                Return Me.estadoField
            End Get
            Set
                Me.estadoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strProducto() As String
            Get
                Return Me.strProductoField
            End Get
            Set
                Me.strProductoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Saldo() As Decimal
            Get
                Return Me.saldoField
            End Get
            Set
                Me.saldoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class clsPromociones
        
        ''' <summary>
        ''' clsPromociones pairs ids with display text (intAlmacen/strAlmacen,
        ''' intProducto/strProducto, intUsuario/strUsuario). Each pair is two unrelated fields, so
        ''' changing an id leaves the old text in place until it is set too.
        ''' </summary>
        Private intPromocionField As Integer
        
        ''' <summary>
        ''' datfecha is a Date and always serialized, while datFechaAlta below is a String that is
        ''' omitted when Nothing. The two dates follow different wire rules.
        ''' </summary>
        Private datfechaField As Date
        
        Private intAlmacenField As Integer
        
        Private strAlmacenField As String
        
        Private intProductoField As Integer
        
        Private strProductoField As String
        
        ''' <summary>
        ''' intCantidad is an Integer here but a Decimal in clsCompra. Copying a quantity such as
        ''' 2.5 from a purchase into this class requires a conversion that keeps only a whole
        ''' number.
        ''' </summary>
        Private intCantidadField As Integer
        
        Private intUsuarioField As Integer
        
        Private strUsuarioField As String
        
        Private strComentariosField As String
        
        Private datFechaAltaField As String
        
        ''' <summary>
        ''' strTipoPromocion and Merma are free text. No allowed values are listed in this class, so
        ''' anything the sender writes is accepted.
        ''' </summary>
        Private strTipoPromocionField As String
        
        Private mermaField As String
        
        '''<remarks/>
        Public Property intPromocion() As Integer
            Get
                Return Me.intPromocionField
            End Get
            Set
                Me.intPromocionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datfecha() As Date
            Get
                Return Me.datfechaField
            End Get
            Set
                Me.datfechaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intAlmacen() As Integer
            Get
                Return Me.intAlmacenField
            End Get
            Set
                Me.intAlmacenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strAlmacen() As String
            Get
                Return Me.strAlmacenField
            End Get
            Set
                Me.strAlmacenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intProducto() As Integer
            Get
                Return Me.intProductoField
            End Get
            Set
                Me.intProductoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strProducto() As String
            Get
                Return Me.strProductoField
            End Get
            Set
                Me.strProductoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intCantidad() As Integer
            Get
                Return Me.intCantidadField
            End Get
            Set
                Me.intCantidadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intUsuario() As Integer
            Get
                Return Me.intUsuarioField
            End Get
            Set
                Me.intUsuarioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strUsuario() As String
            Get
                Return Me.strUsuarioField
            End Get
            Set
                Me.strUsuarioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strComentarios() As String
            Get
                Return Me.strComentariosField
            End Get
            Set
                Me.strComentariosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datFechaAlta() As String
            Get
                Return Me.datFechaAltaField
            End Get
            Set
                Me.datFechaAltaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strTipoPromocion() As String
            Get
                Return Me.strTipoPromocionField
            End Get
            Set
                Me.strTipoPromocionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Merma() As String
            Get
                Return Me.mermaField
            End Get
            Set
                Me.mermaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class clsExistenciasMinimas
        
        ''' <summary>
        ''' clsExistenciasMinimas holds a stock level next to its minimum but does no comparison.
        ''' Whether Existencia is below MinimoExistencia, for example 3 against 5, is left to the
        ''' caller or the service.
        ''' </summary>
        Private intProductoField As Integer
        
        Private intAlmacenField As Integer
        
        ''' <summary>
        ''' accion is a String with no fixed set of values in this class. Callers must agree on its
        ''' contents with the service.
        ''' </summary>
        Private accionField As String
        
        Private productoField As String
        
        ''' <summary>
        ''' Existencia and MinimoExistencia are Integers, so a negative stock value such as -2 is
        ''' stored and sent unchanged.
        ''' </summary>
        Private existenciaField As Integer
        
        Private minimoExistenciaField As Integer
        
        '''<remarks/>
        Public Property intProducto() As Integer
            Get
                Return Me.intProductoField
            End Get
            Set
                Me.intProductoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intAlmacen() As Integer
            Get
                Return Me.intAlmacenField
            End Get
            Set
                Me.intAlmacenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property accion() As String
            Get
                Return Me.accionField
            End Get
            Set
                Me.accionField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Producto() As String
            Get
                Return Me.productoField
            End Get
            Set
                Me.productoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Existencia() As Integer
            Get
                Return Me.existenciaField
            End Get
            Set
                Me.existenciaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property MinimoExistencia() As Integer
            Get
                Return Me.minimoExistenciaField
            End Get
            Set
                Me.minimoExistenciaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class clsTrapasos
        
        ''' <summary>
        ''' clsTrapasos uses the name as it stands and must keep it, because it is the XML type
        ''' name. It carries one product id with two warehouse id/name pairs (the *De and *A
        ''' fields), and nothing here prevents intAlmacenDe and intAlmacenA from being equal.
        ''' </summary>
        Private intTransferenciaField As Integer
        
        Private datfechaField As Date
        
        Private intProductoField As Integer
        
        Private strProductoField As String
        
        Private intAlmacenDeField As Integer
        
        Private strAlmacenDeField As String
        
        Private intAlmacenAField As Integer
        
        Private strAlmacenAField As String
        
        ''' <summary>
        ''' intCantidad is the Integer quantity of this record. TotalProductos further down is
        ''' stored separately and is not computed from it.
        ''' </summary>
        Private intCantidadField As Integer
        
        ''' <summary>
        ''' intActivo and intEntregada are Integers, not Booleans. They serialize as numbers, and
        ''' nothing limits them to 0 or 1.
        ''' </summary>
        Private intActivoField As Integer
        
        ''' <summary>
        ''' Estatus is a String. The numeric status pairs in clsEstatusTraspasos (Tipo, Descripcion)
        ''' are a separate type, so matching a record to a status needs the caller to pick which
        ''' field to compare.
        ''' </summary>
        Private estatusField As String
        
        ''' <summary>
        ''' datFechaAlta is text, while datfecha and FechaEntregada are Dates. Only the String one
        ''' is omitted from the XML when unset.
        ''' </summary>
        Private datFechaAltaField As String
        
        Private strUsuarioAltaField As String
        
        Private strcomentariosField As String
        
        Private intEntregadaField As Integer
        
        ''' <summary>
        ''' strUsuarioRecibio (String) and intUsuarioRecibido (Integer) describe the receiving side
        ''' independently, alongside strUsuarioAlta. No field is filled from another.
        ''' </summary>
        Private strUsuarioRecibioField As String
        
        Private intUsuarioRecibidoField As Integer
        
        Private totalProductosField As Integer
        
        ''' <summary>
        ''' FechaEntregada is a Date and is always written, so an undelivered record still sends
        ''' Date.MinValue. Absence of the element cannot signal non-delivery. Read intEntregada or
        ''' check for Date.MinValue instead.
        ''' </summary>
        Private fechaEntregadaField As Date
        
        '''<remarks/>
        Public Property intTransferencia() As Integer
            Get
                Return Me.intTransferenciaField
            End Get
            Set
                Me.intTransferenciaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datfecha() As Date
            Get
                Return Me.datfechaField
            End Get
            Set
                Me.datfechaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intProducto() As Integer
            Get
                Return Me.intProductoField
            End Get
            Set
                Me.intProductoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strProducto() As String
            Get
                Return Me.strProductoField
            End Get
            Set
                Me.strProductoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intAlmacenDe() As Integer
            Get
                Return Me.intAlmacenDeField
            End Get
            Set
                Me.intAlmacenDeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strAlmacenDe() As String
            Get
                Return Me.strAlmacenDeField
            End Get
            Set
                Me.strAlmacenDeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intAlmacenA() As Integer
            Get
                Return Me.intAlmacenAField
            End Get
            Set
                Me.intAlmacenAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strAlmacenA() As String
            Get
                Return Me.strAlmacenAField
            End Get
            Set
                Me.strAlmacenAField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intCantidad() As Integer
            Get
                Return Me.intCantidadField
            End Get
            Set
                Me.intCantidadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intActivo() As Integer
            Get
                Return Me.intActivoField
            End Get
            Set
                Me.intActivoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Estatus() As String
            Get
                Return Me.estatusField
            End Get
            Set
                Me.estatusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property datFechaAlta() As String
            Get
                Return Me.datFechaAltaField
            End Get
            Set
                Me.datFechaAltaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strUsuarioAlta() As String
            Get
                Return Me.strUsuarioAltaField
            End Get
            Set
                Me.strUsuarioAltaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strcomentarios() As String
            Get
                Return Me.strcomentariosField
            End Get
            Set
                Me.strcomentariosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intEntregada() As Integer
            Get
                Return Me.intEntregadaField
            End Get
            Set
                Me.intEntregadaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strUsuarioRecibio() As String
            Get
                Return Me.strUsuarioRecibioField
            End Get
            Set
                Me.strUsuarioRecibioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intUsuarioRecibido() As Integer
            Get
                Return Me.intUsuarioRecibidoField
            End Get
            Set
                Me.intUsuarioRecibidoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalProductos() As Integer
            Get
                Return Me.totalProductosField
            End Get
            Set
                Me.totalProductosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaEntregada() As Date
            Get
                Return Me.fechaEntregadaField
            End Get
            Set
                Me.fechaEntregadaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class clsEstatusTraspasos
        
        ''' <summary>
        ''' A code/label pair: Tipo is the Integer code and Descripcion its text. An unset instance
        ''' serializes as Tipo 0 with no Descripcion element.
        ''' </summary>
        Private tipoField As Integer
        
        Private descripcionField As String
        
        '''<remarks/>
        Public Property Tipo() As Integer
            Get
                Return Me.tipoField
            End Get
            Set
                Me.tipoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Descripcion() As String
            Get
                Return Me.descripcionField
            End Get
            Set
                Me.descripcionField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://Galnodor.com.mx/Fidelidad")>  _
    Public Class clsCompras
        
        ''' <summary>
        ''' clsCompras has Proveedor and strProveedor as two separate String fields with separate
        ''' elements. Setting one leaves the other as Nothing, and a Nothing string is left out of
        ''' the XML.
        ''' </summary>
        Private compraField As Integer
        
        ''' <summary>
        ''' FechaCompra and FechaComprobante are Dates and always serialized, in contrast to the
        ''' String date fields used in Campaña and clsPromociones.
        ''' </summary>
        Private fechaCompraField As Date
        
        Private proveedorField As String
        
        Private comprobanteField As String
        
        Private fechaComprobanteField As Date
        
        Private intUsuarioField As Integer
        
        Private intAlmacenField As Integer
        
        Private almacenField As String
        
        Private strProveedorField As String
        
        ''' <summary>
        ''' The underscore in suma_articulos is legal in XML names and is kept in the element name.
        ''' The value is an Integer stored as given and is not calculated from any other field here.
        ''' </summary>
        Private suma_articulosField As Integer
        
        '''<remarks/>
        Public Property Compra() As Integer
            Get
                ' Compra is the numeric key of the purchase and reads as 0 when unset. It is a
                ' separate field from clsCompra.intCompra, since the two classes are not
                ' connected.
                Return Me.compraField
            End Get
            Set
                Me.compraField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaCompra() As Date
            Get
                Return Me.fechaCompraField
            End Get
            Set
                Me.fechaCompraField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Proveedor() As String
            Get
                Return Me.proveedorField
            End Get
            Set
                Me.proveedorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Comprobante() As String
            Get
                Return Me.comprobanteField
            End Get
            Set
                Me.comprobanteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaComprobante() As Date
            Get
                Return Me.fechaComprobanteField
            End Get
            Set
                Me.fechaComprobanteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intUsuario() As Integer
            Get
                Return Me.intUsuarioField
            End Get
            Set
                Me.intUsuarioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property intAlmacen() As Integer
            Get
                Return Me.intAlmacenField
            End Get
            Set
                Me.intAlmacenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Almacen() As String
            Get
                Return Me.almacenField
            End Get
            Set
                Me.almacenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strProveedor() As String
            Get
                Return Me.strProveedorField
            End Get
            Set
                Me.strProveedorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property suma_articulos() As Integer
            Get
                Return Me.suma_articulosField
            End Get
            Set
                Me.suma_articulosField = value
            End Set
        End Property
    End Class
    
End Namespace
