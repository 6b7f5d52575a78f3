' Turns month numbers (1 to 12) and weekday numbers (1 to 7) into Spanish or English names. The
' two functions are independent and share only the FGenerales instance, which they call with a
' code and a context text when the number is out of range. Each function starts its result as the
' empty string and fills it through a Select Case, so if the error call returns, the caller gets
' the empty string.
Imports Microsoft.Office.Interop

Public Class FTiempos

    ''' <summary>
    ''' Error helper used by the Case Else branches of both functions; each FTiempos instance
    ''' creates its own.
    ''' </summary>
    Dim er As New FGenerales

    ''' <summary>
    ''' No As clause, so the return type is Object. Only the exact uppercase "E" selects Spanish;
    ''' any other value, such as "e" or "I", yields English. Example: nombre_mes(3) gives "Marzo",
    ''' and nombre_mes(3, "I") gives "March".
    ''' </summary>
    Public Function nombre_mes(ByVal numero_mes As Integer, Optional ByVal idioma_E_or_I As String = "E")
        ' Default result kept when numero_mes falls outside 1 to 12 and the error call returns.
        nombre_mes = ""
        Select Case numero_mes
            Case 1
                If idioma_E_or_I = "E" Then
                    nombre_mes = "Enero"
                Else
                    nombre_mes = "January"
                End If
            Case 2
                If idioma_E_or_I = "E" Then
                    nombre_mes = "Febrero"
                Else
                    nombre_mes = "February"
                End If
            Case 3
                If idioma_E_or_I = "E" Then
                    nombre_mes = "Marzo"
                Else
                    nombre_mes = "March"
                End If
            Case 4
                If idioma_E_or_I = "E" Then
                    nombre_mes = "Abril"
                Else
                    nombre_mes = "April"
                End If
            Case 5
                If idioma_E_or_I = "E" Then
                    nombre_mes = "Mayo"
                Else
                    nombre_mes = "May"
                End If
            Case 6
                If idioma_E_or_I = "E" Then
                    nombre_mes = "Junio"
                Else
                    nombre_mes = "June"
                End If
            Case 7
                If idioma_E_or_I = "E" Then
                    nombre_mes = "Julio"
                Else
                    nombre_mes = "July"
                End If
            Case 8
                If idioma_E_or_I = "E" Then
                    nombre_mes = "Agosto"
                Else
                    nombre_mes = "August"
                End If
            Case 9
                If idioma_E_or_I = "E" Then
                    nombre_mes = "Septiembre"
                Else
                    nombre_mes = "September"
                End If
            Case 10
                If idioma_E_or_I = "E" Then
                    nombre_mes = "Octubre"
                Else
                    nombre_mes = "October"
                End If
            Case 11
                If idioma_E_or_I = "E" Then
                    nombre_mes = "Noviembre"
                Else
                    nombre_mes = "November"
                End If
            Case 12
                If idioma_E_or_I = "E" Then
                    nombre_mes = "Diciembre"
                Else
                    nombre_mes = "December"
                End If
            Case Else
                ' Reached for 0, negatives or 13 and above; code "001" marks the month function.
                er.genera_excepcion("001", "Funcion: Nombre de Mes", "")
        End Select
    End Function

    ''' <summary>
    ''' Returns Object as well. The language flag works as in nombre_mes. comienzosemana_L_or_D says
    ''' how the input is numbered: exactly "D" means 1 is Sunday, and any other value means 1 is
    ''' Monday.
    ''' </summary>
    Public Function nombre_dia_semana(ByVal numero_dia As Integer, Optional ByVal idioma_E_or_I As String = "E", Optional ByVal comienzosemana_L_or_D As String = "L")
        nombre_dia_semana = ""

        ' Remaps Sunday-first numbers onto the Monday-first scale used below: with "D", 1 becomes
        ' 7 (Domingo/Sunday) and 2 becomes 1 (Lunes/Monday). Values outside 1 to 7 pass through
        ' unchanged and reach Case Else.
        If comienzosemana_L_or_D = "D" Then
            Select Case numero_dia
                Case 1
                    numero_dia = 7
                Case 2
                    numero_dia = 1
                Case 3
                    numero_dia = 2
                Case 4
                    numero_dia = 3
                Case 5
                    numero_dia = 4
                Case 6
                    numero_dia = 5
                Case 7
                    numero_dia = 6
            End Select
        End If

        ' Here 1 is always Monday and 7 Sunday, whatever week start was chosen.
        Select Case numero_dia
            Case 1
                If idioma_E_or_I = "E" Then
                    nombre_dia_semana = "Lunes"
                Else
                    nombre_dia_semana = "Monday"
                End If
            Case 2
                If idioma_E_or_I = "E" Then
                    nombre_dia_semana = "Martes"
                Else
                    nombre_dia_semana = "Tuesday"
                End If
            Case 3
                If idioma_E_or_I = "E" Then
                    nombre_dia_semana = "Miercoles"
                Else
                    nombre_dia_semana = "Wednesday"
                End If
            Case 4
                If idioma_E_or_I = "E" Then
                    nombre_dia_semana = "Jueves"
                Else
                    nombre_dia_semana = "Thursday"
                End If
            Case 5
                If idioma_E_or_I = "E" Then
                    nombre_dia_semana = "Viernes"
                Else
                    nombre_dia_semana = "Friday"
                End If
            Case 6
                If idioma_E_or_I = "E" Then
                    nombre_dia_semana = "Sabado"
                Else
                    nombre_dia_semana = "Saturday"
                End If
            Case 7
                If idioma_E_or_I = "E" Then
                    nombre_dia_semana = "Domingo"
                Else
                    nombre_dia_semana = "Sunday"
                End If
            Case Else
                ' Code "002" marks the weekday function; if this call returns, the result is the
                ' empty string.
                er.genera_excepcion("002", "Funcion: Nombre de Dia", "")
        End Select
    End Function
End Class
