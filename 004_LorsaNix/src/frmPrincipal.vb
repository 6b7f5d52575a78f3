''' <summary>
''' Main form that sets its module name, version and debug flag on load, then reacts to events
''' raised by its base form. On start it resets to a single "Nuevo" button, and option 0 returns to
''' that same state. Pressing "Nuevo" at position 0 calls Nuevo on a Form1 instance held by this
''' form, and a version error closes the form.
''' </summary>
Public Class frmPrincipal

    Dim RutaXml As String = System.IO.Path.Combine(Application.StartupPath, "[Nombre Proyecto].xml")
    ''' <summary>
    ''' Created once with the form, so every "Nuevo" click works on the same Form1 object.
    ''' </summary>
    Dim Saldos As Form1 = New Form1()

    Private Sub frmPrincipal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These values are assigned before IniciarAplicacion runs, so they are already set when it
        ' is called.
        Modulo = "[NombreProyecto]"
        Version = "[Version]"
        ModoDebug = False
        IniciarAplicacion()
    End Sub

    Private Sub frmPrincipal_Inicio() Handles MyBase.Inicio
        Try
            For Each row In Permisos_Usuario.Rows
                If row("Descripcion") = "Permiso1" Then
                    If row("Valor") = True Then

                    End If
                End If
            Next
            EstadoInicio1()
        Catch ex As Exception
            MuestraMensaje(ex.Message)
        End Try
    End Sub

    Private Sub EstadoInicio1()
        ' Existing buttons are cleared first, so repeated resets do not stack duplicate "Nuevo"
        ' buttons.
        Me.QuitarBotones()
        Me.AgregarBoton("Nuevo", Nothing, Nothing)
    End Sub

    Private Sub frmPrincipalOpcionSeleccionada(ByVal idx As Integer, ByVal Texto As String) Handles Me.OpcionSeleccionada
        Select Case idx
            Case 0
                EstadoInicio1()
        End Select
    End Sub

    Private Sub frmPrincipal_Boton_Click(ByVal Posicion As Integer, ByVal BotonTexto As String) Handles Me.Boton_Click
        Select Case Posicion
            Case 0
                Select Case BotonTexto
                    Case "Nuevo"
                        Saldos.Nuevo()
                End Select
        End Select
    End Sub

    Private Sub frmPrincipal_ErrorVersion() Handles Me.ErrorVersion
        Me.Close()
    End Sub

    Private Sub MuestraMensaje(ByVal texto As String)
        Me.Mensaje(texto)
    End Sub

    Private Sub Imprime(ByVal datos As DataTable, ByVal Ruta As String)
        Me.Imprimir(datos, Ruta, TipoImpresion.Normal, "", "", 27.94, 21.59, 0.762, 0.762, 0.977, 0.977)
    End Sub

End Class
