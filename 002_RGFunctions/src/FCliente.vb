Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' A TCP client that sends text notices to a host and port.
''' </summary>
Public Class FCliente
    Implements IDisposable

    ''' <summary>
    ''' Nothing until Conectar runs; EnviarDatos uses it unchecked, so calls must come after
    ''' Conectar.
    ''' </summary>
    Private Cliente As TcpClient

    Public Property IPDelHost As String
    Public Property PuertoDelHost As Integer

    Public Sub Conectar()
        Cliente = New TcpClient()
        Cliente.Connect(IPDelHost, PuertoDelHost)
    End Sub

    Public Sub EnviarDatos(ByVal Datos As String)
        ' UTF-8 bytes with no length or terminator added, so the host must find where one notice
        ' ends.
        Dim bytes() As Byte = Encoding.UTF8.GetBytes(Datos)
        Cliente.GetStream().Write(bytes, 0, bytes.Length)
        Cliente.GetStream().Flush()
    End Sub

    Public Sub Desconectar()
        ' The check lets Desconectar and Dispose run before any Conectar.
        If Cliente IsNot Nothing Then Cliente.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Desconectar()
        Cliente = Nothing
    End Sub

End Class
