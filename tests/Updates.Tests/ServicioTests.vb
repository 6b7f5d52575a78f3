' LANBETOServiceUpdate (011) and UpdateSystem's Form1 (017) against the wsLanbeTo stand-in (127.0.0.1:5080),
' as this machine. Both change the machine's update state on the stand-in, so the tests run one at a time.
Imports System.Reflection
Imports System.Windows.Forms
Imports BraviTro.ServicioWeb

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ServicioTests

    Private ReadOnly ws As New wsLanbeTo
    Private ReadOnly Maquina As String = Environment.MachineName
    Private Const RutaLocal As String = "/tmp/LanbeTo/"   ' the RutaLocal of the stand-in's data

    ''' <summary>Lists the update again for this machine and removes its installed file.</summary>
    Private Sub Reinstalar(Nombre As String)
        Dim a = ws.ObtenerActualizacionesHist(Maquina).Concat(ws.ObtenerActualizacionesV2(Maquina)).First(Function(x) x.Nombre = Nombre)
        ws.MarcarReinstalar(a.MD5, Maquina, a.Tipo)
        If File.Exists(RutaLocal & Nombre) Then File.Delete(RutaLocal & Nombre)
    End Sub

    <Fact>
    Public Sub Una_pasada_del_timer_instala_lo_pendiente_y_lo_marca_en_el_servidor()
        For Each a In ws.ObtenerActualizacionesHist(Maquina)
            Reinstalar(a.Nombre)
        Next

        Dim servicio As New LANBETO.Service.Update.Service1
        Dim pasada = GetType(LANBETO.Service.Update.Service1).GetMethod("OnTimedEvent", BindingFlags.NonPublic Or BindingFlags.Instance)
        pasada.Invoke(servicio, {Nothing})

        Assert.Empty(ws.ObtenerActualizacionesV2(Maquina))
        Dim hist = ws.ObtenerActualizacionesHist(Maquina)
        Dim parametros = hist.Single(Function(a) a.Nombre = "Parametros.xml")
        Assert.True(parametros.Instalado)
        Assert.True(ws.ValidaProcesado(parametros.MD5, Maquina, parametros.Tipo))
        Assert.Equal(parametros.MD5, RG.Functions.FCifrado.Md5CheckSum(RutaLocal & "Parametros.xml"))
        Assert.True(File.Exists(RutaLocal & "Reportes/rptTicket.txt"))
        Dim plantillas = hist.Single(Function(a) a.Nombre = "Plantillas.xml")
        Assert.True(plantillas.Errores)
        Assert.False(plantillas.Instalado)
        Assert.Equal("El MD5 de Plantillas.xml no coincide, no se instalo", plantillas.DescErrores)
        Assert.False(File.Exists(RutaLocal & "Plantillas.xml"))

        ' A pass with nothing to install sends the user no notice.
        Dim avisos As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 9005)
        avisos.Start()
        Try
            pasada.Invoke(servicio, {Nothing})
            Assert.False(avisos.Pending())
        Finally
            avisos.Stop()
        End Try
    End Sub

    <Fact>
    Public Sub Form1_instala_lo_pendiente_y_entonces_lanza_LanbeTo()
        Reinstalar("Parametros.xml")
        Dim lanzado = Path.Combine(Path.GetTempPath(), "LanbeTo_lanzado_" & Guid.NewGuid().ToString("N"))
        Dim exe = Path.Combine(Application.StartupPath, "LanbeTo.exe")
        ' The window first: under Mono a compile (a child process) just before the first X connection can make it fail.
        Dim f As New UpdateSystem.Form1
        Dim compilado = New Microsoft.CSharp.CSharpCodeProvider().CompileAssemblyFromSource(
            New CodeDom.Compiler.CompilerParameters With {.GenerateExecutable = True, .OutputAssembly = exe},
            "class P { static void Main() { System.IO.File.WriteAllText(@""" & lanzado & """, ""si""); } }")
        Assert.Empty(compilado.Errors)
        Try
            f.Show()
            Dim limite = Date.Now.AddSeconds(30)
            While Not f.IsDisposed AndAlso Date.Now < limite
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While

            Assert.True(f.IsDisposed)
            Assert.True(ws.ObtenerActualizacionesHist(Maquina).Single(Function(a) a.Nombre = "Parametros.xml").Instalado)
            Assert.True(File.Exists(RutaLocal & "Parametros.xml"))
            limite = Date.Now.AddSeconds(10)
            While Not File.Exists(lanzado) AndAlso Date.Now < limite
                Threading.Thread.Sleep(100)
            End While
            Assert.True(File.Exists(lanzado))
        Finally
            File.Delete(exe)
            File.Delete(lanzado)
        End Try
    End Sub

End Class
