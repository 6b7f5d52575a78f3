' clsDescarga (017) against the update files the stand-in serves (running on 127.0.0.1:5080).
Imports UpdateSystem

Public Class DescargaTests
    Implements IDisposable

    ''' <summary>
    ''' Each xUnit test gets a new instance, so every test writes to its own freshly named folder,
    ''' which Dispose removes afterwards.
    ''' </summary>
    Private ReadOnly Destino As String = Path.Combine(Path.GetTempPath(), "DescargaTests_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Handlers append here in the order the events are raised, so a test can assert the whole
    ''' sequence at once.
    ''' </summary>
    Private ReadOnly Eventos As New List(Of String)
    Private Shared ReadOnly RutaHttp As New Archivos With {.Ruta = "http://127.0.0.1:5080/Actualizaciones/", .Internet = True}

    ''' <summary>
    ''' Builds the download without starting it. The routes keep the order given, and every event is
    ''' logged into Eventos before the caller runs Iniciar.
    ''' </summary>
    Private Function Descarga(Nombre As String, MD5 As String, Tipo As String, ParamArray Rutas As Archivos()) As clsDescarga
        Dim d As New clsDescarga With {.Nombre = Nombre, .MD5 = MD5, .Tipo = Tipo, .RutaLocal = Destino, .RutasDescargas = Rutas.ToList()}
        AddHandler d.Procesando, Sub(s) Eventos.Add("Procesando")
        AddHandler d.Descargando, Sub(s) Eventos.Add("Descargando")
        AddHandler d.Instalando, Sub(s) Eventos.Add("Instalando")
        AddHandler d.Completa, Sub(s) Eventos.Add("Completa")
        ' The error text is appended so that tests can match the message itself.
        AddHandler d.MarcoError, Sub(s, err) Eventos.Add("MarcoError: " & err)
        Return d
    End Function

    <Fact>
    Public Sub Descarga_por_http_verifica_MD5_e_instala_en_RutaLocal()
        Descarga("Parametros.xml", "0DEAE84BC8C758192A1E5740453D971C", "1", RutaHttp).Iniciar()

        Assert.Equal({"Procesando", "Descargando", "Instalando", "Completa"}, Eventos)
        Assert.Equal("0DEAE84BC8C758192A1E5740453D971C", RG.Functions.FCifrado.Md5CheckSum(Path.Combine(Destino, "Parametros.xml")))
    End Sub

    <Fact>
    Public Sub MD5_distinto_se_rechaza_y_no_instala()
        Descarga("Plantillas.xml", "00112233445566778899AABBCCDDEEFF", "1", RutaHttp).Iniciar()

        ' Only Procesando comes before the error, so a rejected checksum raises neither
        ' Descargando, Instalando nor Completa.
        Assert.Equal(2, Eventos.Count)
        Assert.Equal("Procesando", Eventos(0))
        Assert.StartsWith("MarcoError: El MD5 de Plantillas.xml no coincide", Eventos(1))
        Assert.False(File.Exists(Path.Combine(Destino, "Plantillas.xml")))
    End Sub

    <Fact>
    Public Sub Toma_la_primera_ruta_que_tiene_el_archivo_y_expande_el_zip_del_tipo_2()
        Dim carpeta = Destino & "_ruta"
        Directory.CreateDirectory(carpeta)
        Try
            Using cliente As New Net.WebClient
                ' The zip is fetched beforehand so that the second, local route (Internet False)
                ' holds a real copy to pick up.
                cliente.DownloadFile("http://127.0.0.1:5080/Actualizaciones/Reportes.zip", Path.Combine(carpeta, "Reportes.zip"))
            End Using
            Dim noExiste As New Archivos With {.Ruta = Path.Combine(carpeta, "no_existe"), .Internet = False}
            ' The first route points to a folder that does not exist, so reaching Completa shows
            ' the lookup moved on to the next route.
            Descarga("Reportes.zip", "c53b3e01461f711dc04c289bacfca50b", "2", noExiste, New Archivos With {.Ruta = carpeta, .Internet = False}).Iniciar()

            Assert.Equal("Completa", Eventos.Last())
            Assert.Equal("Reporte de factura" & vbLf, File.ReadAllText(Path.Combine(Destino, "Reportes", "rptFactura.txt")))
            ' With Tipo 2 the archive is expanded into a Reportes subfolder, and the zip itself is
            ' not left in RutaLocal.
            Assert.False(File.Exists(Path.Combine(Destino, "Reportes.zip")))
        Finally
            ' This folder sits beside Destino rather than inside it, so Dispose would not remove
            ' it.
            Directory.Delete(carpeta, True)
        End Try
    End Sub

    <Fact>
    Public Sub Sin_ruta_que_tenga_el_archivo_marca_error()
        ' The second route is RutaLocal itself, which does not hold the file either, so every
        ' route fails.
        Descarga("NoPublicado.xml", "00", "1", RutaHttp, New Archivos With {.Ruta = Destino, .Internet = False}).Iniciar()

        Assert.Equal({"Procesando", "MarcoError: No se pudo descargar NoPublicado.xml de ninguna ruta"}, Eventos)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(Destino) Then Directory.Delete(Destino, True)
    End Sub

End Class
