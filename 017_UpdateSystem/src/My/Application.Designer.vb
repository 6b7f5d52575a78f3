Option Strict On
Option Explicit On

Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ''' <summary>
        ''' Form1 installs what is pending and then starts LanbeTo.exe. "/buscar" opens the search of
        ''' this machine's updates (frmBuscar, which installs the ones checked) and "/historial" their
        ''' history (frmHistorial, which marks the ones checked for reinstalling).
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Select Case If(Me.CommandLineArgs.Count > 0, Me.CommandLineArgs(0).ToLower(), "")
                Case "/buscar"
                    ListaRutas = (From r In ws.ObtenerRutasActualizaciones() Select New Archivos With {.Ruta = r.Ruta, .Internet = r.Internet}).ToList()
                    Me.MainForm = New Global.UpdateSystem.frmBuscar With {.Buscar = True}
                Case "/historial"
                    Me.MainForm = New Global.UpdateSystem.frmHistorial
                Case Else
                    Me.MainForm = Global.UpdateSystem.Form1
            End Select
        End Sub

    End Class

End Namespace
