' Main window of the Antilavado module, built on the SIO8Plantillas base form. Load sets Modulo,
' Version and ModoDebug and calls IniciarAplicacion; the Inicio handler loads or creates
' cfgSIO8Antilavado.xml, adds the usrReporte option for permitted users and sets the Limpiar and
' Consultar buttons, which route to Reporte.Inicio and Reporte.Consulta.
Imports SIO8Plantillas
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO


Public Class frmPrincipal
  Inherits SIO8Plantillas.frmPrincipal

  Private WithEvents Reporte As New usrReporte
  ''' <summary>
  ''' Resolved from Application.StartupPath, so the config file lives beside the executable, not in
  ''' the working directory.
  ''' </summary>
  Dim RutaXml As String = System.IO.Path.Combine(Application.StartupPath, "cfgSIO8Antilavado.xml")

  Private Sub frmPrincipal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    Modulo = "Antilavado"
    Version = "1.0.0"
    ModoDebug = False
    IniciarAplicacion()
  End Sub

  Private Sub frmPrincipal_Inicio() Handles Me.Inicio
    Try
      Me.Icono = My.Resources._3d_design_32
      Me.Titulo = "Antilavado"

      ValidaServicio()
      RegistraLog(TipoLog.Informacion, "Inicio Aplicacion", "Cargar", "Inicio")

      ' Own Try so a configuration failure is only logged under Cargar Configuracion and startup
      ' still adds the report option and buttons.
      Try
        If IO.File.Exists(RutaXml) Then
          Config = ObtieneConfiguracion(Of Configuracion)(RutaXml)
        Else
          Config.Paths = New clsPaths
          Config.Paths.PathReportes = My.Settings.RutaReportes
          ' Reload only after a successful save, so Config then reflects the file as written; if
          ' saving fails, the in-memory defaults stay in use.
          If GuardarConfiguracion(Of Configuracion)(RutaXml, Config) Then
            Config = ObtieneConfiguracion(Of Configuracion)(RutaXml)
          End If
        End If
      Catch ex As Exception
        RegistraLog(TipoLog.Error, ex.Message, "Cargar Configuracion", "Inicio")
      End Try

      Reporte.Name = "Antilavado"
      Reporte.Text = "Antilavado"

      ' The report option appears only when a Permisos_Usuario row named Reporte_Antilavado has
      ' Valor True.
      For Each dato In Permisos_Usuario.Rows
        If dato("Descripcion") = "Reporte_Antilavado" Then
          If dato("Valor") = True Then
            AgregarOpcion(Reporte, True, "", My.Resources.report, My.Resources.report1, True)
            AddHandler Reporte.Mensaje, New usrReporte.MensajeEventHandler(AddressOf MuestraMensaje)
          End If
        End If
      Next
      SeleccionaOpcion(0)

      EstadoInicio1()

    Catch ex As Exception
      RegistraLog(TipoLog.Error, ex.Message, "Cargar", "Inicio")
    End Try
  End Sub

  Private Sub frmPrincipal_OpcionSeleccionada(ByVal idx As Integer, ByVal Texto As String) Handles Me.OpcionSeleccionada
    Select Case idx
      Case 0
        EstadoInicio1()
    End Select
  End Sub

  Private Sub frmPrincipal_ErrorVersion() Handles Me.ErrorVersion
    MsgBox("Version No Valida", MsgBoxStyle.Critical, "Version")
    RegistraLog(TipoLog.Error, "Version No Valida", "Version", "Inicio")
    Me.Close()
  End Sub

  Private Sub EstadoInicio1()
    QuitarBotones()
    AgregarBoton("Limpiar", Nothing, Nothing)
    AgregarBoton("Consultar", My.Resources.zoom, Nothing)
    Reporte.Inicio()
  End Sub

  ''' <summary>
  ''' Only position 0 is handled and the action is chosen by button text, so renaming a button in
  ''' EstadoInicio1 requires changing these cases.
  ''' </summary>
  Private Sub frmPrincipal_Boton_Click(ByVal Posicion As Integer, ByVal BotonTexto As String) Handles Me.Boton_Click
    Select Case Posicion
      Case 0
        Select Case BotonTexto
          Case "Limpiar"
            Reporte.Inicio()
          Case "Consultar"
            Reporte.Consulta()
        End Select
    End Select
  End Sub

  Private Sub MuestraMensaje(ByVal texto As String)
    Mensaje(texto)
  End Sub

  Private Sub Imprime(ByVal datos As DataTable, ByVal Ruta As String)
    Imprimir(datos, Ruta, TipoImpresion.Grafica, "", "", 27.94, 21.59, 0.762, 0.762, 0.977, 0.977)
  End Sub

  Public Function Convierte_A_DataTable(ByVal array() As Object) As DataTable
    Return Convertir_A_Datatable(array)
  End Function

End Class
