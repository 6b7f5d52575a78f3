Imports LanbeTo

' WinForms under Mono: one test at a time. The tests need the stand-in on 127.0.0.1:5080.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class LanzadorTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets its own proxy to
    ''' the service.
    ''' </summary>
    Private ReadOnly ws As New wsLanbeTo

    ''' <summary>
    ''' This is a depth-first search of raiz's descendants, in Controls order, with each control
    ''' checked before its children. It returns the first control of type T that passes cumple, or
    ''' any T when cumple is Nothing. It returns Nothing when none matches, and raiz itself is never
    ''' tested.
    ''' </summary>
    Private Shared Function Buscar(Of T As Control)(raiz As Control, Optional cumple As Func(Of T, Boolean) = Nothing) As T
        For Each c As Control In raiz.Controls
            Dim x = TryCast(c, T)
            If x IsNot Nothing AndAlso (cumple Is Nothing OrElse cumple(x)) Then Return x
            Dim y = Buscar(c, cumple)
            If y IsNot Nothing Then Return y
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub IniciarSesion_RechazaContraseñaEquivocadaYUsuarioDesconocido()
        ' A wrong password for a known user and an unknown user both yield Nothing instead of a
        ' menu window.
        Assert.Null(Lanzador.IniciarSesion(ws, "admin", "cajero"))
        Assert.Null(Lanzador.IniciarSesion(ws, "nadie", "admin"))
    End Sub

    <Fact>
    Public Sub ModulosDelUsuario_SoloLosSuyosComoLosAbreElMenu()
        Dim admin = Lanzador.ModulosDelUsuario(ws, "admin")
        ' Assert.Equal compares the sequences element by element, so the modules must come back in
        ' exactly this order as well as with these names.
        Assert.Equal({"SIO8Permisos", "GARRIDOR", "SIO8Antilavado", "Plantilla", "DalmeVel", "MonitorServicios"}, admin.Select(Function(m) m.Nombre))
        ' Index 3 of the list above is Plantilla, an internal module whose DLL path is built on
        ' the test's base directory.
        Dim p = admin(3)
        Assert.Equal(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RG.Controls.dll"), p.NombreAplicacion)
        Assert.Equal("RG.Controls.frmPlantilla", p.DatoAplicacion)
        Assert.Equal(Modulo.TipoAplicacion.Interno, p.Tipo)
        Assert.Equal(Fondo.Celeste, p.Color)
        Assert.Equal("admin", p.Usuario)
        Assert.True(p.PermiteVer AndAlso p.PermiteAgregar AndAlso Not p.PermiteEliminar)
        Assert.Equal(Modulo.TipoAplicacion.Externo, admin(2).Tipo)

        ' The modules the user may not open do not reach his side bar.
        Assert.Equal({"GARRIDOR", "Plantilla"}, Lanzador.ModulosDelUsuario(ws, "cajero").Select(Function(m) m.Nombre))
    End Sub

    <Fact>
    Public Sub IniciarSesion_AbreElModuloDesdeSuDllConElUsuario()
        Using menu = Lanzador.IniciarSesion(ws, "cajero", "cajero")
            menu.Show()
            ' DoEvents lets the shown menu finish loading, so the data bar holds the user's data
            ' before it is read.
            Application.DoEvents()
            Assert.Equal("Luis Perez Gomez", Buscar(Of ctrBarraDatos)(menu).Dato1)

            Buscar(Of Button)(menu, Function(b) b.Text = "Plantilla").PerformClick()
            ' The module does not appear within the click, so messages are pumped every 10 ms for
            ' up to six seconds until a frmPlantilla shows up inside the menu.
            Dim fin = Date.Now.AddSeconds(6)
            Do While Date.Now < fin AndAlso Buscar(Of frmPlantilla)(menu) Is Nothing
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
            Dim modulo = Buscar(Of frmPlantilla)(menu)
            Assert.NotNull(modulo)
            Assert.Equal("Plantilla", modulo.Text)
            Assert.Equal("cajero", modulo.Usuario)
            Assert.True(modulo.PermisoVer AndAlso modulo.PermisoAgregar AndAlso Not modulo.PermisoEliminar)
            Assert.Equal(Fondo.Celeste, modulo.ColorFondo)
        End Using
    End Sub

End Class
