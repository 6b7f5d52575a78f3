' Holds the data a client exchanges with an XML web service: each class is a plain container whose
' public read-write properties XmlSerializer writes and reads as XML elements in one shared
' namespace, with no validation between the wire and the fields. Several types nest others as
' arrays: Actualizaciones holds Archivo items, PermisosEspeciales holds TipoPermiso items, Usuario
' holds Permiso items and Reportes holds Parametros items. The CompletedEventArgs classes carry
' the outcome of asynchronous calls. Their Result property rethrows any stored error or
' cancellation before casting the first slot of a results array to that call's return type. Option
' Strict Off lets this code convert between types implicitly, so a mismatched cast or assignment
' compiles and fails only at run time.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class Actualizacion
    
    ''' <summary>
    ''' Every field of Actualizacion starts at its type default and keeps it when the matching
    ''' element is absent from the XML: strings stay Nothing and Booleans stay False. A Nothing
    ''' Nombre therefore means the element was not sent, which differs from an empty string sent on
    ''' purpose.
    ''' </summary>
    Private nombreField As String
    
    ''' <summary>
    ''' The digest is carried as text exactly as received, and nothing in this class computes or
    ''' checks a hash. String comparison in .NET is exact by default, so a value in upper case will
    ''' not equal the same digest in lower case.
    ''' </summary>
    Private mD5Field As String
    
    ''' <summary>
    ''' Serialized as xs:boolean. A missing element leaves False, which reads the same as an
    ''' explicit false, so code cannot tell an entry flagged non-critical from one where the flag
    ''' was left out.
    ''' </summary>
    Private criticoField As Boolean
    
    ''' <summary>
    ''' Tipo is a String here but an Integer in Archivo. With Option Strict Off, assigning one to
    ''' the other compiles and converts at run time: the text "3" becomes 3, while non-numeric text
    ''' throws InvalidCastException.
    ''' </summary>
    Private tipoField As String
    
    ''' <summary>
    ''' RutaLocal and the three Boolean flags below are plain read-write members, so the same object
    ''' can be filled from a response and then updated by the caller. Those updates reach the
    ''' service only if the object is serialized again.
    ''' </summary>
    Private rutaLocalField As String
    
    ''' <summary>
    ''' Descargado and Instalado are independent, and the setters accept any combination, including
    ''' Instalado True with Descargado False. Any ordering between the two is a caller convention
    ''' that nothing here enforces.
    ''' </summary>
    Private descargadoField As Boolean
    
    Private instaladoField As Boolean
    
    ''' <summary>
    ''' Errores and DescErrores are not linked by code. Setting Errores back to False leaves any
    ''' earlier DescErrores text in place, so reset both together when reusing an entry.
    ''' </summary>
    Private erroresField As Boolean
    
    Private descErroresField As String
    
    '''<remarks/>
    Public Property Nombre() As String
        Get
            ' Returns the stored reference unchanged and never substitutes an empty string for
            ' Nothing.
            Return Me.nombreField
        End Get
        Set
            Me.nombreField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property MD5() As String
        Get
            Return Me.mD5Field
        End Get
        Set
            Me.mD5Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Critico() As Boolean
        Get
            Return Me.criticoField
        End Get
        Set
            Me.criticoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Tipo() As String
        Get
            Return Me.tipoField
        End Get
        Set
            Me.tipoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RutaLocal() As String
        Get
            Return Me.rutaLocalField
        End Get
        Set
            Me.rutaLocalField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Descargado() As Boolean
        Get
            Return Me.descargadoField
        End Get
        Set
            Me.descargadoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Instalado() As Boolean
        Get
            Return Me.instaladoField
        End Get
        Set
            Me.instaladoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Errores() As Boolean
        Get
            Return Me.erroresField
        End Get
        Set
            Me.erroresField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DescErrores() As String
        Get
            Return Me.descErroresField
        End Get
        Set
            Me.descErroresField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class Archivo
    
    ''' <summary>
    ''' This Tipo is an Integer, so a missing element deserializes to 0, and a 0 sent explicitly
    ''' cannot be told apart from a 0 left by absence.
    ''' </summary>
    Private tipoField As Integer
    
    Private nombreField As String
    
    ''' <summary>
    ''' The flag is spelled Critica here and Critico in Actualizacion. XmlSerializer matches
    ''' elements by exact name and skips unknown ones without throwing, so XML that uses the other
    ''' spelling leaves this value at False.
    ''' </summary>
    Private criticaField As Boolean
    
    ''' <summary>
    ''' Independent of Actualizacion.MD5. Moving a digest between the two classes is a plain string
    ''' assignment with no format check.
    ''' </summary>
    Private mD5Field As String
    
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
    Public Property Nombre() As String
        Get
            Return Me.nombreField
        End Get
        Set
            Me.nombreField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Critica() As Boolean
        Get
            Return Me.criticaField
        End Get
        Set
            Me.criticaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property MD5() As String
        Get
            Return Me.mD5Field
        End Get
        Set
            Me.mD5Field = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class Actualizaciones
    
    ''' <summary>
    ''' Archivos has no XmlArrayItem attribute, so it is written as an Archivos wrapper with one
    ''' Archivo element per item. A Nothing array is left out of the XML and comes back as Nothing,
    ''' while a zero-length array produces an empty wrapper and comes back as a zero-length array.
    ''' </summary>
    Private archivosField() As Archivo
    
    '''<remarks/>
    Public Property Archivos() As Archivo()
        Get
            ' Hands back the array itself, not a copy, so replacing an element through the
            ' returned reference changes this object's contents without calling the setter.
            Return Me.archivosField
        End Get
        Set
            Me.archivosField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class Conexiones
    
    ''' <summary>
    ''' Conexiones bundles an Integer key with server, database, user, password and type as plain
    ''' strings. An ID missing from the XML reads as 0.
    ''' </summary>
    Private idField As Integer
    
    Private nombreField As String
    
    Private serverField As String
    
    Private baseDatosField As String
    
    Private usuarioField As String
    
    ''' <summary>
    ''' Password is an ordinary string element, so the serializer writes whatever text it holds into
    ''' the XML in the same way as the other members.
    ''' </summary>
    Private passwordField As String
    
    ''' <summary>
    ''' Tipo is a String here, an Integer in Modulos and Archivo, and a TiposDato in Resultados and
    ''' Parametros, so code that reads Tipo must use the type of its own class.
    ''' </summary>
    Private tipoField As String
    
    '''<remarks/>
    Public Property ID() As Integer
        Get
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
    Public Property Server() As String
        Get
            Return Me.serverField
        End Get
        Set
            Me.serverField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property BaseDatos() As String
        Get
            Return Me.baseDatosField
        End Get
        Set
            Me.baseDatosField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Usuario() As String
        Get
            Return Me.usuarioField
        End Get
        Set
            Me.usuarioField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Password() As String
        Get
            Return Me.passwordField
        End Get
        Set
            Me.passwordField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Tipo() As String
        Get
            Return Me.tipoField
        End Get
        Set
            Me.tipoField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class Dato
    
    ''' <summary>
    ''' Dato1, Dato2 and Dato3 are untyped text slots that this class neither validates nor relates
    ''' to one another.
    ''' </summary>
    Private dato1Field As String
    
    Private dato2Field As String
    
    Private dato3Field As String
    
    ''' <summary>
    ''' Imagen is written as xs:base64Binary, so every 3 bytes become 4 characters: a 30,000-byte
    ''' image adds 40,000 characters to the message. A Nothing array is omitted from the XML.
    ''' </summary>
    Private imagenField() As Byte
    
    '''<remarks/>
    Public Property Dato1() As String
        Get
            Return Me.dato1Field
        End Get
        Set
            Me.dato1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Dato2() As String
        Get
            Return Me.dato2Field
        End Get
        Set
            Me.dato2Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Dato3() As String
        Get
            Return Me.dato3Field
        End Get
        Set
            Me.dato3Field = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property Imagen() As Byte()
        Get
            ' Returned by reference, so changing bytes in the array a caller gets back changes the
            ' image held here without going through the setter.
            Return Me.imagenField
        End Get
        Set
            Me.imagenField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class TipoPermisoEspecial
    
    ''' <summary>
    ''' The ID is spelled in capitals here but as Id in TipoPermiso. XmlSerializer element names are
    ''' case-sensitive, so each class expects its own spelling in the XML.
    ''' </summary>
    Private idField As Integer
    
    Private descripcionField As String
    
    ''' <summary>
    ''' Modulo identifies a module as text, whereas Permiso uses the Integer LlaveModulo, so the two
    ''' kinds of record share no field of the same type to join on.
    ''' </summary>
    Private moduloField As String
    
    '''<remarks/>
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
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
    Public Property Modulo() As String
        Get
            Return Me.moduloField
        End Get
        Set
            Me.moduloField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class TipoPermiso
    
    Private idField As Integer
    
    Private descripcionField As String
    
    ''' <summary>
    ''' Valor is a single Boolean. An absent element deserializes to False, the same as an explicit
    ''' false.
    ''' </summary>
    Private valorField As Boolean
    
    '''<remarks/>
    Public Property Id() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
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
    Public Property Valor() As Boolean
        Get
            Return Me.valorField
        End Get
        Set
            Me.valorField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class PermisosEspeciales
    
    ''' <summary>
    ''' Modulo and Usuario are plain strings, and nothing here checks them for Nothing or empty
    ''' values.
    ''' </summary>
    Private moduloField As String
    
    Private usuarioField As String
    
    ''' <summary>
    ''' Permisos declares XmlArrayItem(IsNullable:=False), so any Nothing entry is skipped when
    ''' serializing instead of being written as a nil element. For example, an array {a, Nothing, b}
    ''' goes out as two TipoPermiso items and comes back with length 2.
    ''' </summary>
    Private permisosField() As TipoPermiso
    
    '''<remarks/>
    Public Property Modulo() As String
        Get
            Return Me.moduloField
        End Get
        Set
            Me.moduloField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Usuario() As String
        Get
            Return Me.usuarioField
        End Get
        Set
            Me.usuarioField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
    Public Property Permisos() As TipoPermiso()
        Get
            ' Because Nothing entries are dropped on the wire, positions after a Nothing shift
            ' down by one after a round trip. Code that pairs items by index with another array
            ' must not rely on index positions here.
            Return Me.permisosField
        End Get
        Set
            Me.permisosField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class Permiso
    
    ''' <summary>
    ''' LlavePermiso, TipoPermiso, LlaveObjeto and LlaveModulo are Integer keys that default to 0
    ''' when missing, so a real key of 0 cannot be told apart from an absent one.
    ''' </summary>
    Private llavePermisoField As Integer
    
    ''' <summary>
    ''' This Integer property shares its name with the TipoPermiso class. In expressions inside
    ''' Permiso, the bare name TipoPermiso refers to this property.
    ''' </summary>
    Private tipoPermisoField As Integer
    
    Private llaveObjetoField As Integer
    
    Private llaveModuloField As Integer
    
    Private nombreModuloField As String
    
    ''' <summary>
    ''' The Permite flags here are Integers, but Booleans in Modulos. With Option Strict Off,
    ''' assigning True from Modulos stores -1 here, not 1, and any nonzero Integer converts back to
    ''' True. Test these values with &lt;&gt; 0 rather than = 1.
    ''' </summary>
    Private permiteVerField As Integer
    
    Private permiteAgregarField As Integer
    
    ''' <summary>
    ''' Modulos has PermiteEditar where this class has PermiteModificar, and it has no counterpart
    ''' to PermiteVer. Code that copies flags between the two classes must pair them by hand.
    ''' </summary>
    Private permiteModificarField As Integer
    
    Private permiteConsultarField As Integer
    
    Private permiteEliminarField As Integer
    
    '''<remarks/>
    Public Property LlavePermiso() As Integer
        Get
            Return Me.llavePermisoField
        End Get
        Set
            Me.llavePermisoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TipoPermiso() As Integer
        Get
            Return Me.tipoPermisoField
        End Get
        Set
            Me.tipoPermisoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LlaveObjeto() As Integer
        Get
            Return Me.llaveObjetoField
        End Get
        Set
            Me.llaveObjetoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property LlaveModulo() As Integer
        Get
            Return Me.llaveModuloField
        End Get
        Set
            Me.llaveModuloField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NombreModulo() As String
        Get
            Return Me.nombreModuloField
        End Get
        Set
            Me.nombreModuloField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PermiteVer() As Integer
        Get
            Return Me.permiteVerField
        End Get
        Set
            Me.permiteVerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PermiteAgregar() As Integer
        Get
            Return Me.permiteAgregarField
        End Get
        Set
            Me.permiteAgregarField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PermiteModificar() As Integer
        Get
            Return Me.permiteModificarField
        End Get
        Set
            Me.permiteModificarField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PermiteConsultar() As Integer
        Get
            Return Me.permiteConsultarField
        End Get
        Set
            Me.permiteConsultarField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PermiteEliminar() As Integer
        Get
            Return Me.permiteEliminarField
        End Get
        Set
            Me.permiteEliminarField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class Usuario
    
    Private llaveUsuarioField As Integer
    
    ''' <summary>
    ''' Serialized under the element name Usuario because of the XmlElement attribute. Without that
    ''' attribute the serializer would write and expect Usuario1, and incoming values would no
    ''' longer bind to this property.
    ''' </summary>
    Private usuario1Field As String
    
    Private passwordField As String
    
    Private nombreField As String
    
    ''' <summary>
    ''' AppPat and AppMat are separate strings, and nothing here combines them with Nombre. The
    ''' Visual Basic &amp; operator treats Nothing as an empty string, so Nombre &amp; " " &amp;
    ''' AppPat does not fail when AppPat is missing but leaves a trailing space.
    ''' </summary>
    Private appPatField As String
    
    Private appMatField As String
    
    ''' <summary>
    ''' This Integer property shares its name with the Rol class. In expressions inside Usuario, the
    ''' bare name Rol refers to this property.
    ''' </summary>
    Private rolField As Integer
    
    Private activoField As Boolean
    
    ''' <summary>
    ''' FechaAlta is a value-type Date, so it is never Nothing and is always written as xs:dateTime.
    ''' A missing element leaves the Date default. The time-zone offset in the XML depends on the
    ''' value's Kind: Local writes an offset, Utc writes Z, and Unspecified writes none.
    ''' </summary>
    Private fechaAltaField As Date
    
    ''' <summary>
    ''' Permisos has no XmlArrayItem attribute, so it is written as a Permisos wrapper holding
    ''' Permiso elements. Of the arrays here, only PermisosEspeciales.Permisos declares
    ''' IsNullable:=False for its items.
    ''' </summary>
    Private permisosField() As Permiso
    
    Private correoField As String
    
    ''' <summary>
    ''' Foto is Base64 text in the XML, so a 6,000-byte photo becomes 8,000 characters in every
    ''' message that carries this Usuario, including each entry of an array result.
    ''' </summary>
    Private fotoField() As Byte
    
    '''<remarks/>
    Public Property LlaveUsuario() As Integer
        Get
            Return Me.llaveUsuarioField
        End Get
        Set
            Me.llaveUsuarioField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("Usuario")>  _
    Public Property Usuario1() As String
        Get
            Return Me.usuario1Field
        End Get
        Set
            Me.usuario1Field = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Password() As String
        Get
            Return Me.passwordField
        End Get
        Set
            Me.passwordField = value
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
    Public Property AppPat() As String
        Get
            Return Me.appPatField
        End Get
        Set
            Me.appPatField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property AppMat() As String
        Get
            Return Me.appMatField
        End Get
        Set
            Me.appMatField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Rol() As Integer
        Get
            Return Me.rolField
        End Get
        Set
            Me.rolField = value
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
    Public Property FechaAlta() As Date
        Get
            Return Me.fechaAltaField
        End Get
        Set
            Me.fechaAltaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Permisos() As Permiso()
        Get
            Return Me.permisosField
        End Get
        Set
            Me.permisosField = value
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
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property Foto() As Byte()
        Get
            Return Me.fotoField
        End Get
        Set
            Me.fotoField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class Rol
    
    ''' <summary>
    ''' LlaveRol defaults to 0 and Activo defaults to False when their elements are missing, so a
    ''' record received without Activo reads as False.
    ''' </summary>
    Private llaveRolField As Integer
    
    Private nombreField As String
    
    Private descripcionField As String
    
    Private activoField As Boolean
    
    '''<remarks/>
    Public Property LlaveRol() As Integer
        Get
            Return Me.llaveRolField
        End Get
        Set
            Me.llaveRolField = value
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
    Public Property Descripcion() As String
        Get
            Return Me.descripcionField
        End Get
        Set
            Me.descripcionField = value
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
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class Modulos
    
    ''' <summary>
    ''' Modulos carries display data (names, image paths and bytes, colors, order), Boolean flags
    ''' and connection settings in one object. All of them are serialized together, so both image
    ''' byte arrays travel with every module even when only the flags are needed.
    ''' </summary>
    Private llaveModuloField As Integer
    
    Private nombreField As String
    
    ''' <summary>
    ''' Imagen and ImagenCarga are strings, while ImagenB and ImagenCargaB hold bytes. The pairs are
    ''' independent, so nothing keeps a path and its byte array in agreement.
    ''' </summary>
    Private imagenField As String
    
    Private imagenCargaField As String
    
    ''' <summary>
    ''' Both byte arrays are written as Base64. Two 9,000-byte images add 24,000 characters per
    ''' module, and that total is multiplied by the number of modules in an ObtenerModulos result.
    ''' </summary>
    Private imagenBField() As Byte
    
    Private imagenCargaBField() As Byte
    
    ''' <summary>
    ''' SegundosCarga has no range check, so zero or negative values pass through unchanged.
    ''' </summary>
    Private segundosCargaField As Integer
    
    ''' <summary>
    ''' NombreDLL and DatoDLL are plain strings. Nothing in this class loads, resolves or checks the
    ''' named file.
    ''' </summary>
    Private nombreDLLField As String
    
    Private datoDLLField As String
    
    ''' <summary>
    ''' Color and ColorLetras are stored as raw Integers, and this class does not convert them to
    ''' any color structure.
    ''' </summary>
    Private colorField As Integer
    
    Private colorLetrasField As Integer
    
    Private requiereSeguridadField As Boolean
    
    ''' <summary>
    ''' HeredaColores and the other Boolean flags are independent fields. Setting HeredaColores to
    ''' True does not clear or override Color or ColorLetras here.
    ''' </summary>
    Private heredaColoresField As Boolean
    
    ''' <summary>
    ''' Orden has no uniqueness rule, so two modules may carry the same value. Array.Sort is not
    ''' stable, so a sort on Orden alone may reorder tied modules between runs.
    ''' </summary>
    Private ordenField As Integer
    
    Private internoField As Boolean
    
    Private activoField As Boolean
    
    Private permiteAgregarField As Boolean
    
    ''' <summary>
    ''' Named PermiteEditar here but PermiteModificar in Permiso, so their XML elements differ and
    ''' no serializer mapping links the two.
    ''' </summary>
    Private permiteEditarField As Boolean
    
    Private permiteConsultarField As Boolean
    
    Private permiteEliminarField As Boolean
    
    ''' <summary>
    ''' The connection settings mirror Conexiones under different names: IdCnx for ID, User for
    ''' Usuario and TipoBD for Tipo. Copying one into the other therefore needs explicit
    ''' property-by-property assignments.
    ''' </summary>
    Private idCnxField As Integer
    
    Private serverField As String
    
    Private baseDatosField As String
    
    Private userField As String
    
    Private passwordField As String
    
    ''' <summary>
    ''' TipoBD is a String, while Tipo below is an Integer. The two are unrelated fields despite the
    ''' similar names.
    ''' </summary>
    Private tipoBDField As String
    
    Private tipoField As Integer
    
    '''<remarks/>
    Public Property LlaveModulo() As Integer
        Get
            Return Me.llaveModuloField
        End Get
        Set
            Me.llaveModuloField = value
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
    Public Property Imagen() As String
        Get
            Return Me.imagenField
        End Get
        Set
            Me.imagenField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ImagenCarga() As String
        Get
            Return Me.imagenCargaField
        End Get
        Set
            Me.imagenCargaField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property ImagenB() As Byte()
        Get
            Return Me.imagenBField
        End Get
        Set
            Me.imagenBField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")>  _
    Public Property ImagenCargaB() As Byte()
        Get
            Return Me.imagenCargaBField
        End Get
        Set
            Me.imagenCargaBField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property SegundosCarga() As Integer
        Get
            Return Me.segundosCargaField
        End Get
        Set
            Me.segundosCargaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NombreDLL() As String
        Get
            Return Me.nombreDLLField
        End Get
        Set
            Me.nombreDLLField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property DatoDLL() As String
        Get
            Return Me.datoDLLField
        End Get
        Set
            Me.datoDLLField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Color() As Integer
        Get
            Return Me.colorField
        End Get
        Set
            Me.colorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property ColorLetras() As Integer
        Get
            Return Me.colorLetrasField
        End Get
        Set
            Me.colorLetrasField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property RequiereSeguridad() As Boolean
        Get
            Return Me.requiereSeguridadField
        End Get
        Set
            Me.requiereSeguridadField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property HeredaColores() As Boolean
        Get
            Return Me.heredaColoresField
        End Get
        Set
            Me.heredaColoresField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Orden() As Integer
        Get
            Return Me.ordenField
        End Get
        Set
            Me.ordenField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Interno() As Boolean
        Get
            Return Me.internoField
        End Get
        Set
            Me.internoField = value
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
    Public Property PermiteAgregar() As Boolean
        Get
            Return Me.permiteAgregarField
        End Get
        Set
            Me.permiteAgregarField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PermiteEditar() As Boolean
        Get
            Return Me.permiteEditarField
        End Get
        Set
            Me.permiteEditarField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PermiteConsultar() As Boolean
        Get
            Return Me.permiteConsultarField
        End Get
        Set
            Me.permiteConsultarField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property PermiteEliminar() As Boolean
        Get
            Return Me.permiteEliminarField
        End Get
        Set
            Me.permiteEliminarField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IdCnx() As Integer
        Get
            Return Me.idCnxField
        End Get
        Set
            Me.idCnxField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Server() As String
        Get
            Return Me.serverField
        End Get
        Set
            Me.serverField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property BaseDatos() As String
        Get
            Return Me.baseDatosField
        End Get
        Set
            Me.baseDatosField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property User() As String
        Get
            Return Me.userField
        End Get
        Set
            Me.userField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Password() As String
        Get
            Return Me.passwordField
        End Get
        Set
            Me.passwordField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property TipoBD() As String
        Get
            Return Me.tipoBDField
        End Get
        Set
            Me.tipoBDField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Tipo() As Integer
        Get
            Return Me.tipoField
        End Get
        Set
            Me.tipoField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class Resultados
    
    ''' <summary>
    ''' Valor always carries the result as text. Nothing here converts it according to Tipo, so a
    ''' reader converts Valor itself and must handle text that does not parse as the expected type.
    ''' </summary>
    Private valorField As String
    
    Private tipoField As TiposDato
    
    '''<remarks/>
    Public Property Valor() As String
        Get
            Return Me.valorField
        End Get
        Set
            Me.valorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Tipo() As TiposDato
        Get
            Return Me.tipoField
        End Get
        Set
            Me.tipoField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class Parametros
    
    ''' <summary>
    ''' IdReporte repeats a report key on each parameter. Nothing here checks that it equals the
    ''' IdReporte of the Reportes object whose Parametros array holds it.
    ''' </summary>
    Private idParametroField As Integer
    
    Private idReporteField As Integer
    
    Private parametroField As String
    
    ''' <summary>
    ''' Tipo uses TiposDato, the same type as Resultados.Tipo, so a parameter and a result can be
    ''' compared on this field without conversion.
    ''' </summary>
    Private tipoField As TiposDato
    
    Private etiquetaField As String
    
    '''<remarks/>
    Public Property IdParametro() As Integer
        Get
            Return Me.idParametroField
        End Get
        Set
            Me.idParametroField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property IdReporte() As Integer
        Get
            Return Me.idReporteField
        End Get
        Set
            Me.idReporteField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Parametro() As String
        Get
            Return Me.parametroField
        End Get
        Set
            Me.parametroField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Tipo() As TiposDato
        Get
            Return Me.tipoField
        End Get
        Set
            Me.tipoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Etiqueta() As String
        Get
            Return Me.etiquetaField
        End Get
        Set
            Me.etiquetaField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class Reportes
    
    Private idReporteField As Integer
    
    Private nombreReporteField As String
    
    ''' <summary>
    ''' The property name contains ñ, so its XML element name contains ñ too. XML permits this, but
    ''' both ends must use the same Unicode text for the element to bind.
    ''' </summary>
    Private tamañoField As Integer
    
    Private nombreFisicoField As String
    
    Private colorField As Integer
    
    Private imagenField As String
    
    ''' <summary>
    ''' This property shares its name with the Parametros class, so in expressions inside Reportes
    ''' the bare name Parametros refers to the property. With no XmlArrayItem attribute, items are
    ''' written as Parametros elements inside a Parametros wrapper.
    ''' </summary>
    Private parametrosField() As Parametros
    
    ''' <summary>
    ''' StoreProcedure holds only the text it is given. This class neither checks nor transforms it.
    ''' </summary>
    Private storeProcedureField As String
    
    '''<remarks/>
    Public Property IdReporte() As Integer
        Get
            Return Me.idReporteField
        End Get
        Set
            Me.idReporteField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NombreReporte() As String
        Get
            Return Me.nombreReporteField
        End Get
        Set
            Me.nombreReporteField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Tamaño() As Integer
        Get
            Return Me.tamañoField
        End Get
        Set
            Me.tamañoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property NombreFisico() As String
        Get
            Return Me.nombreFisicoField
        End Get
        Set
            Me.nombreFisicoField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Color() As Integer
        Get
            Return Me.colorField
        End Get
        Set
            Me.colorField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Imagen() As String
        Get
            Return Me.imagenField
        End Get
        Set
            Me.imagenField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Parametros() As Parametros()
        Get
            Return Me.parametrosField
        End Get
        Set
            Me.parametrosField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property StoreProcedure() As String
        Get
            Return Me.storeProcedureField
        End Get
        Set
            Me.storeProcedureField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.33440"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://tempuri.org/")>  _
