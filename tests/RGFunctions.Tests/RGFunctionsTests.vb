Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports RG.Functions

Public Class RGFunctionsTests

    ''' <summary>
    ''' Each instance gets its own folder under the temp path, named by a new GUID in "N" format (32
    ''' hex digits, no dashes). xUnit builds a new instance for every test, so no two tests share
    ''' files.
    ''' </summary>
    Private ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "rgf_" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(Carpeta)
    End Sub

    <Fact>
    Public Sub Archivo_GuardarYLeerLineas()
        Dim f As New FArchivos
        Dim ruta = Path.Combine(Carpeta, "a.txt")
        ' The second line carries an accented character, so the write-then-read round trip also
        ' checks that UTF-8 encoding survives.
        f.Guardar_Archivo_Utf8(New ArrayList From {"uno", "dos acción"}, ruta)
        Assert.True(f.existe_archivo(ruta))
        ' Leer_Archivo must give back one element per line, in file order, with no trailing empty
        ' entry.
        Assert.Equal(New Object() {"uno", "dos acción"}, f.Leer_Archivo(ruta).ToArray())
    End Sub

    <Fact>
    Public Sub Archivo_LeerInexistenteLanzaError012()
        ' Assert.Throws needs exactly Exception, not a subclass. The error code "012" is the only
        ' part of the message that is checked.
        Dim ex = Assert.Throws(Of Exception)(Sub() Call New FArchivos().Leer_Archivo(Path.Combine(Carpeta, "no.txt")))
        Assert.Contains("012", ex.Message)
    End Sub

    <Fact>
    Public Sub Xml_CrearYLeerNodos()
        Dim f As New FArchivos
        Dim ruta = Path.Combine(Carpeta, "c.xml")
        ' Within each node, Campos and Valores pair up by position. The value "a<b" checks that a
        ' markup character is escaped on write and comes back intact on read.
        f.CrearXML(ruta, "Config", New List(Of NodoXML) From {
            New NodoXML With {.Nombre = "Servidor", .Campos = New ArrayList From {"IP", "VALUE"}, .Valores = New ArrayList From {"127.0.0.1", "9"}},
            New NodoXML With {.Nombre = "Ruta", .Campos = New ArrayList From {"Path"}, .Valores = New ArrayList From {"a<b"}}})
        f.CargarXML(ruta)
        Assert.Equal("a<b", f.leerXml("/Config/Ruta/Path"))
        ' Expected order is document order. leerXml_all gives every leaf value, _DATA leaves out
        ' the field named VALUE, _VALUE keeps only that field, and _First gives the names of the
        ' children under /Config.
        Assert.Equal(New Object() {"127.0.0.1", "9", "a<b"}, f.leerXml_all("/Config").ToArray())
        Assert.Equal(New Object() {"127.0.0.1", "a<b"}, f.leerXml_all_DATA("/Config").ToArray())
        Assert.Equal(New Object() {"9"}, f.leerXml_all_VALUE("/Config").ToArray())
        Assert.Equal(New Object() {"Servidor", "Ruta"}, f.leerXml_First("/Config").ToArray())
    End Sub

    <Fact>
    Public Sub Cifrado_IdaYVuelta()
        ' Both output formats must produce text that differs from the input and decrypts back to
        ' it exactly.
        For Each formato In {FCifrado.Formatos.EnDecimal, FCifrado.Formatos.EnHexadecimal}
            Dim cifrado = FCifrado.Encripcion("P@ssw0rd!", formato, FCifrado.Encriptar.Encript)
            Assert.NotEqual("P@ssw0rd!", cifrado)
            Assert.Equal("P@ssw0rd!", FCifrado.Encripcion(cifrado, formato, FCifrado.Encriptar.Decript))
        Next
        ' The overload with no format argument must round trip on its own as well.
        Dim simple = FCifrado.Encripcion("Servidor 1", FCifrado.Encriptar.Encript)
        Assert.Equal("Servidor 1", FCifrado.Encripcion(simple, FCifrado.Encriptar.Decript))
    End Sub

    <Fact>
    Public Sub Cifrado_Md5DelArchivo()
        Dim ruta = Path.Combine(Carpeta, "m.txt")
        File.WriteAllText(ruta, "abc")
        ' File.WriteAllText writes UTF-8 with no byte order mark, so the file holds exactly three
        ' bytes. Their MD5 is expected as 32 upper-case hex digits.
        Assert.Equal("900150983CD24FB0D6963F7D28E17F72", FCifrado.Md5CheckSum(ruta))
    End Sub

    <Fact>
    Public Sub Tiempos_NombresYFueraDeRango()
        Dim t As New FTiempos
        Assert.Equal("Diciembre", t.nombre_mes(12))
        ' Spanish is the default; "I" selects English. Out-of-range input must fail with errors
        ' tagged "001" for a month and "002" for a weekday.
        Assert.Equal("January", t.nombre_mes(1, "I"))
        Assert.Contains("001", Assert.Throws(Of Exception)(Sub() t.nombre_mes(13)).Message)
        Assert.Contains("002", Assert.Throws(Of Exception)(Sub() t.nombre_dia_semana(8)).Message)
    End Sub

    <Fact>
    Public Sub Tiempos_InicioDeSemana()
        Dim t As New FTiempos
        ' The third argument sets the first day of the week. With "L", day 1 is Monday; with "D",
        ' day 1 is Sunday, which makes Monday day 2.
        Assert.Equal("Lunes", t.nombre_dia_semana(1, "E", "L"))
        Assert.Equal("Domingo", t.nombre_dia_semana(1, "E", "D"))
        Assert.Equal("Lunes", t.nombre_dia_semana(2, "E", "D"))
    End Sub

    <Fact>
    Public Sub Logs_EscribeLineaConTipo()
        ' The folder path makes the text unique to this run. The entry must hold the type name, a
        ' tab, then the text, in a file named yyyyMMdd.log for today.
        FLogs.Escribe("prueba de log " & Carpeta, FLogs.TipoLogEnum.Errores)
        Dim texto = File.ReadAllText(Path.Combine(FLogs.Carpeta, Now.ToString("yyyyMMdd") & ".log"))
        Assert.Contains("Errores" & vbTab & "prueba de log " & Carpeta, texto)
    End Sub

    <Fact>
    Public Sub Cliente_EnviaTextoAlEscucha()
        ' Port 0 lets the system choose a free port, which is then read back from LocalEndpoint.
        Dim escucha As New TcpListener(IPAddress.Loopback, 0)
        escucha.Start()
        Dim puerto = CType(escucha.LocalEndpoint, IPEndPoint).Port
        ' Accepting on a background task leaves this thread free to connect. ReadToEnd returns
        ' only once the client closes its end, so Desconectar and Dispose must run before the
        ' wait.
        Dim recibido = Threading.Tasks.Task.Run(Function()
                                                    Using c = escucha.AcceptTcpClient(), r As New StreamReader(c.GetStream(), Encoding.UTF8)
                                                        Return r.ReadToEnd()
                                                    End Using
                                                End Function)
        Dim cliente As New FCliente With {.IPDelHost = "127.0.0.1", .PuertoDelHost = puerto}
        cliente.Conectar()
        cliente.EnviarDatos("Actualizacion instalada")
        cliente.Desconectar()
        cliente.Dispose()
        Assert.True(recibido.Wait(5000))
        Assert.Equal("Actualizacion instalada", recibido.Result)
        escucha.Stop()
    End Sub

    <Fact>
    Public Sub Converts_ClaseAXml()
        Dim xml = FConverts.ClasstoXML(Of NodoXML)(New NodoXML With {.Nombre = "Cliente"})
        Assert.Contains("<Nombre>Cliente</Nombre>", xml)
        ' A string array is expected to serialize with one string element per item.
        Assert.Contains("<string>b</string>", FConverts.ClasstoXML(Of String())({"a", "b"}))
    End Sub

End Class
