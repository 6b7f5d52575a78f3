Option Explicit On
Option Strict On

Imports Microsoft.Win32
Imports System
Imports System.Xml

Public Module modGlobal
    ''' <summary>
    ''' Shared by both overloads; each public call reloads it, so the private overload reads
    ''' whatever file was loaded last.
    ''' </summary>
    Private objXMLDoc As XmlDocument

    Private Sub cargarXML(ByVal pathXml As String)
        objXMLDoc = New XmlDocument()
        ' Setting XmlResolver to Nothing stops external DTDs and entities from being resolved.
        objXMLDoc.XmlResolver = Nothing
        objXMLDoc.Load(pathXml)
    End Sub

    Private Function leerXml(ByVal nodo As String) As String
        ' Throws when the XPath matches no node.
        leerXml = objXMLDoc.SelectSingleNode(nodo).InnerText
    End Function

    Public Function leerXml(ByVal ruta As String, ByVal nodo As String) As String
        cargarXML(ruta)
        leerXml = leerXml(nodo)
    End Function

End Module
