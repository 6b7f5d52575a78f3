Imports System.Drawing
Imports System.IO

''' <summary>
''' General helpers of the library: the numbered error of every function, and image conversion.
''' </summary>
Public Class FGenerales

    ''' <summary>
    ''' Raises the error of a library function as an exception whose message carries the code,
    ''' the function and the detail, e.g. "Error 005 (Funcion: Carpetas): ...".
    ''' </summary>
    Public Sub genera_excepcion(ByVal codigo As String, ByVal lugar As String, ByVal detalle As String)
        Throw New Exception("Error " & codigo & " (" & lugar & "): " & detalle)
    End Sub

    ''' <summary>
    ''' Turns the bytes of a stored picture into an Image; Nothing for no bytes.
    ''' </summary>
    Public Shared Function Bytes2Image(ByVal bytes() As Byte) As Image
        If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
        Using ms As New MemoryStream(bytes)
            Return New Bitmap(Image.FromStream(ms))
        End Using
    End Function

End Class
