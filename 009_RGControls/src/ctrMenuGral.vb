' Hosts a menu shell that embeds module forms inside Panel1, launched from side-bar buttons.
' AgregarModulo registers each Modulo and adds a button with the same name. A click looks the name
' up, builds the form, sets late-bound properties and hands it to MostrarForm. MostrarForm reuses
' an open form with the same Text, or shows a ctrPresentacion splash whose Carga event later
' embeds the form through DesplegarForm. A right-edge options panel, shown by mouse position and
' hidden by Timer2, raises the full-screen, lock and exit actions.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports RG.Functions
Imports System.Reflection
Imports System.Data.Common

Public Class ctrMenuGral
#Region "Variables"
    ''' <summary>
    ''' Modules in registration order; the click handler finds a module by matching its Nombre to
    ''' the button name, so with duplicate names the first one wins.
    ''' </summary>
    Private ListaModulos As New List(Of Modulo)
    Dim WithEvents bck As New BackgroundWorker
    Dim ListaApps As New List(Of String)
    ''' <summary>
    ''' Tracks the window mode so the options panel's Pantalla toggle can switch to the opposite
    ''' mode; it starts True.
    ''' </summary>
    Private pantallacompleta As Boolean = True

    Private WithEvents panelopciones As New ctrBarraOpciones
    ''' <summary>
    ''' WithEvents, so each new splash assigned in MostrarInicio gets the Carga handler
    ''' automatically.
    ''' </summary>
    Private WithEvents frmIni As New ctrPresentacion()

    Private POrigen As String
    Private PDestino As String
#End Region

