Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Converts text to and from an encoded string in two stages: Encripta shifts each character along
''' a fixed alphabet and reverses the order, then PosCifrar turns each result character into a
''' two-character code. Decoding runs the same two stages in reverse order. Md5CheckSum is separate
''' and hashes a file's contents.
''' </summary>
Public Class FCifrado

    ''' <summary>
    ''' Holds the output as it is built. PosCifrar and PosDescifrar both append to it one character
    ''' or code at a time. It is Shared, so every call to Encripcion clears it first. The call then
    ''' relies on no other call touching it until it returns.
    ''' </summary>
    Private Shared NuevaPalabra As String
    ''' <summary>
    ''' Lookup table of 102 two-character codes, indexes 0 to 101. Codigos fills it before each use.
    ''' PosCifrar and PosDescifrar read it. It is Shared, so it always holds whichever format the
    ''' most recent call asked for.
    ''' </summary>
    Private Shared Codigo(101) As String

    ''' <summary>
    ''' Decript is 0 and Encript is 1. Encripta tests its mode against the literal 0, so reordering
    ''' these members would swap encoding and decoding.
    ''' </summary>
    Public Enum Encriptar
        Decript
        Encript
    End Enum
    ''' <summary>
    ''' Picks which set of two-character codes Codigos writes into Codigo. The choice changes only
    ''' how characters are spelled in the output, not which characters are accepted.
    ''' </summary>
    Public Enum Formatos
        EnDecimal
        EnHexadecimal
    End Enum

    ''' <summary>
    ''' Rewrites every entry of Codigo on each call, so no entries are left over from the other
    ''' format. Encripcion must call it before PosCifrar or PosDescifrar run. Otherwise the Select
    ''' Case arms compare against Nothing or against stale codes.
    ''' </summary>
    Private Shared Sub Codigos(ByVal Formato As Formatos)

        ' For indexes 0 to 99, the decimal table holds the index as two decimal digits; for
        ' example, index 5 is "05".
        If Formato = Formatos.EnDecimal Then
            Codigo(0) = "00"
            Codigo(1) = "01"
            Codigo(2) = "02"
            Codigo(3) = "03"
            Codigo(4) = "04"
            Codigo(5) = "05"
            Codigo(6) = "06"
            Codigo(7) = "07"
            Codigo(8) = "08"
            Codigo(9) = "09"
            Codigo(10) = "10"
            Codigo(11) = "11"
            Codigo(12) = "12"
            Codigo(13) = "13"
            Codigo(14) = "14"
            Codigo(15) = "15"
            Codigo(16) = "16"
            Codigo(17) = "17"
            Codigo(18) = "18"
            Codigo(19) = "19"
            Codigo(20) = "20"
            Codigo(21) = "21"
            Codigo(22) = "22"
            Codigo(23) = "23"
            Codigo(24) = "24"
            Codigo(25) = "25"
            Codigo(26) = "26"
            Codigo(27) = "27"
            Codigo(28) = "28"
            Codigo(29) = "29"
            Codigo(30) = "30"
            Codigo(31) = "31"
            Codigo(32) = "32"
            Codigo(33) = "33"
            Codigo(34) = "34"
            Codigo(35) = "35"
            Codigo(36) = "36"
            Codigo(37) = "37"
            Codigo(38) = "38"
            Codigo(39) = "39"
            Codigo(40) = "40"
            Codigo(41) = "41"
            Codigo(42) = "42"
            Codigo(43) = "43"
            Codigo(44) = "44"
            Codigo(45) = "45"
            Codigo(46) = "46"
            Codigo(47) = "47"
            Codigo(48) = "48"
            Codigo(49) = "49"
            Codigo(50) = "50"
            Codigo(51) = "51"
            Codigo(52) = "52"
            Codigo(53) = "53"
            Codigo(54) = "54"
            Codigo(55) = "55"
            Codigo(56) = "56"
            Codigo(57) = "57"
            Codigo(58) = "58"
            Codigo(59) = "59"
            Codigo(60) = "60"
            Codigo(61) = "61"
            Codigo(62) = "62"
            Codigo(63) = "63"
            Codigo(64) = "64"
            Codigo(65) = "65"
            Codigo(66) = "66"
            Codigo(67) = "67"
            Codigo(68) = "68"
            Codigo(69) = "69"
            Codigo(70) = "70"
            Codigo(71) = "71"
            Codigo(72) = "72"
            Codigo(73) = "73"
            Codigo(74) = "74"
            Codigo(75) = "75"
            Codigo(76) = "76"
            Codigo(77) = "77"
            Codigo(78) = "78"
            Codigo(79) = "79"
            Codigo(80) = "80"
            Codigo(81) = "81"
            Codigo(82) = "82"
            Codigo(83) = "83"
            Codigo(84) = "84"
            Codigo(85) = "85"
            Codigo(86) = "86"
            Codigo(87) = "87"
            Codigo(88) = "88"
            Codigo(89) = "89"
            Codigo(90) = "90"
            Codigo(91) = "91"
            Codigo(92) = "92"
            Codigo(93) = "93"
            Codigo(94) = "94"
            Codigo(95) = "95"
            Codigo(96) = "96"
            Codigo(97) = "97"
            Codigo(98) = "98"
            Codigo(99) = "99"
            ' Indexes 100 and 101 get codes that contain a letter. This keeps every code exactly
            ' two characters long, which the pair-by-pair split in Encripcion depends on. These
            ' codes also differ from the all-digit codes, so every code in the table is unique.
            Codigo(100) = "1A"
            Codigo(101) = "1B"
        Else
            ' In the hexadecimal table, each entry is its index written as two uppercase hex
            ' digits; for example, index 26 is "1A" and index 101 is "65".
            Codigo(0) = "00"
            Codigo(1) = "01"
            Codigo(2) = "02"
            Codigo(3) = "03"
            Codigo(4) = "04"
            Codigo(5) = "05"
            Codigo(6) = "06"
            Codigo(7) = "07"
            Codigo(8) = "08"
            Codigo(9) = "09"
            Codigo(10) = "0A"
            Codigo(11) = "0B"
            Codigo(12) = "0C"
            Codigo(13) = "0D"
            Codigo(14) = "0E"
            Codigo(15) = "0F"
            Codigo(16) = "10"
            Codigo(17) = "11"
            Codigo(18) = "12"
            Codigo(19) = "13"
            Codigo(20) = "14"
            Codigo(21) = "15"
            Codigo(22) = "16"
            Codigo(23) = "17"
            Codigo(24) = "18"
            Codigo(25) = "19"
            Codigo(26) = "1A"
            Codigo(27) = "1B"
            Codigo(28) = "1C"
            Codigo(29) = "1D"
            Codigo(30) = "1E"
            Codigo(31) = "1F"
            Codigo(32) = "20"
            Codigo(33) = "21"
            Codigo(34) = "22"
            Codigo(35) = "23"
            Codigo(36) = "24"
            Codigo(37) = "25"
            Codigo(38) = "26"
            Codigo(39) = "27"
            Codigo(40) = "28"
            Codigo(41) = "29"
            Codigo(42) = "2A"
            Codigo(43) = "2B"
            Codigo(44) = "2C"
            Codigo(45) = "2D"
            Codigo(46) = "2E"
            Codigo(47) = "2F"
            Codigo(48) = "30"
            Codigo(49) = "31"
            Codigo(50) = "32"
            Codigo(51) = "33"
            Codigo(52) = "34"
            Codigo(53) = "35"
            Codigo(54) = "36"
            Codigo(55) = "37"
            Codigo(56) = "38"
            Codigo(57) = "39"
            Codigo(58) = "3A"
            Codigo(59) = "3B"
            Codigo(60) = "3C"
            Codigo(61) = "3D"
            Codigo(62) = "3E"
            Codigo(63) = "3F"
            Codigo(64) = "40"
            Codigo(65) = "41"
            Codigo(66) = "42"
            Codigo(67) = "43"
            Codigo(68) = "44"
            Codigo(69) = "45"
            Codigo(70) = "46"
            Codigo(71) = "47"
            Codigo(72) = "48"
            Codigo(73) = "49"
            Codigo(74) = "4A"
            Codigo(75) = "4B"
            Codigo(76) = "4C"
            Codigo(77) = "4D"
            Codigo(78) = "4E"
            Codigo(79) = "4F"
            Codigo(80) = "50"
            Codigo(81) = "51"
            Codigo(82) = "52"
            Codigo(83) = "53"
            Codigo(84) = "54"
            Codigo(85) = "55"
            Codigo(86) = "56"
            Codigo(87) = "57"
            Codigo(88) = "58"
            Codigo(89) = "59"
            Codigo(90) = "5A"
            Codigo(91) = "5B"
            Codigo(92) = "5C"
            Codigo(93) = "5D"
            Codigo(94) = "5E"
            Codigo(95) = "5F"
            Codigo(96) = "60"
            Codigo(97) = "61"
            Codigo(98) = "62"
            Codigo(99) = "63"
            Codigo(100) = "64"
            Codigo(101) = "65"
        End If

    End Sub

    ''' <summary>
    ''' Appends the code for one character to NuevaPalabra. The character's position in this list is
    ''' its index into Codigo. For example, "s" uses Codigo(20), which is "14" in hex and "20" in
    ''' decimal. The Select has no Case Else, so any character not listed adds nothing and silently
    ''' disappears from the output.
    ''' </summary>
    Private Shared Sub PosCifrar(ByVal Caracter As String)
        Select Case Caracter
            Case " "
                NuevaPalabra = NuevaPalabra & Codigo(0)
            Case "a"
                NuevaPalabra = NuevaPalabra & Codigo(1)
            Case "b"
                NuevaPalabra = NuevaPalabra & Codigo(2)
            Case "c"
                NuevaPalabra = NuevaPalabra & Codigo(3)
            Case "d"
                NuevaPalabra = NuevaPalabra & Codigo(4)
            Case "e"
                NuevaPalabra = NuevaPalabra & Codigo(5)
            Case "f"
                NuevaPalabra = NuevaPalabra & Codigo(6)
            Case "g"
                NuevaPalabra = NuevaPalabra & Codigo(7)
            Case "h"
                NuevaPalabra = NuevaPalabra & Codigo(8)
            Case "i"
                NuevaPalabra = NuevaPalabra & Codigo(9)
            Case "j"
                NuevaPalabra = NuevaPalabra & Codigo(10)
            Case "k"
                NuevaPalabra = NuevaPalabra & Codigo(11)
            Case "l"
                NuevaPalabra = NuevaPalabra & Codigo(12)
            Case "m"
                NuevaPalabra = NuevaPalabra & Codigo(13)
            Case "n"
                NuevaPalabra = NuevaPalabra & Codigo(14)
            Case "ñ"
                NuevaPalabra = NuevaPalabra & Codigo(15)
            Case "o"
                NuevaPalabra = NuevaPalabra & Codigo(16)
            Case "p"
                NuevaPalabra = NuevaPalabra & Codigo(17)
            Case "q"
                NuevaPalabra = NuevaPalabra & Codigo(18)
            Case "r"
                NuevaPalabra = NuevaPalabra & Codigo(19)
            Case "s"
                NuevaPalabra = NuevaPalabra & Codigo(20)
            Case "t"
                NuevaPalabra = NuevaPalabra & Codigo(21)
            Case "u"
                NuevaPalabra = NuevaPalabra & Codigo(22)
            Case "v"
                NuevaPalabra = NuevaPalabra & Codigo(23)
            Case "w"
                NuevaPalabra = NuevaPalabra & Codigo(24)
            Case "x"
                NuevaPalabra = NuevaPalabra & Codigo(25)
            Case "y"
                NuevaPalabra = NuevaPalabra & Codigo(26)
            Case "z"
                NuevaPalabra = NuevaPalabra & Codigo(27)
            Case "A"
                NuevaPalabra = NuevaPalabra & Codigo(28)
            Case "B"
                NuevaPalabra = NuevaPalabra & Codigo(29)
            Case "C"
                NuevaPalabra = NuevaPalabra & Codigo(30)
            Case "D"
                NuevaPalabra = NuevaPalabra & Codigo(31)
            Case "E"
                NuevaPalabra = NuevaPalabra & Codigo(32)
            Case "F"
                NuevaPalabra = NuevaPalabra & Codigo(33)
            Case "G"
                NuevaPalabra = NuevaPalabra & Codigo(34)
            Case "H"
                NuevaPalabra = NuevaPalabra & Codigo(35)
            Case "I"
                NuevaPalabra = NuevaPalabra & Codigo(36)
            Case "J"
                NuevaPalabra = NuevaPalabra & Codigo(37)
            Case "K"
                NuevaPalabra = NuevaPalabra & Codigo(38)
            Case "L"
                NuevaPalabra = NuevaPalabra & Codigo(39)
            Case "M"
                NuevaPalabra = NuevaPalabra & Codigo(40)
            Case "N"
                NuevaPalabra = NuevaPalabra & Codigo(41)
            Case "Ñ"
                NuevaPalabra = NuevaPalabra & Codigo(42)
            Case "O"
                NuevaPalabra = NuevaPalabra & Codigo(43)
            Case "P"
                NuevaPalabra = NuevaPalabra & Codigo(44)
            Case "Q"
                NuevaPalabra = NuevaPalabra & Codigo(45)
            Case "R"
                NuevaPalabra = NuevaPalabra & Codigo(46)
            Case "S"
                NuevaPalabra = NuevaPalabra & Codigo(47)
            Case "T"
                NuevaPalabra = NuevaPalabra & Codigo(48)
            Case "U"
                NuevaPalabra = NuevaPalabra & Codigo(49)
            Case "V"
                NuevaPalabra = NuevaPalabra & Codigo(50)
            Case "W"
                NuevaPalabra = NuevaPalabra & Codigo(51)
            Case "X"
                NuevaPalabra = NuevaPalabra & Codigo(52)
            Case "Y"
                NuevaPalabra = NuevaPalabra & Codigo(53)
            Case "Z"
                NuevaPalabra = NuevaPalabra & Codigo(54)
            Case "."
                NuevaPalabra = NuevaPalabra & Codigo(55)
            Case ","
                NuevaPalabra = NuevaPalabra & Codigo(56)
            Case "*"
                NuevaPalabra = NuevaPalabra & Codigo(57)
            Case "+"
                NuevaPalabra = NuevaPalabra & Codigo(58)
            Case "-"
                NuevaPalabra = NuevaPalabra & Codigo(59)
            Case ":"
                NuevaPalabra = NuevaPalabra & Codigo(60)
            Case ";"
                NuevaPalabra = NuevaPalabra & Codigo(61)
            Case "/"
                NuevaPalabra = NuevaPalabra & Codigo(62)
            Case "?"
                NuevaPalabra = NuevaPalabra & Codigo(63)
            Case "¿"
                NuevaPalabra = NuevaPalabra & Codigo(64)
            Case "'"
                NuevaPalabra = NuevaPalabra & Codigo(65)
            Case "="
                NuevaPalabra = NuevaPalabra & Codigo(66)
            Case "!"
                NuevaPalabra = NuevaPalabra & Codigo(67)
            Case "#"
                NuevaPalabra = NuevaPalabra & Codigo(68)
            Case "$"
                NuevaPalabra = NuevaPalabra & Codigo(69)
            Case "%"
                NuevaPalabra = NuevaPalabra & Codigo(70)
            Case "&"
                NuevaPalabra = NuevaPalabra & Codigo(71)
            Case "("
                NuevaPalabra = NuevaPalabra & Codigo(72)
            Case ")"
                NuevaPalabra = NuevaPalabra & Codigo(73)
            Case "{"
                NuevaPalabra = NuevaPalabra & Codigo(74)
            Case "["
                NuevaPalabra = NuevaPalabra & Codigo(75)
            Case "}"
                NuevaPalabra = NuevaPalabra & Codigo(76)
            Case "]"
                NuevaPalabra = NuevaPalabra & Codigo(77)
            Case "<"
                NuevaPalabra = NuevaPalabra & Codigo(78)
            Case ">"
                NuevaPalabra = NuevaPalabra & Codigo(79)
            Case "¡"
                NuevaPalabra = NuevaPalabra & Codigo(80)
            Case "0"
                NuevaPalabra = NuevaPalabra & Codigo(81)
            Case "1"
                NuevaPalabra = NuevaPalabra & Codigo(82)
            Case "2"
                NuevaPalabra = NuevaPalabra & Codigo(83)
            Case "3"
                NuevaPalabra = NuevaPalabra & Codigo(84)
            Case "4"
                NuevaPalabra = NuevaPalabra & Codigo(85)
            Case "5"
                NuevaPalabra = NuevaPalabra & Codigo(86)
            Case "6"
                NuevaPalabra = NuevaPalabra & Codigo(87)
            Case "7"
                NuevaPalabra = NuevaPalabra & Codigo(88)
            Case "8"
                NuevaPalabra = NuevaPalabra & Codigo(89)
            Case "9"
                NuevaPalabra = NuevaPalabra & Codigo(90)
            Case "@"
                NuevaPalabra = NuevaPalabra & Codigo(91)
            Case "\"
                NuevaPalabra = NuevaPalabra & Codigo(92)
            Case "|"
                NuevaPalabra = NuevaPalabra & Codigo(93)
            Case "°"
                NuevaPalabra = NuevaPalabra & Codigo(94)
            Case "¬"
                NuevaPalabra = NuevaPalabra & Codigo(95)
            Case "_"
                NuevaPalabra = NuevaPalabra & Codigo(96)
            Case "´"
                NuevaPalabra = NuevaPalabra & Codigo(97)
            Case "¨"
                NuevaPalabra = NuevaPalabra & Codigo(98)
            Case "`"
                NuevaPalabra = NuevaPalabra & Codigo(99)
            Case "^"
                NuevaPalabra = NuevaPalabra & Codigo(100)
            Case "~"
                ' "~" is the last entry and uses index 101, the top of the Codigo array. A new
                ' character would need a larger array and a code in both tables.
                NuevaPalabra = NuevaPalabra & Codigo(101)
        End Select
    End Sub

    ''' <summary>
    ''' Exact inverse of PosCifrar: it finds which Codigo entry matches the two-character pair and
    ''' appends that entry's character. Select Case tests the arms in order and stops at the first
    ''' match. A pair that matches no code appends nothing, so unknown pairs are dropped rather than
    ''' raising an error.
    ''' </summary>
    Private Shared Sub PosDescifrar(ByVal Codigo1 As String)
        Select Case Codigo1
            Case Codigo(0)
                NuevaPalabra = NuevaPalabra & " "
            Case Codigo(1)
                NuevaPalabra = NuevaPalabra & "a"
            Case Codigo(2)
                NuevaPalabra = NuevaPalabra & "b"
            Case Codigo(3)
                NuevaPalabra = NuevaPalabra & "c"
            Case Codigo(4)
                NuevaPalabra = NuevaPalabra & "d"
            Case Codigo(5)
                NuevaPalabra = NuevaPalabra & "e"
            Case Codigo(6)
                NuevaPalabra = NuevaPalabra & "f"
            Case Codigo(7)
                NuevaPalabra = NuevaPalabra & "g"
            Case Codigo(8)
                NuevaPalabra = NuevaPalabra & "h"
            Case Codigo(9)
                NuevaPalabra = NuevaPalabra & "i"
            Case Codigo(10)
                NuevaPalabra = NuevaPalabra & "j"
            Case Codigo(11)
                NuevaPalabra = NuevaPalabra & "k"
            Case Codigo(12)
                NuevaPalabra = NuevaPalabra & "l"
            Case Codigo(13)
                NuevaPalabra = NuevaPalabra & "m"
            Case Codigo(14)
                NuevaPalabra = NuevaPalabra & "n"
            Case Codigo(15)
                NuevaPalabra = NuevaPalabra & "ñ"
            Case Codigo(16)
                NuevaPalabra = NuevaPalabra & "o"
            Case Codigo(17)
                NuevaPalabra = NuevaPalabra & "p"
            Case Codigo(18)
                NuevaPalabra = NuevaPalabra & "q"
            Case Codigo(19)
                NuevaPalabra = NuevaPalabra & "r"
            Case Codigo(20)
                NuevaPalabra = NuevaPalabra & "s"
            Case Codigo(21)
                NuevaPalabra = NuevaPalabra & "t"
            Case Codigo(22)
                NuevaPalabra = NuevaPalabra & "u"
            Case Codigo(23)
                NuevaPalabra = NuevaPalabra & "v"
            Case Codigo(24)
                NuevaPalabra = NuevaPalabra & "w"
            Case Codigo(25)
                NuevaPalabra = NuevaPalabra & "x"
            Case Codigo(26)
                NuevaPalabra = NuevaPalabra & "y"
            Case Codigo(27)
                NuevaPalabra = NuevaPalabra & "z"
            Case Codigo(28)
                NuevaPalabra = NuevaPalabra & "A"
            Case Codigo(29)
                NuevaPalabra = NuevaPalabra & "B"
            Case Codigo(30)
                NuevaPalabra = NuevaPalabra & "C"
            Case Codigo(31)
                NuevaPalabra = NuevaPalabra & "D"
            Case Codigo(32)
                NuevaPalabra = NuevaPalabra & "E"
            Case Codigo(33)
                NuevaPalabra = NuevaPalabra & "F"
            Case Codigo(34)
                NuevaPalabra = NuevaPalabra & "G"
            Case Codigo(35)
                NuevaPalabra = NuevaPalabra & "H"
            Case Codigo(36)
                NuevaPalabra = NuevaPalabra & "I"
            Case Codigo(37)
                NuevaPalabra = NuevaPalabra & "J"
            Case Codigo(38)
                NuevaPalabra = NuevaPalabra & "K"
            Case Codigo(39)
                NuevaPalabra = NuevaPalabra & "L"
            Case Codigo(40)
                NuevaPalabra = NuevaPalabra & "M"
            Case Codigo(41)
                NuevaPalabra = NuevaPalabra & "N"
            Case Codigo(42)
                NuevaPalabra = NuevaPalabra & "Ñ"
            Case Codigo(43)
                NuevaPalabra = NuevaPalabra & "O"
            Case Codigo(44)
                NuevaPalabra = NuevaPalabra & "P"
            Case Codigo(45)
                NuevaPalabra = NuevaPalabra & "Q"
            Case Codigo(46)
                NuevaPalabra = NuevaPalabra & "R"
            Case Codigo(47)
                NuevaPalabra = NuevaPalabra & "S"
            Case Codigo(48)
                NuevaPalabra = NuevaPalabra & "T"
            Case Codigo(49)
                NuevaPalabra = NuevaPalabra & "U"
            Case Codigo(50)
                NuevaPalabra = NuevaPalabra & "V"
            Case Codigo(51)
                NuevaPalabra = NuevaPalabra & "W"
            Case Codigo(52)
                NuevaPalabra = NuevaPalabra & "X"
            Case Codigo(53)
                NuevaPalabra = NuevaPalabra & "Y"
            Case Codigo(54)
                NuevaPalabra = NuevaPalabra & "Z"
            Case Codigo(55)
                NuevaPalabra = NuevaPalabra & "."
            Case Codigo(56)
                NuevaPalabra = NuevaPalabra & ","
            Case Codigo(57)
                NuevaPalabra = NuevaPalabra & "*"
            Case Codigo(58)
                NuevaPalabra = NuevaPalabra & "+"
            Case Codigo(59)
                NuevaPalabra = NuevaPalabra & "-"
            Case Codigo(60)
                NuevaPalabra = NuevaPalabra & ":"
            Case Codigo(61)
                NuevaPalabra = NuevaPalabra & ";"
            Case Codigo(62)
                NuevaPalabra = NuevaPalabra & "/"
            Case Codigo(63)
                NuevaPalabra = NuevaPalabra & "?"
            Case Codigo(64)
                NuevaPalabra = NuevaPalabra & "¿"
            Case Codigo(65)
                NuevaPalabra = NuevaPalabra & "'"
            Case Codigo(66)
                NuevaPalabra = NuevaPalabra & "="
            Case Codigo(67)
                NuevaPalabra = NuevaPalabra & "!"
            Case Codigo(68)
                NuevaPalabra = NuevaPalabra & "#"
            Case Codigo(69)
                NuevaPalabra = NuevaPalabra & "$"
            Case Codigo(70)
                NuevaPalabra = NuevaPalabra & "%"
            Case Codigo(71)
                NuevaPalabra = NuevaPalabra & "&"
            Case Codigo(72)
                NuevaPalabra = NuevaPalabra & "("
            Case Codigo(73)
                NuevaPalabra = NuevaPalabra & ")"
            Case Codigo(74)
                NuevaPalabra = NuevaPalabra & "{"
            Case Codigo(75)
                NuevaPalabra = NuevaPalabra & "["
            Case Codigo(76)
                NuevaPalabra = NuevaPalabra & "}"
            Case Codigo(77)
                NuevaPalabra = NuevaPalabra & "]"
            Case Codigo(78)
                NuevaPalabra = NuevaPalabra & "<"
            Case Codigo(79)
                NuevaPalabra = NuevaPalabra & ">"
            Case Codigo(80)
                NuevaPalabra = NuevaPalabra & "¡"
            Case Codigo(81)
                NuevaPalabra = NuevaPalabra & "0"
            Case Codigo(82)
                NuevaPalabra = NuevaPalabra & "1"
            Case Codigo(83)
                NuevaPalabra = NuevaPalabra & "2"
            Case Codigo(84)
                NuevaPalabra = NuevaPalabra & "3"
            Case Codigo(85)
                NuevaPalabra = NuevaPalabra & "4"
            Case Codigo(86)
                NuevaPalabra = NuevaPalabra & "5"
            Case Codigo(87)
                NuevaPalabra = NuevaPalabra & "6"
            Case Codigo(88)
                NuevaPalabra = NuevaPalabra & "7"
            Case Codigo(89)
                NuevaPalabra = NuevaPalabra & "8"
            Case Codigo(90)
                NuevaPalabra = NuevaPalabra & "9"
            Case Codigo(91)
                NuevaPalabra = NuevaPalabra & "@"
            Case Codigo(92)
                NuevaPalabra = NuevaPalabra & "\"
            Case Codigo(93)
                NuevaPalabra = NuevaPalabra & "|"
            Case Codigo(94)
                NuevaPalabra = NuevaPalabra & "°"
            Case Codigo(95)
                NuevaPalabra = NuevaPalabra & "¬"
            Case Codigo(96)
                NuevaPalabra = NuevaPalabra & "_"
            Case Codigo(97)
                NuevaPalabra = NuevaPalabra & "´"
            Case Codigo(98)
                NuevaPalabra = NuevaPalabra & "¨"
            Case Codigo(99)
                NuevaPalabra = NuevaPalabra & "`"
            Case Codigo(100)
                NuevaPalabra = NuevaPalabra & "^"
            Case Codigo(101)
                NuevaPalabra = NuevaPalabra & "~"
        End Select
    End Sub

    ''' <summary>
    ''' Full round trip with the code table. Encoding runs Encripta first and then maps each
    ''' character to a code. Decoding maps codes back to characters and then runs Encripta in
    ''' reverse mode. Example: "Pa" encodes to "sA" in Encripta. In hex, "s" becomes "14" and "A"
    ''' becomes "1C", giving "141C". Decoding "141C" gives "sA" and then "Pa".
    ''' </summary>
    Public Overloads Shared Function Encripcion(ByVal Texto As String, ByVal Formato As Formatos, ByVal Modo As Encriptar) As String
        Dim Temp As String
        Dim Resultado As String
        Dim Temp1 As String
        Dim Nueva As String = ""
        Dim cont As Integer
        Dim i As Integer

        ' This must come before any use of PosCifrar or PosDescifrar, because both read Codigo.
        Codigos(Formato)
        ' NuevaPalabra is shared and only ever appended to, so without this reset the result would
        ' carry over output from the previous call.
        NuevaPalabra = ""

        If Modo = Encriptar.Encript Then
            ' The shifting step runs before the code mapping, so PosCifrar sees the shifted and
            ' reversed characters, not the caller's text.
            Temp = Encripta(Texto, Modo)
            i = Temp.Length
            ' The counter runs from 1, so the Substring start is cont - 1 to stay zero-based. An
            ' empty string skips the loop and returns "".
            For cont = 1 To i
                Temp1 = Temp.Substring(cont - 1, 1)
                PosCifrar(Temp1)
            Next
            Nueva = NuevaPalabra
        End If
        ' Both If blocks check the mode separately, so any other value leaves Nueva as "".
        If Modo = Encriptar.Decript Then
            i = Texto.Length()
            Temp = Texto
            ' Steps two characters at a time because every code is exactly two characters long.
            ' Texto must have an even length. With an odd length, the final Substring(cont, 2)
            ' reaches past the end and throws.
            For cont = 0 To i - 1 Step 2
                Temp1 = Temp.Substring(cont, 2)
                PosDescifrar(Temp1)
            Next
            ' This undoes the forward shift and the reversal that Encripta applied during
            ' encoding, which is why the code mapping has to be reversed before this call.
            Nueva = Encripta(NuevaPalabra, Modo)
        End If
        Resultado = Nueva
        Return Resultado
    End Function

    ''' <summary>
    ''' Runs only the shift-and-reverse stage, with no two-character codes. Its output is therefore
    ''' the same length as the input after the quotes are stripped.
    ''' </summary>
    Public Overloads Shared Function Encripcion(ByVal Texto As String, ByVal Modo As Encriptar) As String
        Return Encripta(Texto, Modo)
    End Function

    ''' <summary>
    ''' Each character is moved along the alphabet in Nueva by a distance equal to the length of
    ''' Cadena, and the output is built from the last input character to the first. The shift
    ''' depends on the string's length, so decoding only works on the exact output of encoding.
    ''' Example with "Pa", length 2: "a" at position 2 moves to position 4, "s". "P" at position 1
    ''' moves to position 3, "A". Reading them in reverse order gives "sA".
    ''' </summary>
    Private Shared Function Encripta(ByVal Cadena As String, ByVal Encriptar As Encriptar) As String
        Dim Resultado As String = ""
        Dim JCadena As String = ""
        Dim Nueva As String
        Dim i As Integer
        Dim n As Integer

        ' Double quotes and apostrophes are removed before any shifting. They are never encoded,
        ' and a decoded result never contains them.
        Cadena = Replace(Replace(Cadena, Chr(34), ""), "'", "")

        ' This is the shifting alphabet, and the order of its characters is what defines the
        ' substitution. Reordering it or adding characters changes every encoded output, so text
        ' encoded before the change would no longer decode.
        Nueva = "PaAsSdDfFgGhH<>@01928$%&/\|°¬ ()=¿?¡qQwWeErRt34756!#TyYuUiIoOpjJkKlLñÑzZxXcCvVbBnNmM,;.:-_{}[]^`´+¨*~"
        ' Repeats the alphabet once per input character. This gives room so that a position plus
        ' or minus Len(Cadena) still falls inside Resultado.
        For i = 1 To Len(Cadena)
            Resultado = Resultado + Nueva
        Next i
        Select Case Encriptar
            ' Decoding. The search starts at position 1 + Len(Cadena), so after subtracting the
            ' length the position is still 1 or more. Example with "sA": "A" is found at 3 and 3 -
            ' 2 = 1, which is "P". Then "s" is found at 4 and 4 - 2 = 2, which is "a". The result
            ' is "Pa".
            Case 0
                For n = Len(Cadena) To 1 Step -1
                    ' Mid(Cadena, n, 1) takes the input character at position n, and n runs
                    ' backwards. Reading backwards undoes the reversal applied during encoding.
                    JCadena = JCadena + Mid(Resultado, InStr(1 + Len(Cadena), Resultado, Mid(Cadena, n, 1)) - Len(Cadena), 1)
                Next

            ' Encoding. The search starts at position 1, so it finds each character's first
            ' occurrence. Adding the length then reads a character further along the repeated
            ' alphabet.
            Case Else
                For n = Len(Cadena) To 1 Step -1
                    ' InStr returns a 1-based position and Mid reads 1-based, so the two together
                    ' need no offset correction.
                    JCadena = JCadena + Mid(Resultado, InStr(1, Resultado, Mid(Cadena, n, 1)) + Len(Cadena), 1)
                Next

        End Select
        Nueva = JCadena
        Return Nueva
    End Function

    'Calcula el md5 de un archivo
    '   Devuelve cadena de 32 caracteres
    '         esta cadena puede tener caracteres desde [A-F] y [0-9] (Hexadecimal)
    Public Shared Function Md5CheckSum(ByVal strFile As String) As String
        Dim md5Hash As MD5 = MD5.Create()
        Dim resultado As String

        ' File.OpenRead opens the file read-only. The Using block closes the stream even if
        ' ComputeHash throws. A missing or locked file raises its exception to the caller.
        Using stream As FileStream = File.OpenRead(strFile)
            Dim hash As Byte() = md5Hash.ComputeHash(stream)
            ' BitConverter.ToString gives uppercase byte pairs separated by dashes. Removing the
            ' dashes leaves the 16 hash bytes as 32 characters.
            resultado = BitConverter.ToString(hash).Replace("-", String.Empty)
        End Using

        Return resultado
    End Function

End Class