Partial Public Class RutasDescarga
    
    ''' <summary>
    ''' Ruta and Internet are independent, and the Boolean does not change or validate the form of
    ''' Ruta.
    ''' </summary>
    Private rutaField As String
    
    Private internetField As Boolean
    
    '''<remarks/>
    Public Property Ruta() As String
        Get
            Return Me.rutaField
        End Get
        Set
            Me.rutaField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property Internet() As Boolean
        Get
            Return Me.internetField
        End Get
        Set
            Me.internetField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class EstaActivoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' The raw return values of the completed call are kept here. Every Result getter in these
    ''' classes reads only slot 0.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The constructor is Friend, so only code in this assembly can create these arguments. The
    ''' exception and cancelled values go to the base class, and Result consults them before reading
    ''' any value.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array is stored by reference, not copied, so later changes to the caller's array
        ' show up in Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Throws TargetInvocationException wrapping Error when the call failed, or
            ' InvalidOperationException when it was cancelled. Either way the cast below is never
            ' reached.
            Me.RaiseExceptionIfNecessary
            ' With Option Strict Off, CType turns a Nothing slot into False instead of failing.
            ' results={Nothing} reads as False, results={} throws IndexOutOfRangeException, and a
            ' Nothing array throws NullReferenceException.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class ObtenerActualizacionesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Same ownership rule as the other argument classes: the array is kept by reference and
        ' read again on each access to Result.
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Actualizacion()
        Get
            Me.RaiseExceptionIfNecessary
            ' Casting Object to Actualizacion() is a reference cast. A Nothing slot yields
            ' Nothing, not an empty array, so check for Nothing before reading Length. An Object()
            ' array would not cast and throws InvalidCastException.
            Return CType(Me.results(0),Actualizacion())
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class ValidaProcesadoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Reading Result after a failure throws inside the event handler, so handlers should
            ' test e.Error and e.Cancelled before touching Result.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class ObtenerActualizacionesHistCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Actualizacion()
        Get
            Me.RaiseExceptionIfNecessary
            ' Result recomputes from slot 0 on each access, so every read repeats the error check
            ' and the cast. Two reads return the same array reference.
            Return CType(Me.results(0),Actualizacion())
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class ObtenerActualizacionesV2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Actualizacion()
        Get
            Me.RaiseExceptionIfNecessary
            ' V2 shares the Actualizacion() result type with ObtenerActualizaciones,
            ' ObtenerActualizacionesHist and V3, so one routine can process any of their results
            ' once it has taken Result.
            Return CType(Me.results(0),Actualizacion())
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class ObtenerActualizacionesV3CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Actualizacion()
        Get
            Me.RaiseExceptionIfNecessary
            ' As with every array result here, a missing response element gives Nothing and an
            ' empty one gives a zero-length array, so handle both before iterating.
            Return CType(Me.results(0),Actualizacion())
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class ObtenerRutasActualizacionesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As RutasDescarga()
        Get
            Me.RaiseExceptionIfNecessary
            ' Each RutasDescarga item brings its own Ruta and Internet values. Nothing orders or
            ' removes duplicates from the array.
            Return CType(Me.results(0),RutasDescarga())
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class AutentificarDominioLoginCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            ' A Boolean Result cannot tell a False answer from a slot that held Nothing, because
            ' both read as False after the cast.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class EjecutarReporteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' With Option Strict Off, CType to String converts other values through their text
            ' form instead of failing: a boxed 42 becomes "42". Nothing stays Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class ObtenerReportesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Reportes()
        Get
            Me.RaiseExceptionIfNecessary
            ' Each Reportes item holds its own Parametros array, so the result has two levels, and
            ' either the outer array or any inner Parametros array can be Nothing.
            Return CType(Me.results(0),Reportes())
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class ObtenerModulosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Modulos()
        Get
            Me.RaiseExceptionIfNecessary
            ' Each Modulos element includes both image byte arrays, so keeping this result keeps
            ' every module image in memory.
            Return CType(Me.results(0),Modulos())
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class ObtenerRolesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Rol()
        Get
            Me.RaiseExceptionIfNecessary
            ' Rol items arrive with LlaveRol, Nombre, Descripcion and Activo only. Missing
            ' elements leave 0, Nothing or False in the corresponding fields.
            Return CType(Me.results(0),Rol())
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class ObtenerUsuariosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Usuario()
        Get
            Me.RaiseExceptionIfNecessary
            ' Each Usuario in the result carries its own Permisos array and Foto bytes, so a long
            ' list can be large.
            Return CType(Me.results(0),Usuario())
        End Get
    End Property
End Class

'''<remarks/>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")>  _
Public Partial Class BuscarUsuarioCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As Usuario()
        Get
            Me.RaiseExceptionIfNecessary
            ' BuscarUsuario yields the same Usuario() shape as ObtenerUsuarios. No match may
            ' arrive as Nothing or as a zero-length array, depending on whether the response
            ' element was absent or empty, so test both.
            Return CType(Me.results(0),Usuario())
        End Get
    End Property
End Class
