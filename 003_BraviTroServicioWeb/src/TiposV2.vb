Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

' Data types of the newer wsLanbeTo service that Reference.vb (the older one) lacks: the minimum version
' (001 ctrPermisos) and the field rules (018 Validaciones), written from their callers. Kept apart from
' the client class so the stand-in server can compile this file too.

'''<remarks/>
<System.SerializableAttribute(), XmlTypeAttribute(Namespace:="http://tempuri.org/")> _
Partial Public Class VersionApp
    Public Property Major As Integer
    Public Property Minor As Integer
    Public Property Revision As Integer
End Class

'''<remarks/>
<System.SerializableAttribute(), XmlTypeAttribute(Namespace:="http://tempuri.org/")> _
Public Enum TipoReestriccion
    Caracter
    Numerico
    Logico
    FechaHora
    Fecha
    Numerico_Decimal
End Enum

'''<remarks/>
<System.SerializableAttribute(), XmlTypeAttribute(Namespace:="http://tempuri.org/")> _
Public Enum ValidacionesReestriccion
    DistintoA
    IgualA
    MayorA
    MenorA
    MayorIgualA
    MenorIgualA
    Contiene
    NoContiene
End Enum

'''<remarks/>
<System.SerializableAttribute(), XmlTypeAttribute(Namespace:="http://tempuri.org/")> _
Partial Public Class clsCaracteresReestriccion
    Public Property ReemplazarCaracter As Boolean
    Public Property CaracterInvalido As String
    Public Property CaracterValido As String
End Class

'''<remarks/>
<System.SerializableAttribute(), XmlTypeAttribute(Namespace:="http://tempuri.org/")> _
Partial Public Class clsValidacionesReestriccion
    Public Property TipoValidacion As ValidacionesReestriccion
    Public Property Valor As String
End Class

''' <summary>The rules of one field (Campo) of a module.</summary>
<System.SerializableAttribute(), XmlTypeAttribute(Namespace:="http://tempuri.org/")> _
Partial Public Class clsCampoReestriccion
    Public Property Campo As String
    Public Property Tipo As TipoReestriccion
    Public Property Length As Integer
    Public Property ValidaNulo As Boolean
    Public Property ValorSiNulo As String
    Public Property ValidaCaracteres As Boolean
    Public Property Caracteres As clsCaracteresReestriccion()
    Public Property Validaciones As clsValidacionesReestriccion()
    Public Property ValidaExpresion As Boolean
    Public Property Expresion As String
    Public Property ValorErrorTipo As String
    Public Property FormatoFecha As String
    Public Property Truncar As Boolean
    Public Property Redondear As Boolean
    Public Property Decimals As Integer
End Class

''' <summary>Outcome of EjecutarReporte2 (newer service; its delegate is in 010).</summary>
Public Class EjecutarReporte2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    Private results() As Object
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>Outcome of ObtenerReportes2 (newer service; its delegate is in 010).</summary>
Public Class ObtenerReportes2CompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    Private results() As Object
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    Public ReadOnly Property Result() As Reportes()
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Reportes())
        End Get
    End Property
End Class

''' <summary>Outcome of ObtenerReportesXUsuario (newer service; its delegate is in 010).</summary>
Public Class ObtenerReportesXUsuarioCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    Private results() As Object
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    Public ReadOnly Property Result() As Reportes()
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Reportes())
        End Get
    End Property
End Class
