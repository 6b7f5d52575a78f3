' Provides file-system listing, line-based text file reading and writing, and XML loading,
' querying and writing. Directory listings and text reads catch errors, pass a numeric code and
' the message to genera_excepcion, then return whatever was collected. The XML readers share the
' document held in objXMLDoc, so CargarXML must run before any leerXml method. The recursive
' readers rebuild an indexed XPath for each child so they revisit exactly that element. The
' CrearXML overloads write new files with XmlTextWriter, and NodoXML carries one element's name
' plus its paired field and value lists.
Imports System.Xml
Imports System.IO
Imports System.Xml.XPath

Public Class FArchivos
    Dim x As New FGenerales
    Dim objXMLDoc As XmlDocument
    ''' <summary>
    ''' Returns subfolder paths relative to directorio by stripping the "directorio\" prefix, e.g.
    ''' directorio "C:\d" and match "C:\d\sub\x" gives "sub\x". With AllDirectories, nested levels
    ''' keep their inner separators.
    ''' </summary>
    Public Function Carpetas(ByVal directorio As String, ByVal opciondebusqueda As SearchOption, Optional ByVal parametrosdebusqueda As String = "*") As ArrayList
        Carpetas = New ArrayList
        Dim aux As String()
        Dim c As String
        Try
            aux = Directory.GetDirectories(directorio, parametrosdebusqueda, opciondebusqueda)
            For Each c In aux
                Dim result As String
                result = c.Replace(directorio + "\", "")
                Carpetas.Add(result)
            Next
        Catch ex As Exception
            x.genera_excepcion("005", "Funcion: Carpetas", ex.Message)
        End Try
        Return Carpetas

    End Function
    ''' <summary>
    ''' Same relative-path stripping as Carpetas, applied to files; the default pattern "*.*"
    ''' matches every file name.
    ''' </summary>
    Public Function archivos(ByVal directorio As String, ByVal opciondebusqueda As SearchOption, Optional ByVal parametrosdebusqueda As String = "*.*") As ArrayList
        archivos = New ArrayList
        Dim aux As String()
        Dim c As String
        Try
            aux = Directory.GetFiles(directorio, parametrosdebusqueda, opciondebusqueda)
            For Each c In aux
                Dim result As String
                result = c.Replace(directorio + "\", "")
                archivos.Add(result)
            Next

        Catch ex As Exception
            x.genera_excepcion("006", "Funcion: Archivos", ex.Message)
        End Try
        Return archivos
    End Function
    ''' <summary>
    ''' Writes each list item as one line in the system default encoding. Any existing file is
    ''' deleted first, so a failure after creation leaves a new, possibly partial, file.
    ''' </summary>
    Public Sub Guardar_Archivo(ByVal Lineas As ArrayList, ByVal Path_Archivo As String)
        Dim Archivo As Stream = Nothing
        Dim writer As StreamWriter = Nothing
        Try
            If File.Exists(Path_Archivo) Then
                File.Delete(Path_Archivo)
                Archivo = File.Create(Path_Archivo)
            Else
                Archivo = File.Create(Path_Archivo)
            End If
            writer = New StreamWriter(Archivo, System.Text.Encoding.Default)
            For i = 0 To Lineas.Count - 1
                writer.WriteLine(Lineas(i))
            Next
            writer.Close()
        Catch ex As Exception
            ' Closing the writer also closes its underlying stream, so the stream is only closed
            ' directly when the writer was never built.
            If writer IsNot Nothing Then
                writer.Close()
            ElseIf Archivo IsNot Nothing Then
                Archivo.Close()
            End If
            x.genera_excepcion("011", "Funcion: Guardar_Archivo", ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Identical to Guardar_Archivo except the writer uses UTF-8.
    ''' </summary>
    Public Sub Guardar_Archivo_Utf8(ByVal Lineas As ArrayList, ByVal Path_Archivo As String)
        Dim Archivo As Stream = Nothing
        Dim writer As StreamWriter = Nothing
        Try
            If File.Exists(Path_Archivo) Then
                File.Delete(Path_Archivo)
                Archivo = File.Create(Path_Archivo)
            Else
                Archivo = File.Create(Path_Archivo)
            End If
            writer = New StreamWriter(Archivo, System.Text.Encoding.UTF8)
            For i = 0 To Lineas.Count - 1
                writer.WriteLine(Lineas(i))
            Next
            writer.Close()
        Catch ex As Exception
            If writer IsNot Nothing Then
                writer.Close()
            ElseIf Archivo IsNot Nothing Then
                Archivo.Close()
            End If
            x.genera_excepcion("011", "Funcion: Guardar_Archivo", ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Returns one entry per line. An empty file gives an empty list.
    ''' </summary>
    Public Function Leer_Archivo(ByVal Path_Archivo As String) As ArrayList
        Dim Resultado As New ArrayList
        Try
            Using myStream As New StreamReader(Path_Archivo)
                Dim verR As String = ""
                Do
                    verR = myStream.ReadLine()
                    Resultado.Add(verR)
                Loop Until verR Is Nothing
                Resultado.RemoveAt(Resultado.Count - 1)
                myStream.Close()
            End Using
        Catch ex As Exception
            x.genera_excepcion("012", "Funcion: Leer_Archivo", ex.Message)
        End Try
        Return Resultado
    End Function
    Public Function existe_archivo(ByVal path As String) As Boolean
        If File.Exists(path) Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Sub CopiarArchivo(ByVal Origen As String, ByVal Destino As String, Optional ByVal Sobreescribir As Boolean = False)
        File.Copy(Origen, Destino, Sobreescribir)
    End Sub
    Public Sub CargarXML(ByVal pathXml As String)
        objXMLDoc = New XmlDocument()
        objXMLDoc.Load(pathXml)
    End Sub
    ''' <summary>
    ''' Returns the text of the first node matching the XPath in nodo, from the document loaded by
    ''' CargarXML.
    ''' </summary>
    Public Function leerXml(ByVal nodo As String) As String
        Return objXMLDoc.SelectSingleNode(nodo).InnerText
    End Function

    ''' <summary>
    ''' Flattens every leaf text under nodo in document order by recursing into each child that has
    ''' children. Text nodes have no children, so they supply the values, and empty elements add "".
    ''' </summary>
    Public Function leerXml_all(ByVal nodo As String) As ArrayList
        Dim valores As New ArrayList
        Dim items As XmlNodeList
        items = objXMLDoc.SelectSingleNode(nodo).ChildNodes
        Dim x As XmlNode
        For Each x In items
            If x.HasChildNodes Then
                ' The positional predicate counts same-named earlier siblings plus one, so the
                ' second <item> under "/root" becomes "/root/item[2]". Without it the recursion
                ' would always pick the first same-named sibling.
                For Each t As String In leerXml_all(nodo & "/" & x.Name & "[" & (x.SelectNodes("preceding-sibling::" & x.Name).Count + 1) & "]")
                    valores.Add(t)
                Next
            Else
                valores.Add(x.InnerText)
            End If
        Next
        Return valores
    End Function
    ''' <summary>
    ''' Same walk as leerXml_all, but drops leaf text whose parent element is named VALUE.
    ''' </summary>
    Public Function leerXml_all_DATA(ByVal nodo As String) As ArrayList
        Dim valores As New ArrayList
        Dim items As XmlNodeList
        items = objXMLDoc.SelectSingleNode(nodo).ChildNodes
        Dim x As XmlNode
        For Each x In items
            If x.HasChildNodes Then
                For Each t As String In leerXml_all_DATA(nodo & "/" & x.Name & "[" & (x.SelectNodes("preceding-sibling::" & x.Name).Count + 1) & "]")
                    valores.Add(t)
                Next
            Else
                If x.ParentNode.Name <> "VALUE" Then
                    valores.Add(x.InnerText)
                End If

            End If
        Next
        Return valores
    End Function
    ''' <summary>
    ''' Complement of leerXml_all_DATA: keeps only leaf text whose parent element is named VALUE.
    ''' </summary>
    Public Function leerXml_all_VALUE(ByVal nodo As String) As ArrayList
        Dim valores As New ArrayList
        Dim items As XmlNodeList
        items = objXMLDoc.SelectSingleNode(nodo).ChildNodes
        Dim x As XmlNode
        For Each x In items
            If x.HasChildNodes Then
                For Each t As String In leerXml_all_VALUE(nodo & "/" & x.Name & "[" & (x.SelectNodes("preceding-sibling::" & x.Name).Count + 1) & "]")
                    valores.Add(t)
                Next
            Else
                If x.ParentNode.Name = "VALUE" Then
                    valores.Add(x.InnerText)
                End If

            End If
        Next
        Return valores
    End Function
    ''' <summary>
    ''' Lists the names of the direct children of nodo only, with no recursion. Text children appear
    ''' with their node name "#text".
    ''' </summary>
    Public Function leerXml_First(ByVal nodo As String) As ArrayList
        Dim valores As New ArrayList
        Dim items As XmlNodeList
        items = objXMLDoc.SelectSingleNode(nodo).ChildNodes
        Dim x As XmlNode
        For Each x In items
            valores.Add(x.Name)
        Next
        Return valores
    End Function
    ''' <summary>
    ''' Writes Principal, then one NodoP child holding one element per field. Campos(i) names the
    ''' element and Valores(i) is its text, so Valores needs at least as many entries as Campos.
    ''' </summary>
    Public Sub CrearXML(ByVal Ruta As String, ByVal Principal As String, ByVal NodoP As String, ByVal Campos As ArrayList, ByVal Valores As ArrayList)
        Dim xmlDoc As New XmlTextWriter(Ruta, System.Text.Encoding.UTF8)
        Try
            xmlDoc.Formatting = Formatting.Indented
            xmlDoc.WriteStartDocument(False)
            xmlDoc.WriteStartElement(Principal)
            xmlDoc.WriteStartElement(NodoP)
            For i = 0 To Campos.Count - 1
                xmlDoc.WriteStartElement(CStr(Campos(i)))
                xmlDoc.WriteString(CStr(Valores(i)))
                xmlDoc.WriteEndElement()
            Next
            xmlDoc.WriteEndElement()
            xmlDoc.WriteEndElement()
            xmlDoc.Flush()
        Finally
            xmlDoc.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Multi-node variant: each NodoXML becomes a child of Principal, with its own paired Campos
    ''' and Valores written as leaf elements.
    ''' </summary>
    Public Sub CrearXML(ByVal Ruta As String, ByVal Principal As String, ByVal Nodos As List(Of NodoXML))
        Dim xmlDoc As New XmlTextWriter(Ruta, System.Text.Encoding.UTF8)
        Try
            xmlDoc.Formatting = Formatting.Indented
            xmlDoc.WriteStartDocument(False)
            xmlDoc.WriteStartElement(Principal)
            For Each item As NodoXML In Nodos
                xmlDoc.WriteStartElement(item.Nombre)
                For i = 0 To item.Campos.Count - 1
                    xmlDoc.WriteStartElement(CStr(item.Campos(i)))
                    xmlDoc.WriteString(CStr(item.Valores(i)))
                    xmlDoc.WriteEndElement()
                Next
                xmlDoc.WriteEndElement()
            Next
            xmlDoc.WriteEndElement()
            xmlDoc.Flush()
        Finally
            xmlDoc.Close()
        End Try

    End Sub
End Class
''' <summary>
''' Describes one XML element for CrearXML. Campos and Valores are matched by index.
''' </summary>
Public Class NodoXML
    Private _Nombre As String
    Public Property Nombre() As String
        Get
            Return Me._Nombre
        End Get
        Set(ByVal value As String)
            Me._Nombre = value
        End Set
    End Property
    Private _Campos As ArrayList
    Public Property Campos() As ArrayList
        Get
            Return Me._Campos
        End Get
        Set(ByVal value As ArrayList)
            Me._Campos = value
        End Set
    End Property
    Private _Valores As ArrayList
    Public Property Valores() As ArrayList
        Get
            Return Me._Valores
        End Get
        Set(ByVal value As ArrayList)
            Me._Valores = value
        End Set
    End Property
End Class
