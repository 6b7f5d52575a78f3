''' <summary>
''' Converts hexadecimal, binary and decimal text into one another, and decodes an eight-digit hex
''' string as an IEEE 754 single-precision float. HexToBin expands each hex digit into four bits.
''' BinToHex goes the other way by passing each four-character slice through BinToDec and Hex.
''' ConvierteTLS_HEX chains HexToBin and BinToDec to split out the sign, exponent and mantissa
''' fields. The functions share no state and can be called in any order.
''' </summary>
Module Conversiones
    '-----------------------------------------------------------------
    'Hexadecimal A Binario
    Public Function HexToBin(ByVal HexStr As String) As String
        Dim tStr As String
        Dim cont As Integer
        tStr = ""
        For cont = 1 To Len(HexStr)
            Select Case UCase(Mid(HexStr, cont, 1))
                Case "0" : tStr = tStr & "0000" 'Cero
                Case "1" : tStr = tStr & "0001" 'Uno
                Case "2" : tStr = tStr & "0010" 'Dos
                Case "3" : tStr = tStr & "0011" 'Tres
                Case "4" : tStr = tStr & "0100" 'Cuatro
                Case "5" : tStr = tStr & "0101" 'Cinco
                Case "6" : tStr = tStr & "0110" 'Seis
                Case "7" : tStr = tStr & "0111" 'Siete
                Case "8" : tStr = tStr & "1000" 'Ocho
                Case "9" : tStr = tStr & "1001" 'Nueve
                Case "A" : tStr = tStr & "1010" 'ALT 65
                Case "B" : tStr = tStr & "1011" 'ALT 66
                Case "C" : tStr = tStr & "1100" 'ALT 67
                Case "D" : tStr = tStr & "1101" 'ALT 68
                Case "E" : tStr = tStr & "1110" 'ALT 69
                Case "F" : tStr = tStr & "1111" 'ALT 70
                ' Any character that is not a hex digit still adds four zero bits, so the output
                ' is always four times the input length; "1G" gives "00010000".
                Case Else : tStr = tStr & "0000"
            End Select
        Next cont
        Return tStr
    End Function

    '-----------------------------------------------------------------
    'Hexadecimal A Decimal
    Public Function HexToDec(ByVal HexStr As String) As Double
        Dim tChar As String
        Dim tValue As Double, tCount As Double, tMult As Double
        Dim cont As Integer
        tMult = 1
        tValue = 0
        ' Reads from the rightmost digit while tMult grows by powers of 16; "1F" gives 15*1 + 1*16
        ' = 31.
        For cont = Len(HexStr) To 1 Step -1
            tChar = Mid(HexStr, cont, 1)
            If (tChar >= "0") And (tChar <= "9") Then
                tCount = Val(tChar)
            ElseIf (tChar >= "A") And (tChar <= "F") Then
                tCount = Asc(tChar) - Asc("A") + 10
            ElseIf (tChar >= "a") And (tChar <= "f") Then
                tCount = Asc(tChar) - Asc("a") + 10
            Else
                ' A single invalid character makes the whole result 0, the same value that an
                ' empty string gives.
                HexToDec = 0
                Exit Function
            End If
            tValue = tValue + (tCount * tMult)
            tMult = tMult * 16
        Next cont
        HexToDec = tValue
    End Function

    '-----------------------------------------------------------------
    'Decimal A Binario
    Public Function DecToBin(ByVal DecNum As Double) As String
        Dim tValue As String
        tValue = ""
        While DecNum <> 0
            ' Builds the bits right to left from successive remainders; 5 gives 1, then 2 gives 0,
            ' then 1 gives 1, so the result is "101".
            If (DecNum Mod 2) = 1 Then tValue = "1" + tValue Else tValue = "0" + tValue
            DecNum = CLng(DecNum) \ 2
        End While
        ' Zero never enters the loop, so it is written as four zero bits.
        If tValue = "" Then tValue = "0000"
        DecToBin = Format(tValue, "0000")
    End Function

    '-----------------------------------------------------------------
    'Binario A Hexadecimal
    Public Function BinToHex(ByVal BinStr As String) As String
        Dim Valor As String
        Dim cont As Integer
        Valor = ""
        ' Hex returns a single character for 0 through 15, so each slice adds exactly one digit; a
        ' short last slice such as "101" is read as 5.
        For cont = 1 To Len(BinStr) Step 4
            Valor = Valor & Hex(BinToDec(Mid(BinStr, cont, 4)))
        Next cont
        BinToHex = Valor
    End Function

    '-----------------------------------------------------------------
    'Binario A Decimal
    Public Function BinToDec(ByVal BinStr As String) As Double
        Dim tValue As Double, tMult As Double
        Dim cont As Integer
        tMult = 1
        tValue = 0
        For cont = Len(BinStr) To 1 Step -1
            ' Only "1" adds its weight, so any other character counts as a zero bit; "1010" gives
            ' 8 + 2 = 10.
            If Mid(BinStr, cont, 1) = "1" Then tValue = tValue + tMult
            tMult = tMult * 2
        Next cont
        BinToDec = tValue
    End Function

    '-----------------------------------------------------------------
    Private Function ConvierteTLS_HEX(ByVal Hexadecimal As String) As String
        ' 3FD0837C
        Dim temBinary As String
        Dim Signo As Integer
        Dim Exponete As String
        Dim Mantisa As String
        Dim Precicion As String
        Dim Resultado As String
        Dim Temporal As String

        temBinary = ""
        'CONVERTIR DE HEXADECIMAL A BINARIO
        For c As Integer = 1 To Len(Hexadecimal)
            temBinary = temBinary & HexToBin(Mid(Hexadecimal, c, 1))
        Next
        'SIGNO
        Signo = IIf(Mid(temBinary, 1, 1) = "0", 1, -1)

        'EXPONETE
        Exponete = BinToDec(Mid(temBinary, 2, 8))

        'MANTISA
        Mantisa = BinToDec(Mid(temBinary, 10))

        'PRECICION
        Precicion = 2 ^ (Exponete - 127)

        'RESULTADO
        Temporal = 1 + (Mantisa / 8388608)
        ' Uses the standard layout of one sign bit, an eight-bit exponent with bias 127 and a
        ' 23-bit fraction divided by 2^23. For "3FD0837C" the exponent bits are 127, so the scale
        ' is 1, and the result is about 1.629.
        Resultado = Signo * Precicion * Temporal

        ' Shows at most four decimals and always at least one integer digit.
        ConvierteTLS_HEX = Format(Resultado, "#########0.####")

    End Function

End Module
