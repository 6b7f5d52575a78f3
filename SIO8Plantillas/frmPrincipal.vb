''' <summary>
''' Ventana principal de las aplicaciones SIO8: barra de título con los botones de la opción activa
''' (RG.Controls.ctrBarraMenusDinamico), menú lateral de opciones (ctrBarraMenusDesplegable de
''' ctrBotonFijo) y el panel donde se muestra el control de la opción seleccionada. Al iniciar consulta
''' en wsLanbeTo (Security.ctrPermisos) los permisos del usuario y la versión mínima del módulo.
''' </summary>
Public Class frmPrincipal

    Public Enum TipoImpresion
        Normal
        Grafica
        Vista
    End Enum

    Public Enum TipoLog
        Informacion
        [Error]
    End Enum

    ''' <summary>Se lanza cuando la versión es válida y ya están cargados los permisos.</summary>
    Public Event Inicio()
    ''' <summary>Se lanza cuando la versión es menor a la mínima del módulo, o no hay servicio.</summary>
    Public Event ErrorVersion()
    Public Event OpcionSeleccionada(ByVal idx As Integer, ByVal Texto As String)
    ''' <summary>Posicion es el índice de la opción activa; BotonTexto, el texto dado a AgregarBoton.</summary>
    Public Event Boton_Click(ByVal Posicion As Integer, ByVal BotonTexto As String)

    Public Property Modulo As String = ""
    Public Property Version As String = ""
    ''' <summary>Con True, IniciarAplicacion muestra la consola y RegistraLog escribe en ella.</summary>
    Public Property ModoDebug As Boolean
    ''' <summary>El usuario de la sesión de Windows, sin dominio.</summary>
    Public Property Usuario As String = Environment.UserName
    Public Property Estaciones As DataTable
    ''' <summary>Los permisos especiales del usuario en el módulo: Id, Descripcion, Valor.</summary>
    Public Property Permisos_Usuario As DataTable

    Private WithEvents Permisos As New Security.ctrPermisos
    Private Consola As SIO8Consola.frmConsola
    Private Opciones As New List(Of UserControl)
    Private BotonesOpcion As New List(Of RG.Controls.ctrBotonFijo)
    Private OpcionActual As Integer

    Public WriteOnly Property Titulo As String
        Set(ByVal value As String)
            BarraMenus.Titulo = value
            Text = value
        End Set
    End Property

    Public WriteOnly Property Icono As Image
        Set(ByVal value As Image)
            BarraMenus.Icono = value
        End Set
    End Property

    ''' <summary>
    ''' Consulta permisos y versión mínima de Modulo para Usuario, llena Permisos_Usuario y lanza
    ''' ErrorVersion si Version es menor; si no, guarda la versión en la bitácora y lanza Inicio.
    ''' </summary>
    Public Sub IniciarAplicacion()
        If ModoDebug Then
            Consola = New SIO8Consola.frmConsola With {.Aplicacion = Modulo}
            Consola.Show()
        End If
        Permisos.Consulta(Modulo, Usuario)
        Permisos_Usuario = New DataTable("Permisos")
        Permisos_Usuario.Columns.Add("Id", GetType(Integer))
        Permisos_Usuario.Columns.Add("Descripcion", GetType(String))
        Permisos_Usuario.Columns.Add("Valor", GetType(Boolean))
        ' Sin servicio Consulta deja la versión y los permisos vacíos.
        If Permisos.Version IsNot Nothing Then
            For Each p As Security.TipoPermiso In Permisos.Permisos
                Permisos_Usuario.Rows.Add(p.Id, p.Descripcion, p.Valor)
            Next
        End If
        Dim Partes() As String = If(Version, "").Split("."c)
        Dim Numero(2) As Integer
        For i As Integer = 0 To Math.Min(2, Partes.Length - 1)
            Numero(i) = CInt(Val(Partes(i)))
        Next
        If Not Permisos.VerificaVersion(Numero(0), Numero(1), Numero(2)) Then
            RaiseEvent ErrorVersion()
            Exit Sub
        End If
        Permisos.GuardarBitacoraVersion(Environment.MachineName, Version)
        RaiseEvent Inicio()
    End Sub

    Private Sub Permisos_MarcoError(ByVal DescripcionError As String, ByVal Lugar As String) Handles Permisos.MarcoError
        RegistraLog(TipoLog.Error, DescripcionError, "Permisos", Lugar)
    End Sub

    Public Sub AgregarBoton(ByVal texto As String, Optional ByVal img As Image = Nothing, Optional ByVal fuente As Font = Nothing)
        BarraMenus.AgregarBoton(texto, img, fuente)
    End Sub

    Public Sub QuitarBotones()
        BarraMenus.QuitarBotones()
    End Sub

    Private Sub BarraMenus_ClickBoton(ByVal Nombre As String) Handles BarraMenus.ClickBoton
        RaiseEvent Boton_Click(OpcionActual, Nombre)
    End Sub

    ''' <summary>
    ''' Agrega el control como opción con índice = orden de llegada. Las opciones no visibles
    ''' conservan su índice pero no tienen botón en el menú lateral.
    ''' </summary>
    Public Sub AgregarOpcion(ByVal Control As UserControl, ByVal Seleccionado As Boolean, ByVal Descripcion As String, ByVal Imagen As Image, ByVal ImagenSeleccionada As Image, ByVal Visible As Boolean)
        Dim Boton As New RG.Controls.ctrBotonFijo
        Boton.Texto = If(String.IsNullOrEmpty(Descripcion), Control.Text, Descripcion)
        Boton.Imagen = Imagen
        Boton.ImagenSeleccionada = ImagenSeleccionada
        Boton.Seleccionado = Seleccionado
        Boton.Visible = Visible
        Control.Dock = DockStyle.Fill
        ' La opción marcada como seleccionada se muestra desde que se agrega.
        Control.Visible = Seleccionado
        If Seleccionado Then OpcionActual = Opciones.Count
        PanelOpciones.Controls.Add(Control)
        Opciones.Add(Control)
        BotonesOpcion.Add(Boton)
        MenuOpciones.AgregarBoton(Boton)
    End Sub

    ''' <summary>Muestra el control de la opción idx, marca su botón y lanza OpcionSeleccionada.</summary>
    Public Sub SeleccionaOpcion(ByVal idx As Integer)
        If idx < 0 OrElse idx >= Opciones.Count Then Exit Sub
        For i As Integer = 0 To Opciones.Count - 1
            Opciones(i).Visible = (i = idx)
            BotonesOpcion(i).Seleccionado = (i = idx)
        Next
        OpcionActual = idx
        RaiseEvent OpcionSeleccionada(idx, Opciones(idx).Text)
    End Sub

    Private Sub MenuOpciones_Click_Boton(ByVal Nombre As String) Handles MenuOpciones.Click_Boton
        SeleccionaOpcion(BotonesOpcion.FindIndex(Function(b) b.Texto = Nombre))
    End Sub

    Public Sub Mensaje(ByVal texto As String)
        MsgBox(texto, MsgBoxStyle.Information, Text)
    End Sub

    ''' <summary>
    ''' Abre el reporte de Datos en RG.Reports.frmViewer sobre una hoja de Alto x Ancho cm con sus
    ''' márgenes; el visor tiene vista previa e impresión para los tres tipos. Impresora vacía = la
    ''' predeterminada; Parametro no se usa (todos los llamadores pasan "").
    ''' </summary>
    Public Sub Imprimir(ByVal Datos As DataTable, ByVal RutaReporte As String, ByVal Tipo As TipoImpresion, ByVal Impresora As String, ByVal Parametro As String,
                        ByVal Alto As Double, ByVal Ancho As Double, ByVal MargenIzquierdo As Double, ByVal MargenDerecho As Double, ByVal MargenSuperior As Double, ByVal MargenInferior As Double)
        Dim Visor As New RG.Reports.frmViewer With {.PathReporte = RutaReporte, .Datos = Datos, .Impresora = Impresora}
        Visor.Iniciar(New RG.Reports.Papel(Alto, Ancho, MargenIzquierdo, MargenDerecho, MargenSuperior, MargenInferior))
    End Sub

    Public Function ObtieneConfiguracion(Of T As Class)(ByVal Ruta As String) As T
        Return Permisos.LeerConfiguracion(Of T)(Ruta)
    End Function

    Public Function GuardarConfiguracion(Of T As Class)(ByVal Ruta As String, ByVal Configuracion As T) As Boolean
        Return Permisos.GuardarConfiguracion(Of T)(Configuracion, Ruta)
    End Function

    ''' <summary>En ModoDebug escribe en la consola (y su bitácora); si no, en la bitácora de RG.Functions.</summary>
    Public Sub RegistraLog(ByVal Tipo As TipoLog, ByVal Mensaje As String, ByVal Accion As String, ByVal Lugar As String)
        If Consola IsNot Nothing Then
            Consola.AgregarMensaje(If(Tipo = TipoLog.Error, SIO8Consola.frmConsola.TipoMensaje.Mensaje_Error, SIO8Consola.frmConsola.TipoMensaje.Mensaje_Informacion), Mensaje, Accion, Lugar)
        Else
            RG.Functions.FLogs.Escribe(Lugar & " - " & Accion & ": " & Mensaje, If(Tipo = TipoLog.Error, RG.Functions.FLogs.TipoLogEnum.Error, RG.Functions.FLogs.TipoLogEnum.Informacion))
        End If
    End Sub

End Class
