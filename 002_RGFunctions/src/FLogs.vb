Imports System.IO

''' <summary>
''' The programs' log: one file a day, Logs\yyyyMMdd.log beside the program.
''' </summary>
Public Class FLogs

    Public Enum TipoLogEnum
        Informacion
        Info
        [Error]
        Errores
        mnuError
        DEBUG
        Debuggin
    End Enum

    ''' <summary>
    ''' One lock for every Escribe in the process, so lines from concurrent threads are appended one
    ''' at a time.
    ''' </summary>
    Private Shared ReadOnly Candado As New Object

    Public Shared ReadOnly Property Carpeta As String
        Get
            Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Logs")
        End Get
    End Property

    Public Shared Sub Escribe(ByVal Mensaje As String, ByVal Tipo As TipoLogEnum)
        SyncLock Candado
            ' Does nothing when the folder already exists.
            Directory.CreateDirectory(Carpeta)
            ' Line layout: time, tab, the enum name, tab, message; a Tipo of [Error] is written as
            ' Error.
            File.AppendAllText(Path.Combine(Carpeta, Now.ToString("yyyyMMdd") & ".log"),
                               Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & Tipo.ToString() & vbTab & Mensaje & Environment.NewLine)
        End SyncLock
    End Sub

End Class
