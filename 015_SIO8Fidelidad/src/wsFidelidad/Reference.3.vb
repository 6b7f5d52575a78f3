' Defines the XML-serializable data shapes exchanged with a web service, and the event-argument
' types that return the results of its asynchronous calls. Each data class keeps private backing
' fields behind public read/write properties. XmlSerializer writes those properties as child
' elements in the namespace set by XmlTypeAttribute, in the order the properties are declared.
' Each event-args class receives the raw results array, any error and the cancel flag when it is
' built. Reading its Result property first rethrows a stored error or cancellation, then casts the
' first array entry to that call's return type. No member here validates or converts values;
' whatever is set is what gets sent.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsFidelidad
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://Galnodor.com.mx/Fidelidad"),  _
     System.SerializableAttribute()>  _
    Public Class clsCanje
        
        ''' <summary>
        ''' clsCanje is a single flat record. It holds transaction values (Canje through Usuario,
        ''' plus Status), followed by customer fields that also appear in clsCliente. Several of
        ''' those customer fields use different property names here, such as CP instead of
        ''' CodigoPostal and Alta instead of FechaAlta. Their element names therefore differ, and
        ''' XML written from one class does not fill the matching fields of the other.
        ''' </summary>
        Private canjeField As Integer
        
        ''' <summary>
        ''' A Date field starts as Date.MinValue. Date is a value type, so if Fecha is never set,
        ''' that minimum dateTime is still serialized rather than the element being left out.
        ''' </summary>
        Private fechaField As Date
        
        ''' <summary>
        ''' clienteField and tarjetaField are independent Integers. Nothing in this class ties one
        ''' to the other, so a caller that fills both must keep them consistent itself.
        ''' </summary>
        Private clienteField As Integer
        
        Private almacenField As Integer
        
        Private productoField As Integer
        
        Private cantidadField As Integer
        
        Private puntosField As Integer
        
        ''' <summary>
        ''' Decimal keeps amounts in base 10. A value such as 125.50 is therefore written and read
        ''' back without the binary rounding a Double would introduce.
        ''' </summary>
        Private pesosField As Decimal
        
        Private usuarioField As Integer
        
        ''' <summary>
        ''' statusField is unrelated to activaField further down; setting one never changes the
        ''' other.
        ''' </summary>
        Private statusField As Boolean
        
        Private tarjetaField As Integer
        
        ''' <summary>
        ''' String fields start as Nothing. XmlSerializer leaves out the element for a Nothing
        ''' string but writes an empty element for "", so the receiving side can tell an unset name
        ''' from a blank one.
        ''' </summary>
        Private nombreField As String
        
        ''' <summary>
        ''' The element name comes from the property RFC, not from this field. Renaming the field
        ''' leaves the XML unchanged, but renaming the property changes the element name the service
        ''' must match.
        ''' </summary>
        Private rFCField As String
        
        Private calleField As String
        
        Private coloniaField As String
        
        ''' <summary>
        ''' ciudadField is a numeric key, not a city name; clsCanje carries no city text next to it.
        ''' </summary>
        Private ciudadField As Integer
        
        ''' <summary>
        ''' cpField is a String, so a postal code with leading zeros, such as 01000, keeps them. An
        ''' Integer would reduce it to 1000.
        ''' </summary>
        Private cpField As String
        
        Private telefono1Field As String
        
        Private telefono2Field As String
        
        Private correoField As String
        
        ''' <summary>
        ''' altaField and modificacionField are plain values with no ordering enforced. Modificacion
        ''' may be set earlier than Alta, and both default to Date.MinValue.
        ''' </summary>
        Private altaField As Date
        
        Private modificacionField As Date
        
        Private zonaField As Integer
        
        ''' <summary>
        ''' activaField describes the customer part of the record and is held separately from
        ''' statusField on the transaction part.
        ''' </summary>
        Private activaField As Boolean
        
        ''' <summary>
        ''' The property Campaña gives an element name containing ñ. XML names allow this character,
        ''' but both ends must use the same Unicode spelling for the value to round-trip.
        ''' </summary>
        Private campañaField As Integer
        
        Private tipoClienteField As Integer
        
        ''' <summary>
        ''' enviaCorreoField defaults to False. Because a Boolean always serializes, an unset value
        ''' is sent as false rather than left out.
        ''' </summary>
        Private enviaCorreoField As Boolean
        
        '''<remarks/>
        Public Property Canje() As Integer
            Get
                ' Each getter in these data classes returns the backing field as stored, with no
                ' range check. Any Integer, including 0 or a negative, is accepted and serialized.
                Return Me.canjeField
            End Get
            Set
                ' Each setter stores the value directly and raises no change notification. A
                ' control bound to this object is not told when a property is set in code.
                Me.canjeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Fecha() As Date
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cliente() As Integer
            Get
                Return Me.clienteField
            End Get
            Set
                Me.clienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Almacen() As Integer
            Get
                Return Me.almacenField
            End Get
            Set
                Me.almacenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Producto() As Integer
            Get
                Return Me.productoField
            End Get
            Set
                Me.productoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Cantidad() As Integer
            Get
                ' Cantidad is not checked against Puntos or Pesos. A zero or negative quantity is
                ' kept and sent as is.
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
        Public Property Pesos() As Decimal
            Get
                ' Pesos and Puntos are stored separately, and no code here computes one from the
                ' other. Changing Puntos leaves Pesos as it was.
                Return Me.pesosField
            End Get
            Set
                Me.pesosField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Usuario() As Integer
            Get
                Return Me.usuarioField
            End Get
            Set
                Me.usuarioField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Status() As Boolean
            Get
                ' Status serializes as the literal text true or false.
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Tarjeta() As Integer
            Get
                Return Me.tarjetaField
            End Get
            Set
                Me.tarjetaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RFC() As String
            Get
                ' Like every String property here, RFC keeps the exact text given: no trimming,
                ' case change or length limit is applied before serialization.
                Return Me.rFCField
            End Get
            Set
                Me.rFCField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Calle() As String
            Get
                Return Me.calleField
            End Get
            Set
                Me.calleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Colonia() As String
            Get
                Return Me.coloniaField
            End Get
            Set
                Me.coloniaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ciudad() As Integer
            Get
                Return Me.ciudadField
            End Get
            Set
                Me.ciudadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CP() As String
            Get
                ' CP is the element name this class uses for the postal code; clsCliente writes
                ' the same kind of value under CodigoPostal.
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
        Public Property Correo() As String
            Get
                Return Me.correoField
            End Get
            Set
                Me.correoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Alta() As Date
            Get
                ' Alta and Modificacion here correspond to FechaAlta and FechaModificacion in
                ' clsCliente. A value copied between the two classes must be assigned property by
                ' property.
                Return Me.altaField
            End Get
            Set
                Me.altaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Modificacion() As Date
            Get
                Return Me.modificacionField
            End Get
            Set
                Me.modificacionField = value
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
        Public Property Activa() As Boolean
            Get
                Return Me.activaField
            End Get
            Set
                Me.activaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Campaña() As Integer
            Get
                ' Campaña is a numeric key only; this class holds no campaign name or dates.
                Return Me.campañaField
            End Get
            Set
                Me.campañaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TipoCliente() As Integer
            Get
                Return Me.tipoClienteField
            End Get
            Set
                Me.tipoClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EnviaCorreo() As Boolean
            Get
                Return Me.enviaCorreoField
            End Get
            Set
                Me.enviaCorreoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://Galnodor.com.mx/Fidelidad"),  _
     System.SerializableAttribute()>  _
    Public Class clsTiposCanje
        
        ''' <summary>
        ''' clsTiposCanje holds three values per entry: a numeric key, a points amount and a money
        ''' amount. The service returns an array of them through
        ''' ObtenerTiposCanjeCompletedEventArgs.Result.
        ''' </summary>
        Private tipoCanjeField As Integer
        
        Private puntosField As Integer
        
        ''' <summary>
        ''' As in clsCanje, the money amount is a Decimal and is kept independent of puntosField.
        ''' </summary>
        Private pesosField As Decimal
        
        '''<remarks/>
        Public Property TipoCanje() As Integer
            Get
                ' TipoCanje is an Integer key; 0 is both the default and a value that can be sent,
                ' so an unset entry cannot be told apart from key 0.
                Return Me.tipoCanjeField
            End Get
            Set
                Me.tipoCanjeField = value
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
        Public Property Pesos() As Decimal
            Get
                Return Me.pesosField
            End Get
            Set
                Me.pesosField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://Galnodor.com.mx/Fidelidad"),  _
     System.SerializableAttribute()>  _
    Public Class clsProducto
        
        ''' <summary>
        ''' clsProducto pairs a numeric key and name with a zone key and zone name, an active flag
        ''' in two forms, and optional image bytes.
        ''' </summary>
        Private productoField As Integer
        
        Private nombreField As String
        
        ''' <summary>
        ''' activoField (Boolean) and esActivoField (String) are stored separately. Nothing in this
        ''' class keeps the two in step, so updating one leaves the other unchanged.
        ''' </summary>
        Private activoField As Boolean
        
        Private zonaField As Integer
        
        Private esActivoField As String
        
        ''' <summary>
        ''' nombreZonaField is free text kept next to zonaField; setting Zona does not update it.
        ''' </summary>
        Private nombreZonaField As String
        
        ''' <summary>
        ''' imagenField holds raw bytes. The base64Binary data type on the property makes
        ''' XmlSerializer write them as Base64 text and decode them on read. A Nothing array leaves
        ''' the element out, while a zero-length array gives an empty element.
        ''' </summary>
        Private imagenField() As Byte
        
        '''<remarks/>
        Public Property Producto() As Integer
            Get
                Return Me.productoField
            End Get
            Set
                Me.productoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Activo() As Boolean
            Get
                Return Me.activoField
            End Get
            Set
                Me.activoField = value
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
        Public Property EsActivo() As String
            Get
                ' EsActivo is sent exactly as set; no conversion to or from Activo happens on get
                ' or set.
                Return Me.esActivoField
            End Get
            Set
                Me.esActivoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NombreZona() As String
            Get
                Return Me.nombreZonaField
            End Get
            Set
                Me.nombreZonaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
        Public Property Imagen() As Byte()
            Get
                ' Returns the stored array itself, not a copy. Changing its elements changes this
                ' object's image as well.
                Return Me.imagenField
            End Get
            Set
                ' Stores the caller's array reference. Later edits the caller makes to that array
                ' also show up in this object.
                Me.imagenField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://Galnodor.com.mx/Fidelidad"),  _
     System.SerializableAttribute()>  _
    Public Class clsAlmacen
        
        ''' <summary>
        ''' clsAlmacen has the same zone and active-flag layout as clsProducto, without the image.
        ''' ObtenerAlmacenesCompletedEventArgs and ObtenerAlmacenesCentralesCompletedEventArgs both
        ''' return arrays of it.
        ''' </summary>
        Private almacenField As Integer
        
        Private nombreField As String
        
        Private zonaField As Integer
        
        Private activoField As Boolean
        
        ''' <summary>
        ''' esActivoField is a String held beside the Boolean activoField; the two are not linked.
        ''' </summary>
        Private esActivoField As String
        
        Private nombreZonaField As String
        
        '''<remarks/>
        Public Property Almacen() As Integer
            Get
                ' Almacen is the numeric key; clsCanje refers to a record of this kind through its
                ' own Almacen Integer.
                Return Me.almacenField
            End Get
            Set
                Me.almacenField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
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
        Public Property Activo() As Boolean
            Get
                Return Me.activoField
            End Get
            Set
                Me.activoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EsActivo() As String
            Get
                Return Me.esActivoField
            End Get
            Set
                Me.esActivoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NombreZona() As String
            Get
                Return Me.nombreZonaField
            End Get
            Set
                Me.nombreZonaField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://Galnodor.com.mx/Fidelidad"),  _
     System.SerializableAttribute()>  _
    Public Class clsEmpresa
        
        ''' <summary>
        ''' clsEmpresa holds a numeric key with a short and a long name, both optional Strings that
        ''' are left out of the XML when Nothing.
        ''' </summary>
        Private empresaField As Integer
        
        Private nombreCortoField As String
        
        Private nombreLargoField As String
        
        '''<remarks/>
        Public Property Empresa() As Integer
            Get
                Return Me.empresaField
            End Get
            Set
                Me.empresaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NombreCorto() As String
            Get
                ' NombreCorto and NombreLargo are not checked for length or order; the short one
                ' may be longer than the long one.
                Return Me.nombreCortoField
            End Get
            Set
                Me.nombreCortoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property NombreLargo() As String
            Get
                Return Me.nombreLargoField
            End Get
            Set
                Me.nombreLargoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://Galnodor.com.mx/Fidelidad"),  _
     System.SerializableAttribute()>  _
    Public Class clsEstado
        
        ''' <summary>
        ''' clsEstado holds an Integer key, a name and a numeric country key.
        ''' ListaEstadosCompletedEventArgs returns arrays of it.
        ''' </summary>
        Private idField As Integer
        
        Private nombreField As String
        
        Private paisField As Integer
        
        '''<remarks/>
        Public Property ID() As Integer
            Get
                ' The property is spelled ID, so the element is ID in upper case; a receiver
                ' matching element names exactly must use that spelling.
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Pais() As Integer
            Get
                ' Pais is a numeric key only; no country name travels with it.
                Return Me.paisField
            End Get
            Set
                Me.paisField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://Galnodor.com.mx/Fidelidad"),  _
     System.SerializableAttribute()>  _
    Public Class clsRespuesta
        
        ''' <summary>
        ''' clsRespuesta carries a Boolean outcome and an optional message. The two are independent:
        ''' a reply may hold False with no message or True with one, so the outcome must be read
        ''' from Valor rather than inferred from Mensaje.
        ''' </summary>
        Private valorField As Boolean
        
        Private mensajeField As String
        
        '''<remarks/>
        Public Property Valor() As Boolean
            Get
                ' Valor defaults to False. A response object built without setting it reads as a
                ' negative outcome.
                Return Me.valorField
            End Get
            Set
                Me.valorField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Mensaje() As String
            Get
                ' Mensaje is Nothing unless set, and the element is then left out of the XML.
                Return Me.mensajeField
            End Get
            Set
                Me.mensajeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://Galnodor.com.mx/Fidelidad"),  _
     System.SerializableAttribute()>  _
    Public Class clsCliente
        
        ''' <summary>
        ''' clsCliente holds the customer fields, plus a text zone (strZona) and a Decimal balance
        ''' (Saldo) that clsCanje does not have. ObtenerClienteCompletedEventArgs returns one of
        ''' these, and ObtenerClienteXNombreCompletedEventArgs returns an array.
        ''' </summary>
        Private tarjetaField As Integer
        
        Private nombreField As String
        
        Private rFCField As String
        
        Private calleField As String
        
        Private coloniaField As String
        
        Private ciudadField As Integer
        
        ''' <summary>
        ''' codigoPostalField is a String for the same reason as cpField in clsCanje: leading zeros
        ''' must survive.
        ''' </summary>
        Private codigoPostalField As String
        
        Private telefono1Field As String
        
        Private telefono2Field As String
        
        Private correoField As String
        
        ''' <summary>
        ''' fechaAltaField and fechaModificacionField start at Date.MinValue and are always
        ''' serialized, even when never set.
        ''' </summary>
        Private fechaAltaField As Date
        
        Private fechaModificacionField As Date
        
        Private zonaField As Integer
        
        Private activaField As Boolean
        
        Private campañaField As Integer
        
        Private tipoClienteField As Integer
        
        Private enviaCorreoField As Boolean
        
        ''' <summary>
        ''' strZonaField is text held separately from the numeric zonaField; setting Zona does not
        ''' fill it.
        ''' </summary>
        Private strZonaField As String
        
        ''' <summary>
        ''' saldoField is a Decimal, so balances keep exact cents. Its default of 0 is sent when
        ''' unset and cannot be told apart from a real zero balance.
        ''' </summary>
        Private saldoField As Decimal
        
        '''<remarks/>
        Public Property Tarjeta() As Integer
            Get
                Return Me.tarjetaField
            End Get
            Set
                Me.tarjetaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property RFC() As String
            Get
                Return Me.rFCField
            End Get
            Set
                Me.rFCField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Calle() As String
            Get
                Return Me.calleField
            End Get
            Set
                Me.calleField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Colonia() As String
            Get
                Return Me.coloniaField
            End Get
            Set
                Me.coloniaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Ciudad() As Integer
            Get
                Return Me.ciudadField
            End Get
            Set
                Me.ciudadField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property CodigoPostal() As String
            Get
                Return Me.codigoPostalField
            End Get
            Set
                Me.codigoPostalField = value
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
        Public Property Correo() As String
            Get
                Return Me.correoField
            End Get
            Set
                Me.correoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaAlta() As Date
            Get
                Return Me.fechaAltaField
            End Get
            Set
                Me.fechaAltaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FechaModificacion() As Date
            Get
                Return Me.fechaModificacionField
            End Get
            Set
                Me.fechaModificacionField = value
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
        Public Property Activa() As Boolean
            Get
                Return Me.activaField
            End Get
            Set
                Me.activaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Campaña() As Integer
            Get
                Return Me.campañaField
            End Get
            Set
                Me.campañaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TipoCliente() As Integer
            Get
                Return Me.tipoClienteField
            End Get
            Set
                Me.tipoClienteField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property EnviaCorreo() As Boolean
            Get
                Return Me.enviaCorreoField
            End Get
            Set
                Me.enviaCorreoField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property strZona() As String
            Get
                ' The property name begins in lower case, so the element is written as strZona,
                ' unlike the other elements, which start with a capital.
                Return Me.strZonaField
            End Get
            Set
                Me.strZonaField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Saldo() As Decimal
            Get
                ' Saldo has no setter-side check; a negative balance is stored and sent as given.
                Return Me.saldoField
            End Get
            Set
                Me.saldoField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EstaActivoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results holds the array handed to the constructor; Result reads only element 0 of it.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can build these arguments. exception, cancelled
        ''' and userState go to AsyncCompletedEventArgs, which exposes them as Error, Cancelled and
        ''' UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Boolean
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException wrapping Error when
                ' one was stored, and an InvalidOperationException when Cancelled is True. Reading
                ' Result after a failed or cancelled call therefore throws instead of returning a
                ' value.
                Me.RaiseExceptionIfNecessary
                ' CType from Object to Boolean uses Visual Basic conversion rules, so a Nothing
                ' entry yields False rather than an error. A Nothing or empty results array makes
                ' this line throw.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DatosCiudadCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results is kept by reference; the constructor does not copy the array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base constructor stores the error, cancel flag and user state before results is
            ' assigned; Result depends on both being set.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsCiudad
            Get
                ' The error and cancel check comes first so a failed call never reaches the cast
                ' below with a missing or partial results array.
                Me.RaiseExceptionIfNecessary
                ' The cast returns the single clsCiudad object, or Nothing if element 0 is
                ' Nothing. An entry of another type raises InvalidCastException.
                Return CType(Me.results(0),clsCiudad)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EditaClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results stays as given for the lifetime of these arguments; nothing here replaces or
        ''' clears it.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsRespuesta
            Get
                ' After a successful call, the returned clsRespuesta still needs its own Valor
                ' checked. An exception here means only that the call itself failed or was
                ' cancelled.
                Me.RaiseExceptionIfNecessary
                ' Returns the object held in element 0, so each read of Result yields the same
                ' instance.
                Return CType(Me.results(0),clsRespuesta)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ListaEstadosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Only the first element of results is used; any further entries are ignored.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsEstado()
            Get
                ' Accessing Result inside a Completed handler without first checking Error or
                ' Cancelled can throw here, inside that handler.
                Me.RaiseExceptionIfNecessary
                ' The entry is cast to an array of clsEstado. Nothing stays Nothing, so callers
                ' must guard before looping; an empty array simply loops zero times.
                Return CType(Me.results(0),clsEstado())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ListaCiudadesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results is the same kind of raw array used by every completed-args class in this
        ''' namespace.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsCiudad()
            Get
                ' The same rethrow rule applies: a stored Error is wrapped in
                ' TargetInvocationException before the cast is tried.
                Me.RaiseExceptionIfNecessary
                ' Returns clsCiudad(), the array form of the type DatosCiudadCompletedEventArgs
                ' returns singly.
                Return CType(Me.results(0),clsCiudad())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerClienteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results is private; the only way to read the call's value is through Result and its
        ''' error check.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsCliente
            Get
                ' The check runs on every read of Result, not just the first, so each access to a
                ' failed call throws again.
                Me.RaiseExceptionIfNecessary
                ' Returns a single clsCliente or Nothing. A caller must check for Nothing before
                ' reading Saldo or any other member.
                Return CType(Me.results(0),clsCliente)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerClienteXNombreCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results comes from the constructor below and is never changed afterwards.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsCliente()
            Get
                ' A cancelled call throws InvalidOperationException here even if results happens
                ' to contain data.
                Me.RaiseExceptionIfNecessary
                ' Returns clsCliente(), a list of matches. An empty array and Nothing both mean no
                ' customer was returned, and a caller must handle each.
                Return CType(Me.results(0),clsCliente())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerUsuarioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results is expected to hold a boxed Integer at index 0 for this call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' The exception check runs before the unboxing below, so an error never shows up
                ' as a zero result.
                Me.RaiseExceptionIfNecessary
                ' Integer conversion from Object follows Visual Basic rules: Nothing becomes 0, so
                ' a missing value reads the same as 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UltimoTraspasoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results holds the reply values as Object entries.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Same rethrow-before-cast rule as the other Integer results in this namespace.
                Me.RaiseExceptionIfNecessary
                ' A boxed Integer unboxes directly. A Nothing entry reads as 0, and a string entry
                ' goes through Visual Basic's numeric conversion.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UltimaPromocionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results comes from the constructor; only index 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' An error stored at construction surfaces here, wrapped, on every read of Result.
                Me.RaiseExceptionIfNecessary
                ' Returns 0 for a Nothing entry, the same as a genuine 0 result.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ultimoajusteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The class name begins in lower case, unlike its siblings; code referring to it must use
        ''' that exact spelling.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As Integer
            Get
                ' Result cannot be read after a failed or cancelled call without catching the
                ' exception thrown here.
                Me.RaiseExceptionIfNecessary
                ' Converted with the same Integer rules, so Nothing gives 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VerificarUUIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results(0) is expected to hold a String for this call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' The error and cancel check again comes before the conversion.
                Me.RaiseExceptionIfNecessary
                ' String conversion keeps Nothing as Nothing, unlike the Integer results, so
                ' callers must tell Nothing apart from an empty string.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VerificarExistencia_TransferenciaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Stores the caller's array as is.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As String
            Get
                ' A stored error reaches the caller as TargetInvocationException; the original
                ' exception is in its InnerException.
                Me.RaiseExceptionIfNecessary
                ' Returns the String in element 0, or Nothing; no trimming or parsing is done
                ' here.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerEmpresasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results keeps the reply array for the cast below.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsEmpresa()
            Get
                ' Result is a property, so a debugger display that evaluates it can itself trigger
                ' the throw after a failed call.
                Me.RaiseExceptionIfNecessary
                ' Returns clsEmpresa(), an array of records with Integer keys and optional names.
                Return CType(Me.results(0),clsEmpresa())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerAlmacenesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Same single-entry layout as the other completed-args classes.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsAlmacen()
            Get
                ' The check prevents the cast from running on a call that never completed
                ' normally.
                Me.RaiseExceptionIfNecessary
                ' Returns clsAlmacen(), the same element type as
                ' ObtenerAlmacenesCentralesCompletedEventArgs.Result, so one handler can process
                ' both results.
                Return CType(Me.results(0),clsAlmacen())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerAlmacenesCentralesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results is held privately and read only by Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsAlmacen()
            Get
                ' Cancelled or failed calls throw here before any cast is attempted.
                Me.RaiseExceptionIfNecessary
                ' Returns an array of clsAlmacen, or Nothing if element 0 is Nothing.
                Return CType(Me.results(0),clsAlmacen())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerProductosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results is stored without a copy.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsProducto()
            Get
                ' The exception raised here carries the original error as its InnerException.
                Me.RaiseExceptionIfNecessary
                ' Each clsProducto in the array may carry image bytes, so this array can be large;
                ' the method returns the reference without copying it.
                Return CType(Me.results(0),clsProducto())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerTiposCanjeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results holds one entry for this reply.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsTiposCanje()
            Get
                ' The check runs on every access to Result.
                Me.RaiseExceptionIfNecessary
                ' Returns clsTiposCanje(). Each entry pairs a key with points and money amounts,
                ' which the calling code is left to apply.
                Return CType(Me.results(0),clsTiposCanje())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerCanjesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results keeps the reply array as passed.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsCanje()
            Get
                ' After a failure, this line throws instead of returning an empty array.
                Me.RaiseExceptionIfNecessary
                ' Returns clsCanje(). Each element repeats the customer fields, so the same
                ' customer data may appear once per exchange in the array.
                Return CType(Me.results(0),clsCanje())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerComprasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results keeps the reply array as passed to the constructor.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsCompras()
            Get
                ' Same rule as the other Result getters: a stored Error or a cancellation throws
                ' before the cast.
                Me.RaiseExceptionIfNecessary
                ' Casts element 0 to clsCompras(); an entry of another array type raises
                ' InvalidCastException.
                Return CType(Me.results(0),clsCompras())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerContactoPromocionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results holds the reply; only element 0 is read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsEstatusTraspasos()
            Get
                ' A failed call throws here, and the cast below is never reached.
                Me.RaiseExceptionIfNecessary
                ' The return type is clsEstatusTraspasos(), the same array type that
                ' ObtenerTiposEstatusTraspasosCompletedEventArgs returns.
                Return CType(Me.results(0),clsEstatusTraspasos())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerTiposEstatusTraspasosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results is held by reference for reading through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsEstatusTraspasos()
            Get
                ' The cancel and error check runs before the value is read.
                Me.RaiseExceptionIfNecessary
                ' Returns clsEstatusTraspasos(), or Nothing when element 0 is Nothing.
                Return CType(Me.results(0),clsEstatusTraspasos())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerTraspasosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results stores the raw reply entries.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsTrapasos()
            Get
                ' Any stored error is rethrown, wrapped, on each read.
                Me.RaiseExceptionIfNecessary
                ' Casts to clsTrapasos(), spelled as declared; the element type must match exactly
                ' or the cast fails.
                Return CType(Me.results(0),clsTrapasos())
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerExistenciasMinimasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' results holds the reply array for the cast below.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As clsExistenciasMinimas()
            Get
                ' Result throws here for a cancelled or failed call, as in every other
                ' completed-args class in this namespace.
                Me.RaiseExceptionIfNecessary
                ' Returns clsExistenciasMinimas(). Nothing is possible, so callers should test for
                ' it before looping.
                Return CType(Me.results(0),clsExistenciasMinimas())
            End Get
        End Property
    End Class
End Namespace
