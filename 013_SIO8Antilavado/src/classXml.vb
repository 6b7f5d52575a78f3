' Object model that XmlSerializer maps to and from an aviso XML document, every class bound by
' XmlTypeAttribute to the same XML namespace. aviso_type is the top and nests persona_aviso_type,
' dueno_beneficiario_type, alerta_type and modificatorio_type, which nest the person, address and
' telephone types below them. Every property just passes its private backing field through, so
' values, dates included, stay plain strings with no check on get or set. The three Item
' properties model XML choices: when writing, the serializer takes the element name from the
' runtime type of the stored object, and when reading it takes the type from the element name.
Imports System.Xml
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class persona_moral_simple_type

  ''' <summary>
  ''' Reduced company record, used as the persona_moral choice of tipo_persona_simple_type; compared
  ''' with persona_moral_type it lacks giro_mercantil and representante_apoderado. A property left
  ''' as Nothing is omitted from the XML, while an empty string still produces an empty element.
  ''' </summary>
  Private denominacion_razonField As String

  ''' <summary>
  ''' Dates are kept as String, so the serializer writes the text exactly as assigned and parses
  ''' nothing on read; formatting a date, for example to 2015-03-01, is up to the caller.
  ''' </summary>
  Private fecha_constitucionField As String

  ''' <summary>
  ''' rfc here and in the other types is a free string: no length or pattern check runs, and any
  ''' text set is written.
  ''' </summary>
  Private rfcField As String

  ''' <summary>
  ''' Every class here is Partial, so another declaration can add members without editing these, and
  ''' Serializable, which lets binary serialization copy the private fields directly.
  ''' </summary>
  Private pais_nacionalidadField As String

  '''<comentarios/>
  Public Property denominacion_razon() As String
    Get
      ' DebuggerStepThroughAttribute on the class makes the debugger step over accessors like this
      ' one.
      Return Me.denominacion_razonField
    End Get
    Set(ByVal value As String)
      Me.denominacion_razonField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property fecha_constitucion() As String
    Get
      Return Me.fecha_constitucionField
    End Get
    Set(ByVal value As String)
      Me.fecha_constitucionField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property rfc() As String
    Get
      Return Me.rfcField
    End Get
    Set(ByVal value As String)
      Me.rfcField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property pais_nacionalidad() As String
    Get
      ' pais_nacionalidad is free text; nothing checks it against a list of countries.
      Return Me.pais_nacionalidadField
    End Get
    Set(ByVal value As String)
      Me.pais_nacionalidadField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class persona_fisica_simple_type

  ''' <summary>
  ''' Individual record for the persona_fisica choice of tipo_persona_simple_type; it has the same
  ''' elements as persona_fisica_type except actividad_economica.
  ''' </summary>
  Private nombreField As String

  Private apellido_paternoField As String

  Private apellido_maternoField As String

  ''' <summary>
  ''' As with fecha_constitucion, a value such as 1980-05-17 is written unchanged as element text.
  ''' </summary>
  Private fecha_nacimientoField As String

  Private rfcField As String

  Private curpField As String

  ''' <summary>
  ''' The serializer emits child elements in member declaration order here, so pais_nacionalidad
  ''' follows curp; moving a property declaration changes the element order of the output.
  ''' </summary>
  Private pais_nacionalidadField As String

  '''<comentarios/>
  Public Property nombre() As String
    Get
      Return Me.nombreField
    End Get
    Set(ByVal value As String)
      Me.nombreField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property apellido_paterno() As String
    Get
      Return Me.apellido_paternoField
    End Get
    Set(ByVal value As String)
      Me.apellido_paternoField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property apellido_materno() As String
    Get
      Return Me.apellido_maternoField
    End Get
    Set(ByVal value As String)
      Me.apellido_maternoField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property fecha_nacimiento() As String
    Get
      Return Me.fecha_nacimientoField
    End Get
    Set(ByVal value As String)
      Me.fecha_nacimientoField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property rfc() As String
    Get
      Return Me.rfcField
    End Get
    Set(ByVal value As String)
      Me.rfcField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property curp() As String
    Get
      Return Me.curpField
    End Get
    Set(ByVal value As String)
      Me.curpField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property pais_nacionalidad() As String
    Get
      Return Me.pais_nacionalidadField
    End Get
    Set(ByVal value As String)
      Me.pais_nacionalidadField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class tipo_persona_simple_type

  ''' <summary>
  ''' Holds one of three objects; the runtime type alone decides which choice it is, since no
  ''' separate discriminator field exists.
  ''' </summary>
  Private itemField As Object

  '''<comentarios/>
  <System.Xml.Serialization.XmlElementAttribute("fideicomiso", GetType(fideicomiso_simple_type)), _
   System.Xml.Serialization.XmlElementAttribute("persona_moral", GetType(persona_moral_simple_type)), _
   System.Xml.Serialization.XmlElementAttribute("persona_fisica", GetType(persona_fisica_simple_type))> _
  Public Property Item() As Object
    Get
      ' After reading XML, test the value with TypeOf ... Is before casting; Nothing means no
      ' choice element was present.
      Return Me.itemField
    End Get
    Set(ByVal value As Object)
      ' Any Object is accepted here; a type other than the three listed makes
      ' XmlSerializer.Serialize throw InvalidOperationException, so a wrong assignment only shows
      ' up when writing.
      Me.itemField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class dueno_beneficiario_type

  ''' <summary>
  ''' A beneficiary is written as dueno_beneficiario containing tipo_persona containing one
  ''' fideicomiso, persona_moral or persona_fisica element, using the simple person types instead of
  ''' the fuller ones of persona_aviso_type.
  ''' </summary>
  Private tipo_personaField As tipo_persona_simple_type

  '''<comentarios/>
  Public Property tipo_persona() As tipo_persona_simple_type
    Get
      ' A dueno_beneficiario_type with this left Nothing serializes as an empty dueno_beneficiario
      ' element.
      Return Me.tipo_personaField
    End Get
    Set(ByVal value As tipo_persona_simple_type)
      Me.tipo_personaField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class telefono_type

  ''' <summary>
  ''' Contact data for persona_aviso_type; the three strings are independent, so any of them left
  ''' Nothing just drops its element, and an e-mail can be sent without a phone number.
  ''' </summary>
  Private clave_paisField As String

  Private numero_telefonoField As String

  Private correo_electronicoField As String

  '''<comentarios/>
  Public Property clave_pais() As String
    Get
      ' clave_pais and numero_telefono are separate strings; nothing joins or validates them here.
      Return Me.clave_paisField
    End Get
    Set(ByVal value As String)
      Me.clave_paisField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property numero_telefono() As String
    Get
      Return Me.numero_telefonoField
    End Get
    Set(ByVal value As String)
      Me.numero_telefonoField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property correo_electronico() As String
    Get
      Return Me.correo_electronicoField
    End Get
    Set(ByVal value As String)
      Me.correo_electronicoField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class extranjero_type

  ''' <summary>
  ''' Address form for the extranjero choice of tipo_domicilio_type; it adds pais, estado_provincia
  ''' and ciudad_poblacion ahead of the street-level elements it shares by name with nacional_type.
  ''' </summary>
  Private paisField As String

  Private estado_provinciaField As String

  Private ciudad_poblacionField As String

  Private coloniaField As String

  Private calleField As String

  ''' <summary>
  ''' Street numbers are text, so values such as 12-B or S/N are accepted as they are.
  ''' </summary>
  Private numero_exteriorField As String

  Private numero_interiorField As String

  ''' <summary>
  ''' Postal code kept as text so leading zeros survive; 01000 stored as a number would come out as
  ''' 1000.
  ''' </summary>
  Private codigo_postalField As String

  '''<comentarios/>
  Public Property pais() As String
    Get
      Return Me.paisField
    End Get
    Set(ByVal value As String)
      Me.paisField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property estado_provincia() As String
    Get
      ' estado_provincia and ciudad_poblacion are free text; no list of values is checked.
      Return Me.estado_provinciaField
    End Get
    Set(ByVal value As String)
      Me.estado_provinciaField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property ciudad_poblacion() As String
    Get
      Return Me.ciudad_poblacionField
    End Get
    Set(ByVal value As String)
      Me.ciudad_poblacionField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property colonia() As String
    Get
      Return Me.coloniaField
    End Get
    Set(ByVal value As String)
      Me.coloniaField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property calle() As String
    Get
      Return Me.calleField
    End Get
    Set(ByVal value As String)
      Me.calleField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property numero_exterior() As String
    Get
      Return Me.numero_exteriorField
    End Get
    Set(ByVal value As String)
      Me.numero_exteriorField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property numero_interior() As String
    Get
      Return Me.numero_interiorField
    End Get
    Set(ByVal value As String)
      Me.numero_interiorField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property codigo_postal() As String
    Get
      Return Me.codigo_postalField
    End Get
    Set(ByVal value As String)
      Me.codigo_postalField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class nacional_type

  ''' <summary>
  ''' Domestic address form with only the street-level elements; no country, state or city element
  ''' exists in it.
  ''' </summary>
  Private coloniaField As String

  Private calleField As String

  Private numero_exteriorField As String

  Private numero_interiorField As String

  ''' <summary>
  ''' Same String handling as extranjero_type.codigo_postal, so both address choices keep leading
  ''' zeros.
  ''' </summary>
  Private codigo_postalField As String

  '''<comentarios/>
  Public Property colonia() As String
    Get
      Return Me.coloniaField
    End Get
    Set(ByVal value As String)
      Me.coloniaField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property calle() As String
    Get
      Return Me.calleField
    End Get
    Set(ByVal value As String)
      Me.calleField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property numero_exterior() As String
    Get
      Return Me.numero_exteriorField
    End Get
    Set(ByVal value As String)
      Me.numero_exteriorField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property numero_interior() As String
    Get
      Return Me.numero_interiorField
    End Get
    Set(ByVal value As String)
      Me.numero_interiorField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property codigo_postal() As String
    Get
      Return Me.codigo_postalField
    End Get
    Set(ByVal value As String)
      Me.codigo_postalField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class tipo_domicilio_type

  ''' <summary>
  ''' Choice between the two address forms: storing a nacional_type writes a nacional element, an
  ''' extranjero_type writes extranjero, and reading maps the element name back to the type.
  ''' </summary>
  Private itemField As Object

  '''<comentarios/>
  <System.Xml.Serialization.XmlElementAttribute("nacional", GetType(nacional_type)), _
   System.Xml.Serialization.XmlElementAttribute("extranjero", GetType(extranjero_type))> _
  Public Property Item() As Object
    Get
      Return Me.itemField
    End Get
    Set(ByVal value As Object)
      ' With Nothing stored and the wrapper itself present, the output is an empty tipo_domicilio
      ' element.
      Me.itemField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class fideicomiso_type

  ''' <summary>
  ''' Trust record for the fideicomiso choice of tipo_persona_type; apoderado_delegado reuses
  ''' representante_apoderado_type, the same shape persona_moral_type uses for its representative.
  ''' </summary>
  Private denominacion_razonField As String

  Private rfcField As String

  Private identificador_fideicomisoField As String

  ''' <summary>
  ''' A Nothing value drops the whole apoderado_delegado element; because the getter hands back the
  ''' stored instance, one object assigned to two parents is shared and edits show in both.
  ''' </summary>
  Private apoderado_delegadoField As representante_apoderado_type

  '''<comentarios/>
  Public Property denominacion_razon() As String
    Get
      Return Me.denominacion_razonField
    End Get
    Set(ByVal value As String)
      Me.denominacion_razonField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property rfc() As String
    Get
      Return Me.rfcField
    End Get
    Set(ByVal value As String)
      Me.rfcField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property identificador_fideicomiso() As String
    Get
      ' identificador_fideicomiso is text, so an identifier with leading zeros or letters is kept
      ' exactly.
      Return Me.identificador_fideicomisoField
    End Get
    Set(ByVal value As String)
      Me.identificador_fideicomisoField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property apoderado_delegado() As representante_apoderado_type
    Get
      Return Me.apoderado_delegadoField
    End Get
    Set(ByVal value As representante_apoderado_type)
      Me.apoderado_delegadoField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class representante_apoderado_type

  ''' <summary>
  ''' Person fields shared by company representatives and trust delegates; unlike the persona_fisica
  ''' types it has no pais_nacionalidad element.
  ''' </summary>
  Private nombreField As String

  Private apellido_paternoField As String

  Private apellido_maternoField As String

  Private fecha_nacimientoField As String

  Private rfcField As String

  Private curpField As String

  '''<comentarios/>
  Public Property nombre() As String
    Get
      ' nombre, apellido_paterno and apellido_materno are separate elements; the caller splits a
      ' full name, since nothing here does.
      Return Me.nombreField
    End Get
    Set(ByVal value As String)
      Me.nombreField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property apellido_paterno() As String
    Get
      Return Me.apellido_paternoField
    End Get
    Set(ByVal value As String)
      Me.apellido_paternoField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property apellido_materno() As String
    Get
      Return Me.apellido_maternoField
    End Get
    Set(ByVal value As String)
      Me.apellido_maternoField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property fecha_nacimiento() As String
    Get
      Return Me.fecha_nacimientoField
    End Get
    Set(ByVal value As String)
      ' fecha_nacimiento follows the same text-only date handling as the other types.
      Me.fecha_nacimientoField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property rfc() As String
    Get
      Return Me.rfcField
    End Get
    Set(ByVal value As String)
      Me.rfcField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property curp() As String
    Get
      Return Me.curpField
    End Get
    Set(ByVal value As String)
      Me.curpField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class persona_moral_type

  ''' <summary>
  ''' Full company record for the persona_moral choice of tipo_persona_type; it adds giro_mercantil
  ''' and a nested representante_apoderado element to the fields of persona_moral_simple_type.
  ''' </summary>
  Private denominacion_razonField As String

  Private fecha_constitucionField As String

  Private rfcField As String

  Private pais_nacionalidadField As String

  Private giro_mercantilField As String

  ''' <summary>
  ''' Written as a nested representante_apoderado element holding the person fields; Nothing omits
  ''' it.
  ''' </summary>
  Private representante_apoderadoField As representante_apoderado_type

  '''<comentarios/>
  Public Property denominacion_razon() As String
    Get
      Return Me.denominacion_razonField
    End Get
    Set(ByVal value As String)
      Me.denominacion_razonField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property fecha_constitucion() As String
    Get
      Return Me.fecha_constitucionField
    End Get
    Set(ByVal value As String)
      Me.fecha_constitucionField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property rfc() As String
    Get
      Return Me.rfcField
    End Get
    Set(ByVal value As String)
      Me.rfcField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property pais_nacionalidad() As String
    Get
      Return Me.pais_nacionalidadField
    End Get
    Set(ByVal value As String)
      Me.pais_nacionalidadField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property giro_mercantil() As String
    Get
      Return Me.giro_mercantilField
    End Get
    Set(ByVal value As String)
      ' giro_mercantil is a free string; no code list is checked here.
      Me.giro_mercantilField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property representante_apoderado() As representante_apoderado_type
    Get
      Return Me.representante_apoderadoField
    End Get
    Set(ByVal value As representante_apoderado_type)
      Me.representante_apoderadoField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class persona_fisica_type

  ''' <summary>
  ''' Full individual record; its only element beyond persona_fisica_simple_type is
  ''' actividad_economica, which is written last.
  ''' </summary>
  Private nombreField As String

  Private apellido_paternoField As String

  Private apellido_maternoField As String

  Private fecha_nacimientoField As String

  Private rfcField As String

  Private curpField As String

  Private pais_nacionalidadField As String

  Private actividad_economicaField As String

  '''<comentarios/>
  Public Property nombre() As String
    Get
      Return Me.nombreField
    End Get
    Set(ByVal value As String)
      Me.nombreField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property apellido_paterno() As String
    Get
      Return Me.apellido_paternoField
    End Get
    Set(ByVal value As String)
      Me.apellido_paternoField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property apellido_materno() As String
    Get
      Return Me.apellido_maternoField
    End Get
    Set(ByVal value As String)
      Me.apellido_maternoField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property fecha_nacimiento() As String
    Get
      Return Me.fecha_nacimientoField
    End Get
    Set(ByVal value As String)
      Me.fecha_nacimientoField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property rfc() As String
    Get
      Return Me.rfcField
    End Get
    Set(ByVal value As String)
      Me.rfcField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property curp() As String
    Get
      Return Me.curpField
    End Get
    Set(ByVal value As String)
      Me.curpField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property pais_nacionalidad() As String
    Get
      Return Me.pais_nacionalidadField
    End Get
    Set(ByVal value As String)
      Me.pais_nacionalidadField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property actividad_economica() As String
    Get
      Return Me.actividad_economicaField
    End Get
    Set(ByVal value As String)
      ' actividad_economica is a free string with no value list checked here.
      Me.actividad_economicaField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class tipo_persona_type

  ''' <summary>
  ''' Same choice pattern as tipo_persona_simple_type, but only the full types are listed: storing a
  ''' persona_moral_simple_type here fails at serialization even though it would use the same
  ''' element name.
  ''' </summary>
  Private itemField As Object

  '''<comentarios/>
  <System.Xml.Serialization.XmlElementAttribute("persona_fisica", GetType(persona_fisica_type)), _
   System.Xml.Serialization.XmlElementAttribute("persona_moral", GetType(persona_moral_type)), _
   System.Xml.Serialization.XmlElementAttribute("fideicomiso", GetType(fideicomiso_type))> _
  Public Property Item() As Object
    Get
      Return Me.itemField
    End Get
    Set(ByVal value As Object)
      Me.itemField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class persona_aviso_type

  ''' <summary>
  ''' Describes one party of the aviso through three child elements, person choice, address choice
  ''' and contact data, each omitted when Nothing.
  ''' </summary>
  Private tipo_personaField As tipo_persona_type

  Private tipo_domicilioField As tipo_domicilio_type

  Private telefonoField As telefono_type

  '''<comentarios/>
  Public Property tipo_persona() As tipo_persona_type
    Get
      Return Me.tipo_personaField
    End Get
    Set(ByVal value As tipo_persona_type)
      ' In this context the element names persona_fisica, persona_moral and fideicomiso always
      ' read into the full types.
      Me.tipo_personaField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property tipo_domicilio() As tipo_domicilio_type
    Get
      Return Me.tipo_domicilioField
    End Get
    Set(ByVal value As tipo_domicilio_type)
      Me.tipo_domicilioField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property telefono() As telefono_type
    Get
      ' telefono is a single object, so a party carries at most one telephone block.
      Return Me.telefonoField
    End Get
    Set(ByVal value As telefono_type)
      Me.telefonoField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class alerta_type

  ''' <summary>
  ''' Two free strings; tipo_alerta is not limited to any list of values here, so checking it is the
  ''' caller's task.
  ''' </summary>
  Private tipo_alertaField As String

  Private descripcion_alertaField As String

  '''<comentarios/>
  Public Property tipo_alerta() As String
    Get
      Return Me.tipo_alertaField
    End Get
    Set(ByVal value As String)
      Me.tipo_alertaField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property descripcion_alerta() As String
    Get
      Return Me.descripcion_alertaField
    End Get
    Set(ByVal value As String)
      Me.descripcion_alertaField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class modificatorio_type

  ''' <summary>
  ''' Used by aviso_type.modificatorio; when that property is Nothing, no modificatorio element
  ''' appears in the aviso.
  ''' </summary>
  Private folio_modificacionField As String

  Private descripcion_modificacionField As String

  '''<comentarios/>
  Public Property folio_modificacion() As String
    Get
      ' folio_modificacion is text, so a folio keeps any leading zeros or separators.
      Return Me.folio_modificacionField
    End Get
    Set(ByVal value As String)
      Me.folio_modificacionField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property descripcion_modificacion() As String
    Get
      Return Me.descripcion_modificacionField
    End Get
    Set(ByVal value As String)
      Me.descripcion_modificacionField = value
    End Set
  End Property
End Class

'''<comentarios/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.0.30319.1"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class aviso_type

  ''' <summary>
  ''' Top of the model: each scalar or single object becomes one child element, while the three
  ''' arrays below use two different layouts.
  ''' </summary>
  Private referencia_avisoField As String

  Private modificatorioField As modificatorio_type

  ''' <summary>
  ''' prioridad is plain text; no range or list is enforced here.
  ''' </summary>
  Private prioridadField As String

  Private alertaField As alerta_type

  ''' <summary>
  ''' XmlElementAttribute on an array flattens it: each entry becomes its own persona_aviso element
  ''' directly inside aviso, so two entries give two sibling persona_aviso elements and no wrapper.
  ''' </summary>
  Private persona_avisoField() As persona_aviso_type

  ''' <summary>
  ''' Same flat layout; Nothing or an empty array writes no dueno_beneficiario element at all.
  ''' </summary>
  Private dueno_beneficiarioField() As dueno_beneficiario_type

  ''' <summary>
  ''' XmlArrayItemAttribute wraps this array instead: one detalle_operaciones element holding a
  ''' datos_operacion element per entry; with IsNullable False, a Nothing entry is skipped rather
  ''' than written as a nil element.
  ''' </summary>
  Private detalle_operacionesField() As datos_operacion_type

  '''<comentarios/>
  Public Property referencia_aviso() As String
    Get
      Return Me.referencia_avisoField
    End Get
    Set(ByVal value As String)
      ' referencia_aviso is text written unchanged as the first child element of aviso.
      Me.referencia_avisoField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property modificatorio() As modificatorio_type
    Get
      Return Me.modificatorioField
    End Get
    Set(ByVal value As modificatorio_type)
      Me.modificatorioField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property prioridad() As String
    Get
      Return Me.prioridadField
    End Get
    Set(ByVal value As String)
      Me.prioridadField = value
    End Set
  End Property

  '''<comentarios/>
  Public Property alerta() As alerta_type
    Get
      ' alerta is a single object, so one aviso carries at most one alert.
      Return Me.alertaField
    End Get
    Set(ByVal value As alerta_type)
      Me.alertaField = value
    End Set
  End Property

  '''<comentarios/>
  <System.Xml.Serialization.XmlElementAttribute("persona_aviso")> _
  Public Property persona_aviso() As persona_aviso_type()
    Get
      ' Returns the stored array itself, so changing an entry through it changes the aviso; .NET
      ' arrays are fixed size, so adding a party means building a new array and assigning it
      ' through the setter.
      Return Me.persona_avisoField
    End Get
    Set(ByVal value As persona_aviso_type())
      Me.persona_avisoField = value
    End Set
  End Property

  '''<comentarios/>
  <System.Xml.Serialization.XmlElementAttribute("dueno_beneficiario")> _
  Public Property dueno_beneficiario() As dueno_beneficiario_type()
    Get
      ' Same reference handling as persona_aviso: the caller's array is stored and returned
      ' without copying.
      Return Me.dueno_beneficiarioField
    End Get
    Set(ByVal value As dueno_beneficiario_type())
      Me.dueno_beneficiarioField = value
    End Set
  End Property

  '''<comentarios/>
  <System.Xml.Serialization.XmlArrayItemAttribute("datos_operacion", IsNullable:=False)> _
  Public Property detalle_operaciones() As datos_operacion_type()
    Get
      Return Me.detalle_operacionesField
    End Get
    Set(ByVal value As datos_operacion_type())
      ' On reading, the serializer builds the array and assigns it through this setter.
      Me.detalle_operacionesField = value
    End Set
  End Property
End Class
