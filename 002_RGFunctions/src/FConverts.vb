Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' Conversions of objects to text.
''' </summary>
Public Class FConverts

    ''' <summary>
    ''' Serializes an object (a class, an array of them or of strings) to its XML text.
    ''' </summary>
    Public Shared Function ClasstoXML(Of T)(ByVal obj As T) As String
        Using sw As New StringWriter()
            Dim xs As New XmlSerializer(GetType(T))
            xs.Serialize(sw, obj)
            Return sw.ToString()
        End Using
    End Function

End Class
