' Delegates file-existence checks and XML node reads to RG.Functions.FArchivos.
Imports Validaciones
Public Class Functions_Datos
    Private fn As RG.Functions.FArchivos

    Public Sub New()
        fn = New RG.Functions.FArchivos
    End Sub
    Public Function ExisteArchivo(ByVal Ruta As String) As Object
        Dim funcion As New RG.Functions.FArchivos
        Return funcion.existe_archivo(Ruta)
    End Function
    Public Function LeerXML(ByVal ruta As String, ByVal nodo As String) As String
        ' Each call loads the given file into the shared fn instance first, so leerXml then reads
        ' the node from that file.
        fn.CargarXML(ruta)
        Return fn.leerXml(nodo)
    End Function
End Class
