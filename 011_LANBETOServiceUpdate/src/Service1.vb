Imports System
Imports Microsoft.VisualBasic
Imports System.Collections.Generic
Imports System.Threading
Imports System.ServiceProcess
Imports System.Xml

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class Service1
    Inherits System.ServiceProcess.ServiceBase

    'Requerido por el Diseñador de componentes
    Private components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Fires OnTimedEvent on a thread-pool thread, first at once (due time 0) and then every
    ''' Segundos seconds; the field keeps the timer referenced so it is not collected.
    ''' </summary>
    Private oTimer As System.Threading.Timer
    ''' <summary>
    ''' Set when ConsultarActualizaciones starts and cleared by VerificaActualizaciones or the outer
    ''' catch in OnTimedEvent, so a tick arriving mid-pass skips the query.
    ''' </summary>
    Private Trabajando As Boolean = False
    Private Path_Actualizaciones As String
    Private Path_Local As String
    ''' <summary>
    ''' Read from /Configuracion/Segundos in Config.xml; for example, 30 gives a timer period of
    ''' 30000 ms.
    ''' </summary>
    Private Segundos As Integer
    Dim fn As New RG.Functions.FArchivos
    ''' <summary>
    ''' False until DetectaServicio and CargarConfiguracion both succeed; cleared after a pass that
    ''' installed updates or after any tick error, which forces a reload on the next tick.
    ''' </summary>
    Private ConfiguracionCargada As Boolean = False
    ''' <summary>
    ''' True when the last query found at least one update that ValidaProcesado did not report as
    ''' already handled.
    ''' </summary>
    Private HayActualizaciones As Boolean = False
    ''' <summary>
    ''' Download routes from the web service; the same list instance is handed to every Parametros
    ''' and clsDescarga built in a pass.
    ''' </summary>
    Private ListaRutas As List(Of Archivos)
    Dim ws As New ServicioWeb.wsLanbeTo

    ''' <summary>
    ''' Carries one update's fields from ConsultarActualizaciones to ProcesaActualizacion.
    ''' </summary>
    Public Structure Parametros
        Public Property Nombre As String
        Public Property RutaLocal As String
        Public Property MD5 As String
        Public Property Rutas As List(Of Archivos)

        Public Property Tipo As String
        Public Property Maquina As String

        Public Property Descargado As Boolean
        Public Property Instalado As Boolean
        Public Property ConError As Boolean
        Public Property Critica As Boolean
    End Structure


    Public Sub New()

        InitializeComponent()

    End Sub


    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso Not (components Is Nothing) Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <MTAThread()> _
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Shared Sub Main()
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        ' More than one NT Service may run within the same process. To add
        ' another service to this process, change the following line to
        ' create a second service object. For example,
        '
        '   ServicesToRun = New System.ServiceProcess.ServiceBase () {New Service1, New MySecondUserService}
        '
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New Service1}

        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    'NOTA: el Diseñador de componentes necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de componentes.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        '
        'Service1
        '
        Me.ServiceName = "Service1"

    End Sub

    ''' <summary>
    ''' Leaves ws.Url on whichever endpoint answered EstaActivo, the primary first and then the
    ''' backup; if both fail it throws, and callers log the error and keep ConfiguracionCargada
    ''' false.
    ''' </summary>
    Private Sub DetectaServicio()
        Try
            ws.Url = My.Settings.LANBETO_Service_Update_ServicioWeb_wsLanbeTo
            ws.EstaActivo()
        Catch ex As Exception
            Try
                ws.Url = My.Settings.LANBETO_Service_Update_ServicioWeb_wsLanbeTo_Respaldo
                ws.EstaActivo()
            Catch ex2 As Exception
                Throw New Exception("No se pudo conectar con el servicio web")
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Depends on ws.Url having been set by DetectaServicio. Re-reading Segundos here does not
    ''' change the period of the running timer, which is set only in OnStart.
    ''' </summary>
    Public Sub CargarConfiguracion()

        ' Under mono-service the base directory has no closing separator, so the path is combined.
        Segundos = leerXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Config.xml"), "/Configuracion/Segundos")

        ' A new list each load replaces the routes from the previous load instead of appending to
        ' them.
        ListaRutas = New List(Of Archivos)
        Dim obj As Archivos

        For Each arch As ServicioWeb.RutasDescarga In ws.ObtenerRutasActualizaciones

            obj = New Archivos
            obj.Ruta = arch.Ruta
            obj.Internet = arch.Internet

            ListaRutas.Add(obj)

        Next

    End Sub


    ''' <summary>
    ''' Configuration failures are only logged, and the timer still starts, so the first tick
    ''' retries DetectaServicio and CargarConfiguracion.
    ''' </summary>
    Protected Overrides Sub OnStart(ByVal args() As String)

        Dim oTimerCallBack As New TimerCallback(AddressOf OnTimedEvent)

        RG.Functions.FLogs.Escribe("Inicia Servicio", RG.Functions.FLogs.TipoLogEnum.Informacion)

        ConfiguracionCargada = False
        Try

            ' If this read fails, Segundos keeps its previous value (0 on a fresh start), and a
            ' period of 0 makes the timer fire only once.
            Segundos = leerXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Config.xml"), "/Configuracion/Segundos")
            DetectaServicio()
            CargarConfiguracion()
            ConfiguracionCargada = True
            Trabajando = False

            RG.Functions.FLogs.Escribe("Configuracion Cargada", RG.Functions.FLogs.TipoLogEnum.Informacion)

        Catch ex As Exception
            RG.Functions.FLogs.Escribe("Error #500: " & ex.Message, RG.Functions.FLogs.TipoLogEnum.Error)
        End Try

        ' Segundos * 1000 overflows Integer for values above 2147483 under default overflow
        ' checking, and the resulting exception escapes OnStart.
        oTimer = New System.Threading.Timer(oTimerCallBack, Nothing, 0, Segundos * 1000)

    End Sub

    ''' <summary>
    ''' Each tick has two steps: it first retries loading configuration if needed, then, when no
    ''' pass is running, queries for updates and installs them.
    ''' </summary>
    Private Sub OnTimedEvent(ByVal state As Object)

        Try
            If Not ConfiguracionCargada Then

                Try

                    DetectaServicio()
                    CargarConfiguracion()
                    ConfiguracionCargada = True

                    RG.Functions.FLogs.Escribe("Configuracion Cargada", RG.Functions.FLogs.TipoLogEnum.Informacion)

                Catch ex As Exception
                    RG.Functions.FLogs.Escribe("Error #500: " & ex.Message, RG.Functions.FLogs.TipoLogEnum.Error)
                End Try


            End If

            If ConfiguracionCargada Then

                ' Keeps a slow pass from being overlapped by a second query started from a later
                ' tick.
                If Not Trabajando Then
                    ConsultarActualizaciones()
                    VerificaActualizaciones()
                End If
            End If

        Catch ex As Exception
            ' Any failure in the query or install pass resets both flags, so the next tick
            ' reconnects and reloads the routes.
            Trabajando = False
            ConfiguracionCargada = False
            RG.Functions.FLogs.Escribe("Error #501: " & ex.Message, RG.Functions.FLogs.TipoLogEnum.Informacion)
        End Try

    End Sub

    Protected Overrides Sub OnStop()
        RG.Functions.FLogs.Escribe("Servicio Detenido", RG.Functions.FLogs.TipoLogEnum.Informacion)
    End Sub

    ''' <summary>
    ''' Sends a text message to a listener on local port 9005 and keeps the connection open for one
    ''' second. Connection or send errors are swallowed, and the Finally block still disconnects and
    ''' disposes.
    ''' </summary>
    Private Sub Notificacion(ByVal Mensaje As String)

        Dim oMensaje As New RG.Functions.FCliente
        Try
            oMensaje.IPDelHost = "localhost"
            oMensaje.PuertoDelHost = 9005
            oMensaje.Conectar()
            oMensaje.EnviarDatos(Mensaje)
            Threading.Thread.Sleep(1000)
        Catch ex As Exception
        Finally
            oMensaje.Desconectar()
            oMensaje.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Runs after ConsultarActualizaciones returns normally. After a pass with updates it notifies
    ''' the listener and forces a fresh service detection and route load on the next tick.
    ''' </summary>
    Private Sub VerificaActualizaciones()
        If HayActualizaciones Then
            Notificacion("Se ha Actualizado el Sistema")
            ConfiguracionCargada = False
        End If

        Trabajando = False

    End Sub

    ''' <summary>
    ''' Asks the web service for this machine's updates and processes each one in turn. For example,
    ''' if 3 updates come back and ValidaProcesado reports 1 of them as handled,
    ''' ProcesaActualizacion runs twice and HayActualizaciones ends true.
    ''' </summary>
    Private Sub ConsultarActualizaciones()
        Trabajando = True


        Dim ListaActualizaciones = ws.ObtenerActualizacionesV2(My.Computer.Name)
        HayActualizaciones = False

        If ListaActualizaciones.Length > 0 Then
            ' The warning goes out once per pass, before any update is checked, even if all of
            ' them turn out to be already processed.
            Notificacion("Se instalaran actualizaciones, podria cerrarse el sistema varias veces")
        End If
        For Each Archivo As ServicioWeb.Actualizacion In ListaActualizaciones

            ' The MD5, machine name and type together identify an update record on the web
            ' service, and the Marcar and Quitar calls below use the same three values.
            If Not ws.ValidaProcesado(Archivo.MD5, My.Computer.Name, Archivo.Tipo) Then
                Dim P As New Parametros
                P.Nombre = Archivo.Nombre
                P.RutaLocal = Archivo.RutaLocal
                P.MD5 = Archivo.MD5
                P.Rutas = ListaRutas
                P.Maquina = My.Computer.Name
                P.Tipo = Archivo.Tipo
                P.Descargado = Archivo.Descargado
                P.Instalado = Archivo.Instalado
                P.ConError = Archivo.Errores
                P.Critica = Archivo.Critico

                HayActualizaciones = True
                ProcesaActualizacion(P)

            End If

        Next

    End Sub

    ''' <summary>
    ''' Wires this service's handlers to a new clsDescarga so its stage events report progress to
    ''' the web service, then copies the update's fields into it and starts it.
    ''' </summary>
    Private Sub ProcesaActualizacion(ByVal P As Parametros)

        With New clsDescarga

            AddHandler .MarcoError, AddressOf ErrArchivo
            AddHandler .Completa, AddressOf ActCompleta
            AddHandler .Procesando, AddressOf ActProcesando
            AddHandler .Descargando, AddressOf ActDescargando
            AddHandler .Instalando, AddressOf ActInstalando

            .Nombre = P.Nombre
            .RutaLocal = P.RutaLocal
            .MD5 = P.MD5

            .RutasDescargas = P.Rutas
            .Tipo = P.Tipo
            .Maquina = P.Maquina
            .YaDescargado = P.Descargado
            .YaInstalado = P.Instalado
            .ConError = P.ConError
            .Critica = P.Critica
            .Iniciar()

        End With

    End Sub

