' Data types of the invoicing web service (wsFactura), as its callers in 005, 006 and 012 use them.
' Kept apart from the proxy class so that the stand-in server (stubs/StandIn) compiles this same file.
Imports System.Xml.Serialization

Namespace wsFactura

    ''' <summary>
    ''' Used as the catalogo argument of ObtenerCatalogo. XmlSerializer sends each member by its
    ''' name, so renaming a member changes the text the service receives, while reordering changes
    ''' only the numbers code may have stored.
    ''' </summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Public Enum Catalogos
        Actividades
        Giros
        Identificaciones
        Paises
    End Enum

    ''' <summary>Una estación de servicio y su zona.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class Estacion
        ''' <summary>
        ''' Returned in arrays by ListaEstaciones and ListaEstaciones_Desktop. Every property name
        ''' is also its XML element name, and XML names are case-sensitive, so intZona and strZona
        ''' must keep their exact spelling.
        ''' </summary>
        Public Property NoEstacion As Integer
        Public Property NombreEstacion As String
        Public Property intZona As Integer
        Public Property strZona As String
    End Class

    ''' <summary>La empresa (razón social) y los datos de una de sus estaciones.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class Empresa
        ''' <summary>
        ''' Returned by ObtieneEmpresa for a station number. The twelve properties after this one
        ''' match, name for name and type for type, the twelve that follow LetraFolio in FacturaEnc.
        ''' </summary>
        Public Property LetraEfectivo As String
        Public Property NoEmpresa As Integer
        Public Property NombreEmpresa As String
        Public Property DireccionEmpresa As String
        Public Property CiudadEmpresa As String
        Public Property CPEmpresa As String
        Public Property RFCEmpresa As String
        Public Property NoEstacion As Integer
        Public Property NombreEstacion As String
        Public Property ClaveSIIC As String
        Public Property DireccionEstacion As String
        Public Property CiudadEstacion As String
        Public Property CPEstacion As String
        ''' <summary>
        ''' Decimal keeps the rate exact on the wire as xs:decimal. An element missing from the
        ''' response leaves the property at 0.
        ''' </summary>
        Public Property IVA As Decimal
        ''' <summary>
        ''' Distinct from NoEstacion. ValidaClienteCredito, ObtieneClienteCredito,
        ''' GuardaFacturaCredito and GuardaFacturaOtros take parameters named intEstacion or
        ''' intZona, matching these names rather than NoEstacion.
        ''' </summary>
        Public Property IntEstacion As Integer
        Public Property IntZona As Integer
    End Class

    ''' <summary>Configuración de vales de una estación.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class ConfEstaciones
        ''' <summary>
        ''' Read by ObtieneConfEst and sent back by GuardaConfEstacion. It carries no station
        ''' number, so both calls take that number as a separate argument.
        ''' </summary>
        Public Property ValeActual As Integer
        Public Property MontoMinimo As Decimal
    End Class

    ''' <summary>Permisos especiales de un usuario en un módulo.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class PermisosEspeciales
        ''' <summary>
        ''' XmlSerializer writes this array as a Permisos element holding one TipoPermiso element
        ''' per item, so renaming the TipoPermiso class changes the item element names.
        ''' </summary>
        Public Property Permisos As TipoPermiso()
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class TipoPermiso
        Public Property Descripcion As String
        Public Property Valor As Boolean
    End Class

    ''' <summary>Permisos por pantalla de un usuario.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class Permisos
        ''' <summary>
        ''' The same array rule applies: each item is written as a PantallaPermisos element inside
        ''' Pantallas.
        ''' </summary>
        Public Property Pantallas As PantallaPermisos()
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class PantallaPermisos
        Public Property Pantalla As String
        ''' <summary>
        ''' The four flags line up with the nuevo, modificar, eliminar and buscar arguments of
        ''' AgregaPermiso, which sends them one screen at a time.
        ''' </summary>
        Public Property PermisoNuevo As Boolean
        Public Property PermisoModificar As Boolean
        Public Property PermisoEliminar As Boolean
        Public Property PermiteBuscar As Boolean
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class CatalogoGenerico
        ''' <summary>
        ''' Shared by ObtenerCatalogo, ListaTipos and ObtenerBancos. Clave is a String even where it
        ''' holds a numeric ID, so it needs converting before it is passed to the Integer idTipoPago
        ''' or banco of GuardaFactura.
        ''' </summary>
        Public Property Clave As String
        Public Property Valor As String
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class Ciudad
        ''' <summary>
        ''' Returned by ListaCiudades. Direccion holds an IdCiudad of the same name and type, beside
        ''' its own Ciudad text.
        ''' </summary>
        Public Property IdCiudad As Integer
        Public Property Descripcion As String
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class Cliente
        ''' <summary>
        ''' Read by ObtieneCliente and ObtieneClienteGARRIDOR, and sent by AltaCliente and
        ''' ModificaCliente. ID and ClienteUnico are separate Integers, and the parameter of
        ''' ValidaClienteCredito is named clienteUnico.
        ''' </summary>
        Public Property ID As Integer
        Public Property ClienteUnico As Integer
        Public Property RFC As String
        Public Property NombreFiscal As String
        Public Property CURP As String
        Public Property Telefono As String
        Public Property Direccion As String
        Public Property Tipo As Integer
        Public Property Vales As Boolean
        Public Property Comision As Decimal
        ''' <summary>
        ''' This is a String, unlike the Date-typed FechaNac of Apoderado and FecNacCon of
        ''' ClienteAnexo, so it travels as plain text and is not parsed as xs:dateTime.
        ''' </summary>
        Public Property FechaNacimiento As String
        Public Property AutoridadIdentificacion As String
        Public Property NumeroIdentificacion As String
        Public Property PaisNacionalidad As String
        Public Property ActividadEconomica As String
        Public Property TipoIdentificacion As String
        Public Property ApellidoPaterno As String
        Public Property ApellidoMaterno As String
        Public Property Zonas As String
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class Direccion
        ''' <summary>
        ''' Cliente is an Integer here, not a Cliente object. ObtieneDirecciones returns these
        ''' records in arrays, and AltaDireccion and ModificaDireccion send them in arrays.
        ''' </summary>
        Public Property ID As Integer
        Public Property Cliente As Integer
        Public Property Calle As String
        Public Property NoExterior As String
        Public Property NoInterior As String
        Public Property Colonia As String
        Public Property CP As String
        Public Property IdCiudad As Integer
        Public Property Ciudad As String
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class Correo
        Public Property ID As Integer
        Public Property Cliente As Integer
        ''' <summary>
        ''' The attribute keeps the element named Correo on the wire although the property is
        ''' Correo1; removing the attribute would rename the element.
        ''' </summary>
        <XmlElement("Correo")>
        Public Property Correo1 As String
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class CodigoBarra
        ''' <summary>
        ''' Direccion and Correo are Integers here, not the objects of those names. ObtenerCodigos
        ''' lists these records for a customer, and QuitarCodigos removes one by customer and Codigo
        ''' text.
        ''' </summary>
        Public Property IDCliente As Integer
        Public Property Codigo As String
        Public Property Activo As Boolean
        Public Property Direccion As Integer
        Public Property Correo As Integer
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class Apoderado
        Public Property IDCliente As Integer
        Public Property Nombre As String
        Public Property ApellidoP As String
        Public Property ApellidoM As String
        Public Property AutEmite As String
        Public Property CURP As String
        Public Property RFC As String
        Public Property NombreIdent As String
        Public Property NumeroIdent As String
        ''' <summary>
        ''' A Date cannot be Nothing: if the element is absent, XmlSerializer leaves the default
        ''' Date. The same holds for FecNacCon, Fecha and FechaConsumo below.
        ''' </summary>
        Public Property FechaNac As Date
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class ClienteAnexo
        Public Property IDCliente As Integer
        Public Property TipoPersona As String
        Public Property PaisNac As String
        Public Property Nacionalidad As String
        Public Property AutEmite As String
        Public Property Actividad As String
        Public Property ResidenteTemp As Boolean
        Public Property NombreIdent As String
        Public Property NumeroIdent As String
        Public Property FecNacCon As Date
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class ClienteCredito
        Public Property RFC As String
        Public Property NombreFiscal As String
        Public Property Telefono As String
        Public Property Direccion As String
        ''' <summary>
        ''' noext, noint, colonia and email are lower-case on the wire as well; changing their case
        ''' would stop them matching the service's elements.
        ''' </summary>
        Public Property noext As String
        Public Property noint As String
        Public Property colonia As String
        Public Property Ciudad As String
        Public Property Estado As String
        Public Property Pais As String
        Public Property Codigo As String
        Public Property TipoPago As String
        Public Property CuentaPago As String
        Public Property email As String
        ''' <summary>
        ''' Named like the clienteWelridor argument that GuardaFacturaCredito and GuardaFacturaOtros
        ''' take separately from the invoice header.
        ''' </summary>
        Public Property ClienteWelridor As Integer
        Public Property DiasDeCredito As Integer
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class BusquedaCliente
        ''' <summary>
        ''' Returned in arrays by BuscaClientes. Only RFC and NombreFiscal come back, so the other
        ''' customer fields come from ObtieneCliente.
        ''' </summary>
        Public Property RFC As String
        Public Property NombreFiscal As String
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class Ticket
        ''' <summary>
        ''' Returned by ObtieneTicket and, in arrays, by ObtenerValesXEstacion. Money values are
        ''' Decimal, Producto is text and IDProducto is an Integer.
        ''' </summary>
        Public Property Transaccion As Integer
        Public Property Fecha As Date
        Public Property Producto As String
        Public Property IDProducto As Integer
        Public Property TipoProducto As Integer
        Public Property Unidad As Integer
        Public Property Cantidad As Decimal
        Public Property PrecioUnitario As Decimal
        Public Property IVA As Decimal
        Public Property MontoIVA As Decimal
        Public Property Subtotal As Decimal
        Public Property Total As Decimal
        Public Property Predial As String
        Public Property Mensaje As String
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class FacturaEnc
        ''' <summary>
        ''' The header sent with a FacturaDet array to GuardaFactura, GuardaFacturaCredito and
        ''' GuardaFacturaOtros, and returned inside FacturaImpresion.
        ''' </summary>
        Public Property LetraFolio As String
        Public Property NoEmpresa As Integer
        Public Property NombreEmpresa As String
        Public Property DireccionEmpresa As String
        Public Property CiudadEmpresa As String
        Public Property CPEmpresa As String
        Public Property RFCEmpresa As String
        Public Property NoEstacion As Integer
        Public Property NombreEstacion As String
        Public Property ClaveSIIC As String
        Public Property DireccionEstacion As String
        Public Property CiudadEstacion As String
        Public Property CPEstacion As String
        Public Property ClienteUnico As Integer
        Public Property NombreFiscal As String
        Public Property RFC As String
        Public Property Direccion As String
        Public Property CiudadCliente As String
        Public Property CPCliente As String
        Public Property TipoPago As String
        Public Property CuentaPago As String
        Public Property Tipo As Integer
        Public Property Observaciones As String
        ''' <summary>
        ''' Estatus is an Integer here but a String in FacturaHistorial, so the two cannot be
        ''' compared without converting one of them.
        ''' </summary>
        Public Property Estatus As Integer
        Public Property MaquinaAlta As String
        Public Property UsuarioAlta As String
        Public Property IVA As Decimal
        Public Property MontoIVA As Decimal
        Public Property Subtotal As Decimal
        Public Property Total As Decimal
        ''' <summary>
        ''' The element name is upper-case on the wire too. ObtieneAddenda also returns a String.
        ''' </summary>
        Public Property ADDENDA As String
        Public Property Predial As String
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class FacturaDet
        Public Property Partida As Integer
        Public Property Transaccion As Integer
        ''' <summary>
        ''' Producto is an Integer here, whereas Ticket holds an Integer in IDProducto and a String
        ''' in Producto.
        ''' </summary>
        Public Property Producto As Integer
        Public Property TipoProd As Integer
        Public Property Descripcion As String
        Public Property Unidad As Integer
        Public Property Cantidad As Decimal
        Public Property PrecioU As Decimal
        Public Property IVA As Decimal
        Public Property MontoIVA As Decimal
        Public Property Subtotal As Decimal
        Public Property Total As Decimal
        Public Property ValesIni As Integer
        Public Property ValesFin As Integer
    End Class

    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class FacturaHistorial
        Public Property Estatus As String
        ''' <summary>
        ''' Returned in arrays by ObtieneHistorialFactura. RFCEmpresa, LetraFolio and NoFactura are
        ''' the three values that ObtieneDetalleHistorialFactura, ReenviarFactura and ReemiteFactura
        ''' take.
        ''' </summary>
        Public Property Fecha As Date
        Public Property Correo As String
        Public Property RFCEmpresa As String
        Public Property LetraFolio As String
        Public Property NoFactura As Integer
        Public Property NoEstacion As Integer
        Public Property NombreEstacion As String
    End Class

    ''' <summary>Respuesta de las altas y de los cambios: Codigo 0 = correcto.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class Resultado
        Public Property Codigo As Integer
        ''' <summary>
        ''' RfcEmpresa is spelled with a lower-case fc, unlike RFCEmpresa elsewhere, and its element
        ''' name follows that spelling.
        ''' </summary>
        Public Property NoFactura As Integer
        Public Property LetraFolio As String
        Public Property RfcEmpresa As String
        Public Property Mensaje As String
        ''' <summary>
        ''' Mensaje and Excepcion are plain text; an absent element leaves them Nothing.
        ''' </summary>
        Public Property Excepcion As String
    End Class

    ' --- Credit invoices of 005 DalmeVel ---

    ''' <summary>A line of the Envios list (ListaFacturaCreditos).</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class FacturaCredito
        ''' <summary>
        ''' Returned in arrays by ListaFacturaCreditos. NoFactura, LetraFolio and RFCEmpresa are
        ''' what ObtieneDatosFacturaImp takes, in that order.
        ''' </summary>
        Public Property LetraFolio As String
        Public Property NoFactura As Integer
        Public Property Fecha As Date
        Public Property RFC As String
        Public Property NombreFiscal As String
        Public Property Total As Decimal
        Public Property RFCEmpresa As String
    End Class

    ''' <summary>A saved invoice as printed (ObtieneDatosFacturaImp).</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class FacturaImpresion
        Public Property NoFactura As Integer
        Public Property Fecha As Date
        ''' <summary>
        ''' Filled by ObtieneDatosFacturaImp and ObtieneDetalleHistorialFactura, with the header and
        ''' the lines nested as child elements.
        ''' </summary>
        Public Property Encabezado As FacturaEnc
        Public Property Detalle As FacturaDet()
    End Class

    ' Consultas, cancelacion, reimpresion, vales y configuracion (012 GARRIDOR)

    ''' <summary>A voucher sold on an invoice: its code, amount and, once used, where and when.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class Vale
        Public Property Codigo As String
        Public Property Importe As Decimal
        Public Property Producto As String
        Public Property RFCEmpresa As String
        Public Property LetraFolio As String
        Public Property NoFactura As Integer
        Public Property NoEstacion As Integer
        Public Property Fecha As Date
        Public Property RFC As String
        Public Property NombreFiscal As String
        ''' <summary>
        ''' Check Consumido before reading FechaConsumo, EstacionConsumo and UsuarioConsumo. The
        ''' Date and Integer fields cannot be Nothing and hold default values when their elements
        ''' are absent.
        ''' </summary>
        Public Property Consumido As Boolean
        Public Property FechaConsumo As Date
        Public Property EstacionConsumo As Integer
        Public Property UsuarioConsumo As String
    End Class

    ''' <summary>A line of the customer-vouchers report: what one customer bought from one company and what is left.</summary>
    <System.Serializable(), XmlType([Namespace]:="http://tempuri.org/")>
    Partial Public Class ClienteVales
        Public Property RFCEmpresa As String
        Public Property RFC As String
        Public Property NombreFiscal As String
        ''' <summary>
        ''' Returned by ReporteClientesVales for one company RFC. Counts are Integers and amounts
        ''' are Decimals.
        ''' </summary>
        Public Property Vendidos As Integer
        Public Property ImporteVendido As Decimal
        Public Property Consumidos As Integer
        Public Property ImporteConsumido As Decimal
        Public Property Pendientes As Integer
        Public Property ImportePendiente As Decimal
    End Class

End Namespace
