' Defines the message types a SOAP web service client exchanges with a remote service, and the
' wrappers that hand back the results of asynchronous calls. Authentication is a SOAP header that
' holds a user and a password. The cls-prefixed classes are plain XML-serializable records whose
' public properties become child elements in the namespace set by each XmlType attribute. Records
' nest: clsDatosGraficas holds arrays of clsFacEmitir and clsFacEmitir2, and clsRevision holds an
' array of clsFacturasRevision. Each CompletedEventArgs class receives a results array; reading
' Result rethrows any stored error or cancellation, and otherwise casts the first element to that
' operation's return type.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsMonitorInternet
    
    ''' <summary>
    ''' Inheriting SoapHeader makes this object travel in the envelope header rather than in the
    ''' body of a call. XmlRoot puts the header root element in the same namespace as the other
    ''' types and, with IsNullable false, does not mark it as nillable. Serializable lets runtime
    ''' serialization copy an instance, and that process reads the private fields below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://tempuri.org/", IsNullable:=false)>  _
    Public Class Authentication
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' Backing field for User. It holds whatever the caller assigns, with no trimming or
        ''' validation. While it is Nothing the serializer omits the element instead of sending it
        ''' empty.
        ''' </summary>
        Private userField As String
        
        ''' <summary>
        ''' Backing field for Password. It is kept and serialized as element text exactly as
        ''' assigned, and it follows the same omission rule when Nothing.
        ''' </summary>
        Private passwordField As String
        
        ''' <summary>
        ''' Backing array for AnyAttr. It stays Nothing unless an incoming header element carries
        ''' attributes that map to no other member.
        ''' </summary>
        Private anyAttrField() As System.Xml.XmlAttribute
        
        ''' <summary>
        ''' Each element on the wire takes its name from the property name, so renaming User or
        ''' Password changes what the service receives.
        ''' </summary>
        Public Property User() As String
            Get
                Return Me.userField
            End Get
            Set
                Me.userField = value
            End Set
        End Property
        
        Public Property Password() As String
            Get
                Return Me.passwordField
            End Get
            Set
                Me.passwordField = value
            End Set
        End Property
        
        ''' <summary>
        ''' When reading, XmlAnyAttribute makes the serializer collect into this array every
        ''' attribute on the header element that maps to no other member. When writing, it puts
        ''' those attributes back on the element, so unknown attributes survive a round trip.
        ''' </summary>
        <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
        Public Property AnyAttr() As System.Xml.XmlAttribute()
            Get
                Return Me.anyAttrField
            End Get
            Set
                Me.anyAttrField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Flat record of strings grouped by the prefixes Comp_, Emisor_, Sucursal_, Receptor_ and
    ''' Enc_. The prefixes are only naming; no nested types group the members. Every member is a
    ''' String, so nothing here parses, formats or range-checks any value, numeric-looking or not.
    ''' The serializer writes exactly the text the caller assigns.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsFacturas
        
        ''' <summary>
        ''' Like every field in this class, it stays Nothing until set, and a Nothing member is left
        ''' out of the XML rather than written as an empty element.
        ''' </summary>
        Private comp_FechaSQLField As String
        
        Private comp_SerieField As String
        
        Private comp_FolioField As String
        
        Private comp_MetodoPagoField As String
        
        Private comp_NoAprobacionField As String
        
        Private comp_AñoAprobacionField As String
        
        ''' <summary>
        ''' First field of the Emisor_ group, which holds RFC, RFCNombreFiscal and a set of address
        ''' members from Calle through Pais.
        ''' </summary>
        Private emisor_RFCField As String
        
        Private emisor_RFCNombreFiscalField As String
        
        Private emisor_CalleField As String
        
        Private emisor_NoInteriorField As String
        
        Private emisor_NoExteriorField As String
        
        Private emisor_ColoniaField As String
        
        Private emisor_CPField As String
        
        Private emisor_CiudadField As String
        
        Private emisor_EstadoField As String
        
        Private emisor_LocalidadField As String
        
        Private emisor_PaisField As String
        
        ''' <summary>
        ''' The Sucursal_ group repeats the Emisor_ address members and adds LugarExpedicion, but it
        ''' has no RFC or RFCNombreFiscal member.
        ''' </summary>
        Private sucursal_CalleField As String
        
        Private sucursal_NoInteriorField As String
        
        Private sucursal_NoExteriorField As String
        
        Private sucursal_ColoniaField As String
        
        Private sucursal_CPField As String
        
        Private sucursal_LugarExpedicionField As String
        
        Private sucursal_CiudadField As String
        
        Private sucursal_EstadoField As String
        
        Private sucursal_LocalidadField As String
        
        Private sucursal_PaisField As String
        
        ''' <summary>
        ''' The Receptor_ group repeats the Emisor_ members, uses NomCliente where Emisor_ has
        ''' RFCNombreFiscal, and adds CuentaPago at the end.
        ''' </summary>
        Private receptor_RFCField As String
        
        Private receptor_NomClienteField As String
        
        Private receptor_CalleField As String
        
        Private receptor_NoInteriorField As String
        
        Private receptor_NoExteriorField As String
        
        Private receptor_ColoniaField As String
        
        Private receptor_CPField As String
        
        Private receptor_CiudadField As String
        
        Private receptor_EstadoField As String
        
        Private receptor_LocalidadField As String
        
        Private receptor_PaisField As String
        
        Private receptor_CuentaPagoField As String
        
        ''' <summary>
        ''' The Enc_ values are strings too, so no arithmetic link between Enc_SubTotal,
        ''' Enc_MontoIVA and Enc_Total is enforced here. Any consistency among them must be kept by
        ''' whoever fills the object.
        ''' </summary>
        Private enc_IVAField As String
        
        Private enc_MontoIVAField As String
        
        Private enc_SubTotalField As String
        
        Private enc_TotalField As String
        
        ''' <summary>
        ''' Property declaration order sets the order of child elements in the serialized XML.
        ''' Reordering or renaming properties in this class therefore changes the message shape the
        ''' service sees.
        ''' </summary>
        Public Property Comp_FechaSQL() As String
            Get
                Return Me.comp_FechaSQLField
            End Get
            Set
                Me.comp_FechaSQLField = value
            End Set
        End Property
        
        Public Property Comp_Serie() As String
            Get
                Return Me.comp_SerieField
            End Get
            Set
                Me.comp_SerieField = value
            End Set
        End Property
        
        Public Property Comp_Folio() As String
            Get
                Return Me.comp_FolioField
            End Get
            Set
                Me.comp_FolioField = value
            End Set
        End Property
        
        Public Property Comp_MetodoPago() As String
            Get
                Return Me.comp_MetodoPagoField
            End Get
            Set
                Me.comp_MetodoPagoField = value
            End Set
        End Property
        
        Public Property Comp_NoAprobacion() As String
            Get
                Return Me.comp_NoAprobacionField
            End Get
            Set
                Me.comp_NoAprobacionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The property name contains ñ, and the serializer writes the element name with that
        ''' character unchanged, so the other side must use exactly the same name.
        ''' </summary>
        Public Property Comp_AñoAprobacion() As String
            Get
                Return Me.comp_AñoAprobacionField
            End Get
            Set
                Me.comp_AñoAprobacionField = value
            End Set
        End Property
        
        Public Property Emisor_RFC() As String
            Get
                Return Me.emisor_RFCField
            End Get
            Set
                Me.emisor_RFCField = value
            End Set
        End Property
        
        Public Property Emisor_RFCNombreFiscal() As String
            Get
                Return Me.emisor_RFCNombreFiscalField
            End Get
            Set
                Me.emisor_RFCNombreFiscalField = value
            End Set
        End Property
        
        Public Property Emisor_Calle() As String
            Get
                Return Me.emisor_CalleField
            End Get
            Set
                Me.emisor_CalleField = value
            End Set
        End Property
        
        Public Property Emisor_NoInterior() As String
            Get
                Return Me.emisor_NoInteriorField
            End Get
            Set
                Me.emisor_NoInteriorField = value
            End Set
        End Property
        
        Public Property Emisor_NoExterior() As String
            Get
                Return Me.emisor_NoExteriorField
            End Get
            Set
                Me.emisor_NoExteriorField = value
            End Set
        End Property
        
        Public Property Emisor_Colonia() As String
            Get
                Return Me.emisor_ColoniaField
            End Get
            Set
                Me.emisor_ColoniaField = value
            End Set
        End Property
        
        Public Property Emisor_CP() As String
            Get
                Return Me.emisor_CPField
            End Get
            Set
                Me.emisor_CPField = value
            End Set
        End Property
        
        Public Property Emisor_Ciudad() As String
            Get
                Return Me.emisor_CiudadField
            End Get
            Set
                Me.emisor_CiudadField = value
            End Set
        End Property
        
        Public Property Emisor_Estado() As String
            Get
                Return Me.emisor_EstadoField
            End Get
            Set
                Me.emisor_EstadoField = value
            End Set
        End Property
        
        Public Property Emisor_Localidad() As String
            Get
                Return Me.emisor_LocalidadField
            End Get
            Set
                Me.emisor_LocalidadField = value
            End Set
        End Property
        
        Public Property Emisor_Pais() As String
            Get
                Return Me.emisor_PaisField
            End Get
            Set
                Me.emisor_PaisField = value
            End Set
        End Property
        
        Public Property Sucursal_Calle() As String
            Get
                Return Me.sucursal_CalleField
            End Get
            Set
                Me.sucursal_CalleField = value
            End Set
        End Property
        
        Public Property Sucursal_NoInterior() As String
            Get
                Return Me.sucursal_NoInteriorField
            End Get
            Set
                Me.sucursal_NoInteriorField = value
            End Set
        End Property
        
        Public Property Sucursal_NoExterior() As String
            Get
                Return Me.sucursal_NoExteriorField
            End Get
            Set
                Me.sucursal_NoExteriorField = value
            End Set
        End Property
        
        Public Property Sucursal_Colonia() As String
            Get
                Return Me.sucursal_ColoniaField
            End Get
            Set
                Me.sucursal_ColoniaField = value
            End Set
        End Property
        
        Public Property Sucursal_CP() As String
            Get
                Return Me.sucursal_CPField
            End Get
            Set
                Me.sucursal_CPField = value
            End Set
        End Property
        
        Public Property Sucursal_LugarExpedicion() As String
            Get
                Return Me.sucursal_LugarExpedicionField
            End Get
            Set
                Me.sucursal_LugarExpedicionField = value
            End Set
        End Property
        
        Public Property Sucursal_Ciudad() As String
            Get
                Return Me.sucursal_CiudadField
            End Get
            Set
                Me.sucursal_CiudadField = value
            End Set
        End Property
        
        Public Property Sucursal_Estado() As String
            Get
                Return Me.sucursal_EstadoField
            End Get
            Set
                Me.sucursal_EstadoField = value
            End Set
        End Property
        
        Public Property Sucursal_Localidad() As String
            Get
                Return Me.sucursal_LocalidadField
            End Get
            Set
                Me.sucursal_LocalidadField = value
            End Set
        End Property
        
        Public Property Sucursal_Pais() As String
            Get
                Return Me.sucursal_PaisField
            End Get
            Set
                Me.sucursal_PaisField = value
            End Set
        End Property
        
        Public Property Receptor_RFC() As String
            Get
                Return Me.receptor_RFCField
            End Get
            Set
                Me.receptor_RFCField = value
            End Set
        End Property
        
        Public Property Receptor_NomCliente() As String
            Get
                Return Me.receptor_NomClienteField
            End Get
            Set
                Me.receptor_NomClienteField = value
            End Set
        End Property
        
        Public Property Receptor_Calle() As String
            Get
                Return Me.receptor_CalleField
            End Get
            Set
                Me.receptor_CalleField = value
            End Set
        End Property
        
        Public Property Receptor_NoInterior() As String
            Get
                Return Me.receptor_NoInteriorField
            End Get
            Set
                Me.receptor_NoInteriorField = value
            End Set
        End Property
        
        Public Property Receptor_NoExterior() As String
            Get
                Return Me.receptor_NoExteriorField
            End Get
            Set
                Me.receptor_NoExteriorField = value
            End Set
        End Property
        
        Public Property Receptor_Colonia() As String
            Get
                Return Me.receptor_ColoniaField
            End Get
            Set
                Me.receptor_ColoniaField = value
            End Set
        End Property
        
        Public Property Receptor_CP() As String
            Get
                Return Me.receptor_CPField
            End Get
            Set
                Me.receptor_CPField = value
            End Set
        End Property
        
        Public Property Receptor_Ciudad() As String
            Get
                Return Me.receptor_CiudadField
            End Get
            Set
                Me.receptor_CiudadField = value
            End Set
        End Property
        
        Public Property Receptor_Estado() As String
            Get
                Return Me.receptor_EstadoField
            End Get
            Set
                Me.receptor_EstadoField = value
            End Set
        End Property
        
        Public Property Receptor_Localidad() As String
            Get
                Return Me.receptor_LocalidadField
            End Get
            Set
                Me.receptor_LocalidadField = value
            End Set
        End Property
        
        Public Property Receptor_Pais() As String
            Get
                Return Me.receptor_PaisField
            End Get
            Set
                Me.receptor_PaisField = value
            End Set
        End Property
        
        Public Property Receptor_CuentaPago() As String
            Get
                Return Me.receptor_CuentaPagoField
            End Get
            Set
                Me.receptor_CuentaPagoField = value
            End Set
        End Property
        
        Public Property Enc_IVA() As String
            Get
                Return Me.enc_IVAField
            End Get
            Set
                Me.enc_IVAField = value
            End Set
        End Property
        
        Public Property Enc_MontoIVA() As String
            Get
                Return Me.enc_MontoIVAField
            End Get
            Set
                Me.enc_MontoIVAField = value
            End Set
        End Property
        
        Public Property Enc_SubTotal() As String
            Get
                Return Me.enc_SubTotalField
            End Get
            Set
                Me.enc_SubTotalField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Enc_Total is the last property declared, so it is the final child element written for a
        ''' clsFacturas.
        ''' </summary>
        Public Property Enc_Total() As String
            Get
                Return Me.enc_TotalField
            End Get
            Set
                Me.enc_TotalField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Two-member record used as the element type of DatosFacturas2, DatosFacturas3 and
    ''' DatosFacturas4 in clsDatosGraficas. Here Tipo is a String, while clsFacEmitir has an Integer
    ''' Tipo. The two types are not interchangeable even though they share member names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsFacEmitir2
        
        Private tipoField As String
        
        ''' <summary>
        ''' Cantidad is a value type, so the serializer always writes it, and it reads back as 0
        ''' when the element is absent. A missing value and a real 0 therefore look the same after
        ''' reading.
        ''' </summary>
        Private cantidadField As Integer
        
        Public Property Tipo() As String
            Get
                Return Me.tipoField
            End Get
            Set
                Me.tipoField = value
            End Set
        End Property
        
        Public Property Cantidad() As Integer
            Get
                Return Me.cantidadField
            End Get
            Set
                Me.cantidadField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Container that groups four arrays in one object. The first array holds clsFacEmitir items
    ''' and the other three hold clsFacEmitir2 items. Each array is written as a wrapper element
    ''' named after its property, with one child per item; a Nothing array is left out entirely.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsDatosGraficas
        
        ''' <summary>
        ''' None of the four arrays is derived from another. Each is set on its own and may be
        ''' Nothing while the others are populated.
        ''' </summary>
        Private datosFacturasField() As clsFacEmitir
        
        Private datosFacturas2Field() As clsFacEmitir2
        
        Private datosFacturas3Field() As clsFacEmitir2
        
        Private datosFacturas4Field() As clsFacEmitir2
        
        ''' <summary>
        ''' The getter returns the stored array reference, not a copy. Changes made to its items
        ''' through this property are visible to anyone else holding the same object.
        ''' </summary>
        Public Property DatosFacturas() As clsFacEmitir()
            Get
                Return Me.datosFacturasField
            End Get
            Set
                Me.datosFacturasField = value
            End Set
        End Property
        
        Public Property DatosFacturas2() As clsFacEmitir2()
            Get
                Return Me.datosFacturas2Field
            End Get
            Set
                Me.datosFacturas2Field = value
            End Set
        End Property
        
        Public Property DatosFacturas3() As clsFacEmitir2()
            Get
                Return Me.datosFacturas3Field
            End Get
            Set
                Me.datosFacturas3Field = value
            End Set
        End Property
        
        Public Property DatosFacturas4() As clsFacEmitir2()
            Get
                Return Me.datosFacturas4Field
            End Get
            Set
                Me.datosFacturas4Field = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Three-member record that the ObtieneFacturasXEmitir completion returns as an array and that
    ''' clsDatosGraficas.DatosFacturas also stores. Cantidad and Tipo are Integers, so both are
    ''' always serialized and default to 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsFacEmitir
        
        ''' <summary>
        ''' RFC is the only reference-type member. An item with RFC unset is written with just
        ''' Cantidad and Tipo.
        ''' </summary>
        Private rFCField As String
        
        Private cantidadField As Integer
        
        Private tipoField As Integer
        
        Public Property RFC() As String
            Get
                Return Me.rFCField
            End Get
            Set
                Me.rFCField = value
            End Set
        End Property
        
        Public Property Cantidad() As Integer
            Get
                Return Me.cantidadField
            End Get
            Set
                Me.cantidadField = value
            End Set
        End Property
        
        Public Property Tipo() As Integer
            Get
                Return Me.tipoField
            End Get
            Set
                Me.tipoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Single entry in the Facturas array of clsRevision. LetraFolio and Numero are separate
    ''' members, so any combined identifier has to be built outside this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsFacturasRevision
        
        Private rFCField As String
        
        Private letraFolioField As String
        
        Private numeroField As Integer
        
        ''' <summary>
        ''' XML is an ordinary String. Markup placed in it is escaped on serialization and unescaped
        ''' on reading, so callers get back the same text they stored, not a parsed document.
        ''' </summary>
        Private xMLField As String
        
        ''' <summary>
        ''' Fecha is a value type: an unset Fecha is sent as DateTime.MinValue. The serializer
        ''' writes it in xs:dateTime form, so whether an offset appears depends on the Kind of the
        ''' assigned value.
        ''' </summary>
        Private fechaField As Date
        
        Public Property RFC() As String
            Get
                Return Me.rFCField
            End Get
            Set
                Me.rFCField = value
            End Set
        End Property
        
        Public Property LetraFolio() As String
            Get
                Return Me.letraFolioField
            End Get
            Set
                Me.letraFolioField = value
            End Set
        End Property
        
        Public Property Numero() As Integer
            Get
                Return Me.numeroField
            End Get
            Set
                Me.numeroField = value
            End Set
        End Property
        
        Public Property XML() As String
            Get
                Return Me.xMLField
            End Get
            Set
                Me.xMLField = value
            End Set
        End Property
        
        Public Property Fecha() As Date
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Single object, not an array, that both the ObtieneFacturas8 and ObtieneFacturasR completions
    ''' return. It pairs two Integer members with an array of clsFacturasRevision.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsRevision
        
        Private tipoField As Integer
        
        ''' <summary>
        ''' Cantidad is stored independently, and nothing here keeps it equal to Facturas.Length.
        ''' For example, Cantidad 5 with a three-item Facturas array is a valid object, so readers
        ''' should not assume the two match.
        ''' </summary>
        Private cantidadField As Integer
        
        ''' <summary>
        ''' A Nothing array is omitted from the XML, while an empty array is written as an empty
        ''' wrapper element. After reading, an absent element leaves Nothing, so check for Nothing
        ''' before using Length.
        ''' </summary>
        Private facturasField() As clsFacturasRevision
        
        Public Property Tipo() As Integer
            Get
                Return Me.tipoField
            End Get
            Set
                Me.tipoField = value
            End Set
        End Property
        
        Public Property Cantidad() As Integer
            Get
                Return Me.cantidadField
            End Get
            Set
                Me.cantidadField = value
            End Set
        End Property
        
        Public Property Facturas() As clsFacturasRevision()
            Get
                Return Me.facturasField
            End Get
            Set
                Me.facturasField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Two-member record that the ObtieneDatosMonitor completion returns as an array. Total is an
    ''' Integer, so it is always present and defaults to 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsDatos
        
        Private razonSocialField As String
        
        Private totalField As Integer
        
        Public Property RazonSocial() As String
            Get
                Return Me.razonSocialField
            End Get
            Set
                Me.razonSocialField = value
            End Set
        End Property
        
        Public Property Total() As Integer
            Get
                Return Me.totalField
            End Get
            Set
                Me.totalField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Record that the ServiciosV2 completion returns as an array. It holds a Servicio string, two
    ''' parallel sets of Server, Usuario, Password and RutaLog members suffixed 1 and 2, and an
    ''' Activo flag. Nothing here requires the second set to be filled, and each string left as
    ''' Nothing is simply omitted from the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Class clsServicio
        
        Private servicioField As String
        
        Private server1Field As String
        
        Private usuario1Field As String
        
        ''' <summary>
        ''' Password1, and Password2 below, are ordinary string members. Like every other field,
        ''' each is serialized as element text.
        ''' </summary>
        Private password1Field As String
        
        Private rutaLog1Field As String
        
        Private server2Field As String
        
        Private usuario2Field As String
        
        Private password2Field As String
        
        Private rutaLog2Field As String
        
        ''' <summary>
        ''' A Boolean defaults to False. An object built without setting Activo is sent with Activo
        ''' False, and a reply that lacks the element also reads as False.
        ''' </summary>
        Private activoField As Boolean
        
        Public Property Servicio() As String
            Get
                Return Me.servicioField
            End Get
            Set
                Me.servicioField = value
            End Set
        End Property
        
        Public Property Server1() As String
            Get
                Return Me.server1Field
            End Get
            Set
                Me.server1Field = value
            End Set
        End Property
        
        Public Property Usuario1() As String
            Get
                Return Me.usuario1Field
            End Get
            Set
                Me.usuario1Field = value
            End Set
        End Property
        
        Public Property Password1() As String
            Get
                Return Me.password1Field
            End Get
            Set
                Me.password1Field = value
            End Set
        End Property
        
        Public Property RutaLog1() As String
            Get
                Return Me.rutaLog1Field
            End Get
            Set
                Me.rutaLog1Field = value
            End Set
        End Property
        
        Public Property Server2() As String
            Get
                Return Me.server2Field
            End Get
            Set
                Me.server2Field = value
            End Set
        End Property
        
        Public Property Usuario2() As String
            Get
                Return Me.usuario2Field
            End Get
            Set
                Me.usuario2Field = value
            End Set
        End Property
        
        Public Property Password2() As String
            Get
                Return Me.password2Field
            End Get
            Set
                Me.password2Field = value
            End Set
        End Property
        
        Public Property RutaLog2() As String
            Get
                Return Me.rutaLog2Field
            End Get
            Set
                Me.rutaLog2Field = value
            End Set
        End Property
        
        Public Property Activo() As Boolean
            Get
                Return Me.activoField
            End Get
            Set
                Me.activoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the outcome of an asynchronous ServiciosV2 call to the handler. Error, Cancelled and
    ''' UserState come from the AsyncCompletedEventArgs base; this class adds only the typed Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ServiciosV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values of the call, kept as Object. Only the first element is ever read, by
        ''' Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only code in the same assembly can create these arguments.
        ''' Code outside the assembly can read them but cannot construct them.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' Passing exception, cancelled and userState to the base is what lets
            ' RaiseExceptionIfNecessary and UserState report the call's status later.
            MyBase.New(exception, cancelled, userState)
            ' Stores the caller's array reference directly, without copying it.
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result after a failed or cancelled call throws instead of returning data.
        ''' Handlers that want to branch without exceptions should test Error and Cancelled first.
        ''' </summary>
        Public ReadOnly Property Result() As clsServicio()
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled. Execution reaches the cast only
                ' when neither applies.
                Me.RaiseExceptionIfNecessary
                ' Casts the first result to a clsServicio array. A Nothing first element yields
                ' Nothing, and an empty results array would throw IndexOutOfRangeException.
                Return CType(Me.results(0),clsServicio())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EstadoServicioV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Unwraps the result the same way as ServiciosV2CompletedEventArgs, but converts the first
        ''' result to Estados. EstadoServicioCompletedEventArgs further down returns the same type.
        ''' </summary>
        Public ReadOnly Property Result() As Estados
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Estados)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' IniciarServicioV2, DetenerServicioV2 and BorrarTODOSARCHIVOSV2 share this exact shape and
    ''' all return a String. Handlers cannot tell these operations apart by result type, only by
    ''' which wrapper they receive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IniciarServicioV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' CType from Object to String gives Nothing when the first element is Nothing, so
                ' an absent return value reaches the handler as Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DetenerServicioV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BorrarTODOSARCHIVOSV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ArchivosLogV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Result is a String array returned as stored. A handler that modifies it modifies the
        ''' same instance that every later read of Result returns.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtenerArchivoV2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the first result as a Byte array without decoding it or checking its length. A
        ''' Nothing element comes back as Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The InsertaServicio wrapper here and the ModificaServicio wrapper after it both yield a
    ''' Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class InsertaServicioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' Converting to Boolean through CType turns a Nothing first element into False, so
                ' a missing value cannot be told from a False reply.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ModificaServicioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class EstadoServicioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Counterpart without V2 that returns the same Estados type as
        ''' EstadoServicioV2CompletedEventArgs. Code that handles one can read the other's Result
        ''' the same way.
        ''' </summary>
        Public ReadOnly Property Result() As Estados
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Estados)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The IniciarServicio, BorrarArchivos and DetenerServicio wrappers all unwrap a String as the
    ''' first result, exactly like their V2 counterparts above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class IniciarServicioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class BorrarArchivosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DetenerServicioCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtieneFacturasXEmitirCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns clsFacEmitir items, the same type that clsDatosGraficas.DatosFacturas stores.
        ''' Items can move between the two without conversion.
        ''' </summary>
        Public ReadOnly Property Result() As clsFacEmitir()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsFacEmitir())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtieneDatosMonitorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the first result as a clsDatos array, or Nothing when that element is Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As clsDatos()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsDatos())
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtieneFacturasXEnviarCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The ObtieneFacturasXEnviar wrapper here and the ObtieneErrores wrapper after it both
        ''' yield a single Integer.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' CType to Integer turns a Nothing first element into 0, so an absent value reads
                ' as 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtieneErroresCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtieneFacturas8CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns one clsRevision, or Nothing when the first element is Nothing. Handlers should
        ''' check for Nothing before reading Facturas.
        ''' </summary>
        Public ReadOnly Property Result() As clsRevision
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsRevision)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ObtieneFacturasRCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As clsRevision
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),clsRevision)
            End Get
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ServiciosCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This wrapper returns a String array, while ServiciosV2CompletedEventArgs returns
        ''' clsServicio records. Moving a handler from one to the other changes the element type it
        ''' receives.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' If the first element is not a String array, reading Result raises
                ' InvalidCastException.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
End Namespace