#Region "Opciones del SoloLectura!!!Modulo"
    Public Event Salir()
    Public Event CerrarSesion()

    Private _Datos As New Datos
    ''' <summary>
    ''' The bar is refreshed from the Datos values only when a whole Datos object is assigned here.
    ''' </summary>
    Public Property Datos() As Datos
        Get
            Return _Datos
        End Get
        Set(value As Datos)
            _Datos = value
            Me.CtrBarraDatos1.Dato1 = _Datos.Dato1
            Me.CtrBarraDatos1.Dato2 = _Datos.Dato2
            Me.CtrBarraDatos1.Dato3 = _Datos.Dato3
            Me.CtrBarraDatos1.Imagen = _Datos.Imagen
            Me.CtrBarraDatos1.ImagenFondo = _Datos.ImagenFondo
            Me.CtrBarraDatos1.ColorFondo = _Datos.ColorFondo
            Me.CtrBarraDatos1.ColorLetras = _Datos.ColorFuente
        End Set
    End Property

    Public WriteOnly Property MostrarDatos() As Boolean
        Set(value As Boolean)
            CtrBarraDatos1.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Completa gives a borderless, maximized window; any other value only makes the border sizable
    ''' and leaves WindowState as it is.
    ''' </summary>
    Public WriteOnly Property Estilo() As ModGeneral.TipoPantalla
        Set(value As ModGeneral.TipoPantalla)
            If value = ModGeneral.TipoPantalla.Completa Then
                Me.FormBorderStyle = FormBorderStyle.None
                Me.WindowState = FormWindowState.Maximized
                Me.pantallacompleta = True
            Else
                Me.FormBorderStyle = FormBorderStyle.Sizable
                Me.pantallacompleta = False
            End If
        End Set
    End Property
#End Region

#Region "Métodos"
    Public Sub AgregarModulo(Modulo As Modulo)
        Me.ListaModulos.Add(Modulo)
        ' The button text is the module name, which is the key the click handler later matches
        ' against ListaModulos.
        Me.CtrBarraLateral1.AgregarBoton(Modulo.Nombre, Nothing, Modulo.Imagen, Modulo.Color, Modulo.ColorLetras)
        Me.CtrBarraLateral1.AcomodaBotones()
    End Sub
#End Region

#Region "Métodos Privados"
    ''' <summary>
    ''' A new splash is created on each call; it is embedded as a child of Panel1 and keeps the
    ''' target form in frm until its Carga event returns it.
    ''' </summary>
    Private Sub MostrarInicio(color As ModGeneral.Fondo, imagen As Image, f As Form, seg As Integer)

        Me.frmIni = New ctrPresentacion
        Me.frmIni.Segundos = seg
        Me.frmIni.TopLevel = False
        Me.frmIni.frm = f
        Me.frmIni.ColorFondo = color
        Me.frmIni.ImagenIcono = imagen
        Me.Panel1.Controls.Add(Me.frmIni)
        Me.frmIni.Dock = DockStyle.Fill
        Me.frmIni.Show()
        Me.frmIni.ActivarTimer()
        Me.frmIni.BringToFront()

    End Sub
#End Region

#Region "Constructor y métodos predeterminados"
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

        Controls.Add(panelopciones)
        ' The options panel is docked right and starts hidden; BringToFront keeps it above
        ' Panel1's content when MostrarPanel shows it.
        panelopciones.Dock = DockStyle.Right
        panelopciones.Show()
        'agregar panel a la pantall
        panelopciones.Hide()
        panelopciones.BringToFront()

        MenuContraido = False
        TituloContraido = False

        ' Image indices 0/1 and 2/3 are the expanded/collapsed icons that the two toggle buttons
        ' switch between.
        Button1.ImageIndex = 0
        Button2.ImageIndex = 2


    End Sub

    Private Sub frmPrincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts the clock that writes the date and time into lblUsuario.
        Timer1.Enabled = True
    End Sub
#End Region

#Region "eventos de Objetos"
    Private Sub CtrBarraLateral1_CickBoton(Nombre As String, ColorFondo As ModGeneral.Fondo, colorLetras As ModGeneral.ColorLetras) Handles CtrBarraLateral1.CickBoton
        Try
            ' The bar stays disabled while a module loads, so repeated clicks cannot open it
            ' twice. It is enabled again for an external app, when MostrarForm finds an open form,
            ' when the splash raises Carga, or in the Catch block.
            CtrBarraLateral1.Enabled = False

            For Each Modulo As Modulo In ListaModulos
                If Modulo.Nombre = Nombre Then
                    Dim obj As Object
                    ' External modules are started as separate processes and never embedded.
                    If Modulo.Tipo = Modulo.TipoAplicacion.Externo Then
                        Call MostrarAPP(Modulo.NombreAplicacion)
                        CtrBarraLateral1.Enabled = True
                        Exit Sub
                    ElseIf Modulo.NombreAplicacion = "" Then
                        Dim nt As Type
                        ' With no application path, a new instance of the same type as the
                        ' module's sample form is created, which needs a parameterless
                        ' constructor.
                        nt = Modulo.Forma.GetType
                        Dim ifrm As Object
                        ifrm = Activator.CreateInstance(nt)
                        obj = ifrm
                        ' obj is late-bound, so Text, nombre and the properties set below are
                        ' resolved at run time. If the form lacks one of them, the exception ends
                        ' in the Catch block with error 405.
                        obj.Text = Modulo.Nombre
                        obj.nombre = Modulo.Nombre
                    Else
                        ' NombreAplicacion is an assembly file path and DatoAplicacion the full
                        ' type name inside it. If the type is not found, CreateInstance returns
                        ' Nothing and the next line fails into the Catch block.
                        Dim ensamblado As Assembly = Assembly.LoadFrom(Modulo.NombreAplicacion)
                        Dim fm As Object = ensamblado.CreateInstance(Modulo.DatoAplicacion)
                        obj = fm
                        obj.Text = Modulo.Nombre
                    End If
                    If Modulo.HeredaColor Then
                        obj.ColorFondo = Modulo.Color
                        obj.ColorLetra = Modulo.ColorLetras
                    End If
                    If Modulo.RequiereSeguridad Then
                        obj.PermisoVer = Modulo.PermiteVer
                        obj.PermisoConsultar = Modulo.PermiteConsultar
                        obj.PermisoAgregar = Modulo.PermiteAgregar
                        obj.PermisoEliminar = Modulo.PermiteEliminar
                        obj.PermisoModificar = Modulo.PermiteEditar
                        obj.usuario = Modulo.Usuario
                    End If

                    ' A zero IdCnx means the module gets no connection object.
                    If Modulo.IdCnx <> 0 Then
                        Dim cnx As New clsConexion
                        cnx.IdCnx = Modulo.IdCnx
                        cnx.User = Modulo.User
                        cnx.Server = Modulo.Server
                        cnx.Password = Modulo.Password
                        cnx.BaseDatos = Modulo.BaseDatos
                        ' The match is case-insensitive because of ToLower. Any other text leaves
                        ' cnx.Tipo at its default value.
                        Select Case Modulo.TipoBD.ToLower
                            Case "sql" : cnx.Tipo = clsConexion.Tipos.SQL
                            Case "access 2003" : cnx.Tipo = clsConexion.Tipos.Access2003
                            Case "access 2007" : cnx.Tipo = clsConexion.Tipos.Access2007
                        End Select
                        obj.Conexion = cnx
                    End If

                    ' The color passed on is the one the bar sent with the click, not
                    ' Modulo.Color.
                    MostrarForm(obj, ColorFondo, Modulo.ImagenCarga, Modulo.SegundosCarga)
                    Exit For
                End If
            Next

        Catch ex As Exception
            CtrBarraLateral1.Enabled = True
            MsgBox("No se tiene acceso al Modulo, por favor comuniquese a sistemas Error:405", MsgBoxStyle.Critical, "Error al Iniciar Modulo")
            FLogs.Escribe("Error 405: " & ex.Message, FLogs.TipoLogEnum.Error)
        End Try

    End Sub

    ''' <summary>
    ''' A missing file raises an exception that the click handler turns into the error 405 message.
    ''' </summary>
    Private Sub MostrarAPP(Ruta As String)
        Dim archivos As New FArchivos
        If archivos.existe_archivo(Ruta) Then
            Process.Start(Ruta)
        Else
            Dim er As New Exception("No existe el Archivo " & Ruta)
            Throw er
        End If
    End Sub

    ''' <summary>
    ''' Open forms are matched by Text, which the click handler set to the module name. If one is
    ''' found, it is brought forward and the newly created instance is not used; otherwise the
    ''' splash path starts.
    ''' </summary>
    Private Sub MostrarForm(frm As Form, ColorFondo As ModGeneral.Fondo, icono As Image, seg As Integer)
        Dim notfind As Boolean = False
        For Each mf In Panel1.Controls
            If mf.Text = frm.Text Then
                mf.Show()
                mf.BringToFront()
                notfind = True
                CtrBarraLateral1.Enabled = True
                Exit For
            End If
        Next
        If Not notfind Then
            Call Me.MostrarInicio(ColorFondo, icono, frm, seg)
        End If
    End Sub

    Public Sub EsconderFormularios()
        For Each frm As Form In Panel1.Controls
            frm.Hide()
        Next
    End Sub
    ''' <summary>
    ''' Called from the splash's Carga event. It embeds the real form filling Panel1, then closes
    ''' the splash.
    ''' </summary>
    Private Sub DesplegarForm(frm As Form)
        frm.TopLevel = False
        frm.Dock = DockStyle.Fill
        Panel1.Controls.Add(frm)
        frm.Show()
        frm.BringToFront()
        frmIni.Close()
    End Sub

    Private Sub MostrarPanel()
        panelopciones.Show()
        Me.Timer2.Enabled = True
    End Sub
    Private Sub frmPrincipal_MouseMove(sender As Object, e As MouseEventArgs) Handles MyBase.MouseMove, Panel1.MouseMove, TableLayoutPanel1.MouseMove
        Dim punto As Point = e.Location
        ' The panel appears while the pointer is within 150 pixels of the right edge of whichever
        ' control raised the event, and hides elsewhere. For example, with a width of 1000, any X
        ' from 851 to 1000 shows it.
        If punto.X > sender.Width - 150 And e.Location.X <= sender.Width Then
            MostrarPanel()
        Else
            panelopciones.Hide()
        End If
    End Sub

    Private Sub panelopciones_Bloqueo() Handles panelopciones.Bloqueo
        RaiseEvent CerrarSesion()
    End Sub

    ''' <summary>
    ''' Set de objeto, deshabilita la barra de opciones para que no se desaparezca a los 2 segundos
    ''' </summary>
    Private Sub panelopciones_Entro() Handles panelopciones.Entro
        ' Stopping Timer2 while the pointer is over the panel keeps Timer2_Tick from hiding it.
        Me.Timer2.Enabled = False
        Me.Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Toggles the same two modes as the Estilo property, based on pantallacompleta.
    ''' </summary>
    Private Sub panelopciones_Pantalla() Handles panelopciones.Pantalla
        If pantallacompleta Then
            Me.FormBorderStyle = FormBorderStyle.Sizable
            Me.pantallacompleta = False
        Else
            Me.pantallacompleta = True
            Me.FormBorderStyle = FormBorderStyle.None
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub panelopciones_Salio() Handles panelopciones.Salio
        ' Restarting the timer lets Timer2_Tick hide the panel once the pointer has left it.
        Me.Timer2.Enabled = True
        Me.Timer2.Start()
    End Sub

    Private Sub panelopciones_Salir() Handles panelopciones.Salir
        If Me.Panel1.Controls.Count > 0 Then
            Dim tex As String = ""
            For Each mf As Form In Me.Panel1.Controls
                ' Builds the prompt text from every embedded form's title in upper case, skipping
                ' empty titles.
                tex &= IIf(mf.Text = "", "", vbCrLf & mf.Text.ToUpper & vbCrLf)
            Next
            If MsgBox("Existen los siguientes Modulos minimizados:" & vbCrLf & tex & vbCrLf & "Se perderan todos los cambios no guardados." & vbCrLf & "¿Seguro(a) que desea salir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Application.ProductName) = MsgBoxResult.Yes Then
                RaiseEvent Salir()
            Else
                ' On No, the first control in Panel1 is shown and brought forward, and the panel
                ' is closed.
                Panel1.Controls(0).Show()
                Panel1.Controls(0).BringToFront()
                panelopciones.Hide()
            End If
        Else
            RaiseEvent Salir()
        End If
    End Sub

    Private Sub frmIni_Carga(frm As Form) Handles frmIni.Carga
        Call Me.DesplegarForm(frm)
        ' Ends the load that started with a button click by enabling the side bar again.
        CtrBarraLateral1.Enabled = True
    End Sub

    Private Sub Timer1_Tick_1(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim strFecha As String = Format(Now(), "dd/MM/yyyy ")
        ' Converts to a 12-hour clock with padded parts. For example, 14:05:09 becomes "02:05:09
        ' pm", hour 12 stays "12 … pm", and hours below 12 keep their value with "am".
        If Now.Hour > 12 Then
            strFecha &= (Now.Hour - 12).ToString.PadLeft(2, "0") & ":" & Now.Minute.ToString.PadLeft(2, "0") & ":" & Now.Second.ToString.PadLeft(2, "0") & " pm"
        ElseIf Now.Hour = 12 Then
            strFecha &= Now.Hour.ToString.PadLeft(2, "0") & ":" & Now.Minute.ToString.PadLeft(2, "0") & ":" & Now.Second.ToString.PadLeft(2, "0") & " pm"
        Else
            strFecha &= Now.Hour.ToString.PadLeft(2, "0") & ":" & Now.Minute.ToString.PadLeft(2, "0") & ":" & Now.Second.ToString.PadLeft(2, "0") & " am"
        End If
        lblUsuario.Text = strFecha
    End Sub


#End Region

#Region "buttons"
    ''' <summary>
    ''' Collapse flags for the side bar and the data bar; the constructor starts both as False.
    ''' </summary>
    Dim MenuContraido As Boolean
    Dim TituloContraido As Boolean

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not MenuContraido Then
            CtrBarraLateral1.Visible = False
            MenuContraido = True
            Button1.ImageIndex = 1
        Else
            CtrBarraLateral1.Visible = True
            MenuContraido = False
            Button1.ImageIndex = 0
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Not TituloContraido Then
            CtrBarraDatos1.Visible = False
            TituloContraido = True
            Button2.ImageIndex = 3
        Else
            CtrBarraDatos1.Visible = True
            TituloContraido = False
            Button2.ImageIndex = 2

        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Timer2 runs once per showing: it hides the panel and disables itself until MostrarPanel
        ' or Salio starts it again.
        panelopciones.Hide()
        Timer2.Enabled = False
    End Sub
#End Region

End Class
