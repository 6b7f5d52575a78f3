' Reads card tokens from a serial port and raises TokenRecibido with an ID and a card number
' decoded from each frame. The constructor fixes the line settings and can open the port through
' SafeOpen. When bytes arrive, the DataReceived handler waits, reads and discards the buffers,
' then passes the bytes as a string to CargaDatosToken. That function rebuilds them as hex, trims
' and strips leading bits, and slices out the two fields.
Imports System.IO, System.IO.Ports, System.Data, System.ComponentModel
Public Class comToken : Inherits SerialPort
    'Propiedades
    Public Class Datos
        Private _ID As Decimal
        Public Property ID() As Decimal
            Get
                Return _ID
            End Get
            Set(ByVal value As Decimal)
                _ID = value
            End Set
        End Property
        Private _Tarjeta As Decimal
        Public Property Tarjeta() As Decimal
            Get
                Return _Tarjeta
            End Get
            Set(ByVal value As Decimal)
                _Tarjeta = value
            End Set
        End Property
    End Class

    'Eventos
    Public Event TokenRecibido(dat As Datos)

    ''' <summary>
    ''' The line runs at 57600 baud with 8 data bits, even parity and two stop bits, with RTS and
    ''' DTR raised. The port opens only when open is True.
    ''' </summary>
    Public Sub New(portName As String, Optional open As Boolean = False)
        MyBase.New(portName)
        With Me
            .Handshake = Handshake.None
            .ReadBufferSize = 24
            .WriteBufferSize = 4
            ' Mono's SerialPort does not implement these two settings; there their defaults
            ' (False and 1) stand.
            Try
                .DiscardNull = False
                .ReceivedBytesThreshold = 2
            Catch ex As NotImplementedException
            End Try
            .RtsEnable = True
            .BaudRate = 57600
            .DataBits = 8
            .StopBits = StopBits.Two
            .ReadBufferSize = 24
            .DtrEnable = True
            .Parity = Parity.Even
        End With
        'Open COM port
        If open Then SafeOpen()
    End Sub

    ''' <summary>
    ''' The SerialPort raises this on a worker thread, so TokenRecibido handlers must marshal to the
    ''' UI thread themselves. Exceptions only go to Debug output.
    ''' </summary>
    Private Sub COMToken_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles MyBase.DataReceived
        Select Case e.EventType
            Case SerialData.Chars
                ' The event can fire after as few as two bytes, so the pause lets the rest of a
                ' frame arrive before BytesToRead is taken.
                Threading.Thread.Sleep(200)
                'Variables
                Dim intBytesToRead As Integer
                Dim bytBuffer() As Byte
                Dim datToken As Datos
                'Recibe COM Port
                Try
                    intBytesToRead = Me.BytesToRead
                    ReDim bytBuffer(intBytesToRead - 1)
                    Dim intBytesRead As Integer = Me.Read(bytBuffer, 0, intBytesToRead)
                    Dim CadenaD As String = ""
                    Dim byteD As Byte
                    For Each byteD In bytBuffer
                        ' Each byte becomes one character so that CargaDatosToken can recover its
                        ' code with Asc.
                        CadenaD = CadenaD & Chr(byteD)
                    Next
                    ' Both buffers are cleared so that leftover bytes are not taken as the start
                    ' of the next token.
                    DiscardOutBuffer()
                    DiscardInBuffer()
                    'Crea Dato Leido
                    datToken = New Datos
                    datToken = CargaDatosToken(CadenaD)
                    'Evento Recepción de Datos
                    RaiseEvent TokenRecibido(datToken)
                Catch ex As Exception
                    Debug.WriteLine(ex.Message)
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Open failures such as a missing or busy port are swallowed, and the caller learns the result
    ''' only from IsOpen.
    ''' </summary>
    Public Function SafeOpen() As Boolean
        Try
            Me.Open()
        Catch ex As Exception

        End Try
        Return Me.IsOpen
    End Function

    Private Function CargaDatosToken(ByVal datos As String) As Datos
        'CADENA HEXADECIMAL
        Dim Hexadecimal As String = datos
        Dim tempHexadecimal As String = ""

        For counter As Integer = 1 To Len(Hexadecimal)
            ' Each character becomes two hex digits, so a byte of 10 gives "0A" and a byte of 255
            ' gives "FF".
            tempHexadecimal += Hex(Asc(Mid(Hexadecimal, counter, 1))).ToString.PadLeft(2, "0"c)
        Next

        ' Only the last 36 hex digits (18 bytes) are kept: with 40 digits, it keeps the slice from
        ' position 5 onward.
        If Len(tempHexadecimal) >= 36 Then tempHexadecimal = Mid(tempHexadecimal, Len(tempHexadecimal) - 35, 36)

        Dim cont As Int32 = 1
        Do
            ' Leading "00" pairs are skipped. For "0000A1..." the slice starts at position 5, and
            ' if every pair is zero the string is left as it is.
            If Mid(tempHexadecimal, cont, 2) <> "00" Then
                tempHexadecimal = Mid(tempHexadecimal, cont, 37 - cont)
                Exit Do
            End If
            cont += 2
        Loop Until cont > 36

        tempHexadecimal = HexToBin(tempHexadecimal)
        For counter As Integer = 1 To Len(tempHexadecimal)
            ' Everything up to the first 1 bit is dropped, and so is the bit after it; the fields
            ' start after that.
            If Mid(tempHexadecimal, counter, 1) = 1 Then
                tempHexadecimal = Mid(tempHexadecimal, counter + 2)
                Exit For
            End If
        Next

        'Datos
        Dim Token As New Datos
        ' The first 8 remaining bits are the ID and the next 16 bits are the card number.
        Token.ID = BinToDec(Mid(tempHexadecimal, 1, 8))
        Token.Tarjeta = BinToDec(Mid(tempHexadecimal, 9, 16))

        'Regresar
        Return Token
    End Function
End Class