#Region "Eventos"

    ''' <summary>
    ''' The handlers read md5, maquina and tipo from sender through late binding, so sender must
    ''' expose those members. This handler records the error message and then removes the processing
    ''' mark.
    ''' </summary>
    Private Sub ErrArchivo(ByVal sender As Object, ByVal err As String)
        ws.MarcarError(sender.md5, sender.maquina, sender.tipo, err)
        ws.QuitarProcesando(sender.md5, sender.maquina, sender.tipo)
        RG.Functions.FLogs.Escribe("Error #600:" & err, RG.Functions.FLogs.TipoLogEnum.Error)
    End Sub

    Private Sub ActCompleta(ByVal Sender As Object)
        RG.Functions.FLogs.Escribe("Actualizacion Correcta: " & Sender.nombre, RG.Functions.FLogs.TipoLogEnum.Informacion)
    End Sub

    ''' <summary>
    ''' Marks the update as being processed.
    ''' </summary>
    Private Sub ActProcesando(ByVal Sender As Object)
        ws.MarcarProcesando(Sender.md5, Sender.maquina, Sender.tipo)
    End Sub

    ''' <summary>
    ''' Marks the update as downloaded.
    ''' </summary>
    Private Sub ActDescargando(ByVal Sender As Object)
        ws.MarcarDescargado(Sender.md5, Sender.maquina, Sender.tipo)
    End Sub

    ''' <summary>
    ''' Marks the update as installed.
    ''' </summary>
    Private Sub ActInstalando(ByVal Sender As Object)
        ws.MarcarInstalado(Sender.md5, Sender.maquina, Sender.tipo)
    End Sub

#End Region
End Class
