Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program opens the monitor (frmMonitor); started with the argument Form1 it opens the legacy
    ''' window Form1 instead, whose Cerrar ends the program.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = False
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            If Me.CommandLineArgs.Contains("Form1") Then
                Me.MainForm = Global.Monitor_Servicios.Form1
            Else
                Me.MainForm = Global.Monitor_Servicios.frmMonitor
            End If
        End Sub
    End Class

End Namespace
