''' <summary>
''' Builds an XML file from nodes gathered in memory: each AgregarNodo call adds one NodoXML to a
''' list. CrearXml hands the whole list and the root name to FArchivos.CrearXML, and QuitarNodos
''' empties the list.
''' </summary>
Public Class XMLDoc
    Private _lista As List(Of RG.Functions.NodoXML)
    Public Sub New()
        _lista = New List(Of RG.Functions.NodoXML)
        _lista.Clear()
    End Sub
    Public Sub AgregarNodo(ByVal Nombre As String, ByVal Campos As ArrayList, ByVal Valores As ArrayList)
        Dim n As New RG.Functions.NodoXML
        n.Nombre = Nombre
        n.Campos = Campos
        n.Valores = Valores
        _lista.Add(n)
    End Sub
    Public Sub CrearXml(ByVal Ruta As String, ByVal Principal As String)
        Dim fn As New RG.Functions.FArchivos
        fn.CrearXML(Ruta, Principal, _lista)
    End Sub
    Public Sub QuitarNodos()
        _lista.Clear()
    End Sub

End Class
