Imports System.IO.Ports
Imports System.Threading

''' <summary>
''' El lector de tarjetas (TarjetaUG) en un puerto serie. Cada lectura llega como el número de la
''' tarjeta en texto por DatoRecibido, en el hilo de la ventana que creó el puerto.
''' </summary>
Public Class usr232
    Inherits SerialPort

    Public Event DatoRecibido(ByVal Dato As String)
    Private Contexto As SynchronizationContext = SynchronizationContext.Current

    Private Sub usr232_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs) Handles Me.DataReceived
        ' Deja llegar el resto de la lectura para tomarla completa.
        Thread.Sleep(200)
        Dim Dato As String = ReadExisting().Trim()
        If Contexto Is Nothing Then
            RaiseEvent DatoRecibido(Dato)
        Else
            Contexto.Post(Sub() RaiseEvent DatoRecibido(Dato), Nothing)
        End If
    End Sub
End Class
