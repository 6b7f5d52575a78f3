Imports BraviTro.ServicioWeb
Imports RG.Controls

' WinForms under Mono: the tests create their windows in the test method and run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' 006 opened as the LanbeTo launcher opens it: the user signs in through wsLanbeTo (stand-in on
''' 127.0.0.1:5080), the shell lists the user's modules from the service, and a click on "SIO8Permisos"
''' loads frmSeguridad from SIO8Permisos.dll with the user and permissions set by the shell. A timer
''' answers the modal windows the module opens: it closes the Mensaje box (noting the notice) and works
''' the search dialog (types Filtro, searches, picks the row that holds Elegir).
''' </summary>
Friend Class Sesion
    Implements IDisposable

    Public ReadOnly Menu As ctrMenuGral
    Public ReadOnly Frm As SIO8Permisos.frmSeguridad
    Public ReadOnly Mensajes As New List(Of String)
    Public Filtro As String
    Public Elegir As String
    ''' <summary>The rows the search dialog showed last.</summary>
    Public Filas As DataTable
    Private WithEvents Vigia As New Timer With {.Interval = 100}
    Private Atendido As frmBuscar

    ''' <param name="permisoEliminar">Nothing: as the service gives it; otherwise the module's PermiteEliminar is changed first.</param>
    Public Sub New(Optional permisoEliminar As Boolean? = Nothing)
        Dim ws As New wsLanbeTo
        If permisoEliminar Is Nothing Then
            Menu = LanbeTo.Lanzador.IniciarSesion(ws, "admin", "admin")
        Else
            Menu = New ctrMenuGral
            For Each m In LanbeTo.Lanzador.ModulosDelUsuario(ws, "admin")
                If m.Nombre = "SIO8Permisos" Then m.PermiteEliminar = permisoEliminar.Value
                Menu.AgregarModulo(m)
            Next
        End If
        Menu.Size = New Size(1200, 800)
        Menu.Show()
        Application.DoEvents()
        Buscar(Of Button)(Menu, Function(b) b.Text = "SIO8Permisos").PerformClick()
        Esperar(5000, Function() Buscar(Of SIO8Permisos.frmSeguridad)(Menu) IsNot Nothing)
        Frm = Buscar(Of SIO8Permisos.frmSeguridad)(Menu)
        Esperar(300)
        Vigia.Start()
    End Sub

    Public Function Ctl(Of T As Control)(nombre As String) As T
        ' The designer's WithEvents field of the window (a name such as Button2 also occurs in the base form).
        Return CType(GetType(SIO8Permisos.frmSeguridad).GetField("_" & nombre, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Frm), T)
    End Function

    ''' <summary>A key pressed in the control, as the control's KeyDown gets it.</summary>
    Public Sub Tecla(nombre As String, tecla As Keys)
        Dim c = Ctl(Of Control)(nombre)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(tecla)})
        Application.DoEvents()
    End Sub

    ''' <summary>A button of the module's bar (Guardar, Cancelar); gives the notice it shows.</summary>
    Public Function Boton(texto As String) As String
        Mensajes.Clear()
        Buscar(Of Button)(Buscar(Of ctrBarraMenusDinamico)(Frm), Function(b) b.Text = texto).PerformClick()
        Application.DoEvents()
        Return Mensajes.LastOrDefault()
    End Function

    ''' <summary>Enter (or another key) in a box after typing the text; gives the notice it shows, if any.</summary>
    Public Function Escribir(nombre As String, texto As String, Optional k As Keys = Keys.Return) As String
        Mensajes.Clear()
        Dim c = Ctl(Of Control)(nombre)
        c.Text = texto
        Tecla(nombre, k)
        Return Mensajes.LastOrDefault()
    End Function

    ''' <summary>A button of the side menu.</summary>
    Public Sub MenuLateral(texto As String)
        Buscar(Of Button)(Buscar(Of ctrBotonFijo)(Frm, Function(b) b.Texto = texto)).PerformClick()
        Application.DoEvents()
    End Sub

    Private Sub Vigia_Tick(sender As Object, e As EventArgs) Handles Vigia.Tick
        Vigia.Stop()
        Try
            Dim abiertas = Application.OpenForms.Cast(Of Form)().ToList()
            Dim cuadro = abiertas.FirstOrDefault(Function(f) f.Text = "Reportes")
            If cuadro IsNot Nothing Then
                Dim aviso = Buscar(Of Label)(Frm, Function(l) TypeOf l.Parent Is Panel AndAlso l.Parent.BackColor = Color.Beige)
                Mensajes.Add(If(aviso Is Nothing, "", aviso.Text))
                cuadro.Close()
            End If
            Dim dlg = abiertas.OfType(Of frmBuscar)().FirstOrDefault(Function(f) f.Visible)
            If dlg Is Nothing Then
                ' no search open
            ElseIf dlg IsNot Atendido Then
                Buscar(Of TextBox)(dlg).Text = Filtro
                Buscar(Of Button)(dlg, Function(b) b.Text = "Buscar").PerformClick()
                Atendido = dlg
            ElseIf Not dlg.Cargando AndAlso dlg.Datos IsNot Nothing Then
                Filas = dlg.Datos
                Dim dg = Buscar(Of DataGridView)(dlg)
                Dim fila = dg.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) CStr(c.Value) = Elegir))
                dg.CurrentCell = fila.Cells(0)
                Buscar(Of Button)(dlg, Function(b) b.Text = "Aceptar").PerformClick()
            End If
        Finally
            Vigia.Start()
        End Try
    End Sub

    Public Shared Function Buscar(Of T As Control)(raiz As Control, Optional cumple As Func(Of T, Boolean) = Nothing) As T
        For Each c As Control In raiz.Controls
            Dim x = TryCast(c, T)
            If x IsNot Nothing AndAlso (cumple Is Nothing OrElse cumple(x)) Then Return x
            Dim y = Buscar(c, cumple)
            If y IsNot Nothing Then Return y
        Next
        Return Nothing
    End Function

    Public Shared Sub Esperar(ms As Integer, Optional hasta As Func(Of Boolean) = Nothing)
        Dim fin = Date.Now.AddMilliseconds(ms)
        Do While Date.Now < fin AndAlso (hasta Is Nothing OrElse Not hasta())
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Vigia.Stop()
        Menu.Dispose()
    End Sub

End Class
