Imports System.IO

''' <summary>
''' The console's log: every message shown in frmConsola is also written to
''' Logs\Consola_yyyyMMdd.log beside the program.
''' </summary>
Public Class LogsConsola

    Public Enum TipoLogEnum
        Excepcion
        Alerta
        Informacion
    End Enum

    Private Shared ReadOnly Candado As New Object

    Public Shared Sub Escribe(ByVal Mensaje As String, ByVal Tipo As TipoLogEnum)
        SyncLock Candado
            Dim Carpeta As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Logs")
            Directory.CreateDirectory(Carpeta)
            File.AppendAllText(Path.Combine(Carpeta, "Consola_" & Now.ToString("yyyyMMdd") & ".log"),
                               Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & Tipo.ToString() & vbTab & Mensaje & Environment.NewLine)
        End SyncLock
    End Sub

End Class
