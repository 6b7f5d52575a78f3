Imports RG.Functions

''' <summary>
''' The start of LanbeTo: signs the user in through wsLanbeTo and builds the ctrMenuGral shell with the
''' user's header data and modules (each service Modulos turned into the Modulo the shell opens).
''' </summary>
Public Module Lanzador

    ''' <summary>The user's shell, full screen, or Nothing when the service refuses user or password.</summary>
    Public Function IniciarSesion(ws As wsLanbeTo, Usuario As String, Password As String) As ctrMenuGral
        Dim u As Usuario = ws.ObtenerLogin(Usuario, Password)
        If u Is Nothing Then Return Nothing
        Dim menu As New ctrMenuGral
        menu.Text = "LanbeTo - " & u.Usuario1
        menu.Estilo = TipoPantalla.Completa
        Dim d As Dato = ws.Datos(u.Usuario1)
        If d IsNot Nothing Then
            menu.Datos = New Datos With {.Dato1 = d.Dato1, .Dato2 = d.Dato2, .Dato3 = d.Dato3, .Imagen = FGenerales.Bytes2Image(d.Imagen)}
        End If
        For Each m As Modulo In ModulosDelUsuario(ws, u.Usuario1)
            menu.AgregarModulo(m)
        Next
        Return menu
    End Function

    ''' <summary>
    ''' The modules the service gives the user, as ctrMenuGral opens them: NombreDLL (DLL of the module
    ''' window, or exe of an external program) is taken relative to the program's folder; the user and
    ''' the right to see the module are the launcher's, the rest comes from the service.
    ''' </summary>
    Public Function ModulosDelUsuario(ws As wsLanbeTo, Usuario As String) As List(Of Modulo)
        Dim lista As New List(Of Modulo)
        For Each m As Modulos In If(ws.ObtenerModulos(Usuario), New Modulos() {})
            lista.Add(New Modulo With {
                .Nombre = m.Nombre,
                .Imagen = FGenerales.Bytes2Image(m.ImagenB),
                .ImagenCarga = FGenerales.Bytes2Image(m.ImagenCargaB),
                .SegundosCarga = m.SegundosCarga,
                .Color = CType(m.Color, Fondo),
                .ColorLetras = CType(m.ColorLetras, ColorLetras),
                .Tipo = CType(m.Tipo, Modulo.TipoAplicacion),
                .NombreAplicacion = If(String.IsNullOrEmpty(m.NombreDLL), "", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, m.NombreDLL)),
                .DatoAplicacion = m.DatoDLL,
                .HeredaColor = m.HeredaColores,
                .RequiereSeguridad = m.RequiereSeguridad,
                .PermiteVer = True,
                .PermiteConsultar = m.PermiteConsultar,
                .PermiteAgregar = m.PermiteAgregar,
                .PermiteEditar = m.PermiteEditar,
                .PermiteEliminar = m.PermiteEliminar,
                .Usuario = Usuario,
                .IdCnx = m.IdCnx,
                .Server = m.Server,
                .BaseDatos = m.BaseDatos,
                .User = m.User,
                .Password = m.Password,
                .TipoBD = If(m.TipoBD, "")})
        Next
        Return lista
    End Function

End Module
