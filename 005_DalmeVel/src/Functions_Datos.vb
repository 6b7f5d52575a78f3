' Wraps the RG.Functions.FArchivos helper for file work. Functions_Datos checks whether a path
' exists and reads one node from an XML file. XMLDoc collects nodes in memory and passes them in a
' single call to write an XML file.
Imports RG.Functions

Public Class Functions_Datos
    Dim fn As RG.Functions.FArchivos
    Public Sub New()
        fn = New RG.Functions.FArchivos
    End Sub

    Public Function ExisteArchivo(ByVal Ruta As String)
        Dim fn As New RG.Functions.FArchivos
        Return fn.existe_archivo(Ruta)
    End Function

    ''' <summary>
    ''' The file is loaded into the shared instance before each read, so the node always comes from
    ''' the path given here.
    ''' </summary>
    Public Function LeerXML(ByVal ruta As String, ByVal nodo As String) As String
        fn.CargarXML(ruta)
        Return fn.leerXml(nodo)
    End Function

End Class

Public Class XMLDoc
    Private _lista As List(Of NodoXML)
    Public Sub New()
        _lista = New List(Of NodoXML)
        _lista.Clear()
    End Sub

    Public Sub AgregarNodo(ByVal Nombre As String, ByVal Campos As ArrayList, ByVal Valores As ArrayList)
        Dim nodo As New NodoXML
        nodo.Nombre = Nombre
        nodo.Campos = Campos
        nodo.Valores = Valores
        _lista.Add(nodo)
    End Sub

    Public Sub CrearXml(ByVal Ruta As String, ByVal Principal As String)
        Dim fn As RG.Functions.FArchivos = New RG.Functions.FArchivos
        ' The list is not cleared after writing, so call QuitarNodos before building another file
        ' or the earlier nodes are passed again.
        fn.CrearXML(Ruta, Principal, _lista)
    End Sub

    Public Sub QuitarNodos()
        _lista.Clear()
    End Sub
End Class
