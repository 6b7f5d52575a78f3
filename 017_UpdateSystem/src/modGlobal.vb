''' <summary>
''' What the forms share: the wsLanbeTo client (Form1 sets its address), the download routes that
''' Form1 loads, and whether a usrArchivo is working through its list.
''' </summary>
Friend Module modGlobal

    Public ws As New ServicioWeb.wsLanbeTo
    Public ListaRutas As List(Of Archivos)
    Public Descargando As Boolean

End Module
