' Los tipos del esquema de avisos que classXml.vb nombra y no trae (fideicomiso_simple_type,
' datos_operacion_type) y la raíz del documento (archivo > informe > aviso) con que usrReporte escribe el aviso.
Imports System.Xml.Serialization

<System.SerializableAttribute(), XmlType(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class fideicomiso_simple_type
  Public Property denominacion_razon() As String
  Public Property rfc() As String
  Public Property identificador_fideicomiso() As String
End Class

''' <summary>Una operación del aviso (de clsReporteDet).</summary>
<System.SerializableAttribute(), XmlType(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class datos_operacion_type
  Public Property fecha_operacion() As String
  Public Property codigo_postal() As String
  Public Property tipo_operacion() As String
  Public Property instrumento_monetario() As String
  Public Property moneda() As String
  Public Property monto_operacion() As String
End Class

<System.SerializableAttribute(), XmlType(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp"), _
 XmlRoot("archivo", Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp", IsNullable:=False)> _
Partial Public Class archivo
  Public Property informe() As informe_type
End Class

<System.SerializableAttribute(), XmlType(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class informe_type
  Public Property mes_reportado() As String
  Public Property sujeto_obligado() As sujeto_obligado_type
  <XmlElement("aviso")> _
  Public Property aviso() As aviso_type()
End Class

<System.SerializableAttribute(), XmlType(Namespace:="http://www.uif.shcp.gob.mx/recepcion/tpp")> _
Partial Public Class sujeto_obligado_type
  Public Property clave_sujeto_obligado() As String
End Class
