' Checks and normalizes one incoming value against a configured restriction, returning a
' clsResultado whose Valor is either the accepted value or a substitute and whose ConError flags
' any rejection or substitution. ValidarVariable downloads the restriction list for a module from
' the wsLanbeto web service, picks the entry whose Campo matches the requested name and hands it
' to Validar. Validar branches on the restriction's Tipo. It converts the value to text, integer,
' Boolean, date or decimal, then applies null substitution, character rules, comparison rules and,
' for text, a regular expression, stopping at the first check that fails. EsNulo and Truncar are
' private helpers for the non-text branches.
Imports System.Text.RegularExpressions
Imports System.Globalization

Public Class clsValidacion

    ''' <summary>
    ''' Validates Valor against the restriction named Estilo inside module Modulo. Each call builds
    ''' a new proxy and makes one service request, so validating many values costs one round trip
    ''' per value. Exceptions from the service call are not caught here and reach the caller
    ''' unchanged.
    ''' </summary>
    Public Shared Function ValidarVariable(ByVal Valor As Object, Modulo As String, Estilo As String) As clsResultado
        ' The service address is read from application settings, so pointing at another endpoint
        ' only needs a configuration change.
        Dim ObWs As New wsLanbeto.wsLanbeTo With {.Url = My.MySettings.Default.Validaciones_wsLanbeto_wsLanbeTo}
        Dim ListCampoEstilo() As wsLanbeto.clsCampoReestriccion

        ' The whole restriction list for the module is returned and filtered locally below. A
        ' Nothing result would make the For Each loop throw to the caller.
        ListCampoEstilo = ObWs.ObtenerCamposReestricciones(Modulo)
        ' Used when no entry matches Estilo: a newly constructed restriction is passed to Validar,
        ' and its default Tipo then decides which branch runs.
        Dim campoEstilo As New wsLanbeto.clsCampoReestriccion

        For Each ReEstilo As wsLanbeto.clsCampoReestriccion In ListCampoEstilo
            ' The first entry whose Campo equals Estilo wins; any later entry with the same name
            ' is ignored.
            If ReEstilo.Campo = Estilo Then
                campoEstilo = ReEstilo
                Exit For
            End If
        Next

        ' Validar takes the restriction object directly, so it can also be called without the web
        ' service when a restriction is already at hand.
        Return Validar(Valor, campoEstilo)

    End Function

    ''' <summary>
    ''' Each branch converts Valor inside its own Try. Any exception there, whether from the
    ''' conversion, a rule's CType or a comparison, ends in that branch's Catch and is reported as a
    ''' type mismatch, with Campo.ValorErrorTipo as the substitute. ConError is True both for
    ''' rejected values and for values this method replaced, for example on null substitution or
    ''' character replacement. Callers therefore have to read Valor as well as the flag. Within a
    ''' branch the checks run in a fixed order, and the first failing one returns.
    ''' </summary>
    Public Shared Function Validar(ByVal Valor As Object, ByVal Campo As wsLanbeto.clsCampoReestriccion) As clsResultado
        Dim Resultado As New clsResultado
        ' Tipo selects the conversion and the checks that apply. Values whose Tipo is not listed
        ' here fall through to Case Else and pass unchanged.
        Select Case Campo.Tipo
            Case wsLanbeto.TipoReestriccion.Caracter

                ' Text branch order: length, null, characters, comparison rules, then the regular
                ' expression. Each step returns on failure, so a value with both a forbidden
                ' character and a failing rule reports only the character.
                Try

                    '************************************************
                    'Obtenemos variables de la reestriccion y del
                    'valor
                    '************************************************
                    Dim strValor As String = CStr(Valor)

                    '************************************************
                    'Si se utiliza validar cadena, validamos su longitud
                    '************************************************

                    If strValor.Length > Campo.Length Then
                        ' Length is measured on the raw text before any replacement or null
                        ' handling. Example: Campo.Length 5 and Valor "abcdef" return here with
                        ' the text unchanged. With Campo.Length 0, only empty text gets past this
                        ' check.
                        Resultado.ConError = True
                        Resultado.MensajeError = "El campo sobrepasa el numero de caracteres"
                        Resultado.Valor = strValor
                        Return Resultado
                    End If


                    '************************************************
                    'Si el valor es nulo no pasa
                    '************************************************
                    If Campo.ValidaNulo Then
                        ' CStr turns Nothing into an empty string, so Nothing also lands here. The
                        ' empty value is replaced by ValorSiNulo, and ConError is still set to
                        ' True even though substitution is the configured outcome.
                        If IsDBNull(strValor) Or strValor = "" Then
                            strValor = Campo.ValorSiNulo
                            Resultado.ConError = True
                            Resultado.MensajeError = "El campo es nulo y se sustituyo por " & strValor
                            Resultado.Valor = strValor
                            Return Resultado
                        End If

                    End If

                    ' Every configured character is checked, not just the first one found, so the
                    ' message can list all of them.
                    If Campo.ValidaCaracteres Then
                        Dim Caracteres As New List(Of String)
                        For Each CaracEsp As wsLanbeto.clsCaracteresReestriccion In Campo.Caracteres
                            ' Characters marked for replacement are swapped in strValor and still
                            ' counted as errors. The others are only reported and stay in the
                            ' text.
                            If CaracEsp.ReemplazarCaracter Then
                                If strValor.Contains(CaracEsp.CaracterInvalido) Then
                                    Caracteres.Add(CaracEsp.CaracterInvalido)
                                    ' String.Replace swaps every occurrence, and each rule sees
                                    ' the text left by the rules before it. Example: a rule "&" to
                                    ' "y" turns "A&B" into "AyB". Rules "a" to "b" followed by "b"
                                    ' to "c" turn "a" into "c".
                                    strValor = strValor.Replace(CaracEsp.CaracterInvalido, CaracEsp.CaracterValido)
                                End If
                            Else
                                If strValor.Contains(CaracEsp.CaracterInvalido) Then
                                    Caracteres.Add(CaracEsp.CaracterInvalido)
                                End If
                            End If


                        Next

                        ' Built only for the message, with each offending character followed by a
                        ' space, e.g. "& # ".
                        Dim listaCaracteres As String = ""

                        ' Any character found, replaced or not, ends validation here with ConError
                        ' True. The comparison rules and the expression below are skipped, and
                        ' Valor carries the text after replacement.
                        If Caracteres.Count > 0 Then
                            Resultado.ConError = True

                            For Each caracter As String In Caracteres
                                listaCaracteres &= caracter & " "
                            Next

                            ' The message quotes both the characters found and the resulting text,
                            ' so the caller can see what was changed.
                            Resultado.MensajeError = "El campo contiene o contenia los siguientes caracteres invalidos" & listaCaracteres & _
                                                     "; El campo quedo de la siguiente forma " & _
                                                     strValor
                            Resultado.Valor = strValor
                            Return Resultado
                        End If


                    End If

                    ' Each rule names the condition that counts as a failure. DistintoA fails when
                    ' the value differs from Validacion.Valor, IgualA when it matches, MayorA when
                    ' it is greater, and so on. Rules run in list order, and the first failing one
                    ' returns with the unchanged text in Valor. Because a character hit returns
                    ' earlier, strValor here always equals the converted input.
                    For Each Validacion As wsLanbeto.clsValidacionesReestriccion In Campo.Validaciones
                        Select Case Validacion.TipoValidacion
                            Case wsLanbeto.ValidacionesReestriccion.DistintoA
                                If strValor <> Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es diferente a " & Validacion.Valor
                                    Resultado.Valor = strValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.IgualA
                                If strValor = Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es igual a " & Validacion.Valor
                                    Resultado.Valor = strValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MayorA
                                If strValor > Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Mayor a " & Validacion.Valor
                                    Resultado.Valor = strValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MenorA
                                If strValor < Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Menor a " & Validacion.Valor
                                    Resultado.Valor = strValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MayorIgualA
                                If strValor >= Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Mayor o Igual a " & Validacion.Valor
                                    Resultado.Valor = strValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MenorIgualA
                                If strValor <= Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Menor o Igual a " & Validacion.Valor
                                    Resultado.Valor = strValor
                                    Return Resultado
                                End If
                            ' Contiene fails when Validacion.Valor occurs anywhere in the text;
                            ' NoContiene fails when it is absent.
                            Case wsLanbeto.ValidacionesReestriccion.Contiene
                                If strValor.Contains(Validacion.Valor) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo contiene el valor " & Validacion.Valor
                                    Resultado.Valor = strValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.NoContiene
                                If strValor.Contains(Validacion.Valor) = False Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo no contiene el valor " & Validacion.Valor
                                    Resultado.Valor = strValor
                                    Return Resultado
                                End If
                        End Select

                    Next

                    ' Only after every rule has passed is the expression tried. It is matched
                    ' against the original Valor, not strValor. Regex.IsMatch accepts a match
                    ' anywhere in the text unless the pattern is anchored with ^ and $.
                    If Campo.ValidaExpresion Then
                        If Regex.IsMatch(Valor, Campo.Expresion) = False Then
                            ' A value equal to ValorSiNulo is let through even when it does not
                            ' match the expression.
                            If Valor <> Campo.ValorSiNulo Then
                                Resultado.ConError = True
                                Resultado.MensajeError = "El campo no cumple con la expresion de validacion"
                                Resultado.Valor = strValor
                                Return Resultado
                            End If
                        End If
                    End If

                    ' Reached only when every configured check passed. Valor holds the text, and
                    ' MensajeError is reset to an empty string.
                    Resultado.ConError = False
                    Resultado.MensajeError = ""
                    Resultado.Valor = strValor
                    Return Resultado
                Catch ex As Exception

                    ' Reached when CStr cannot convert Valor or any later step throws. The
                    ' configured ValorErrorTipo is returned in place of the input, and the message
                    ' names that substitute.
                    Dim Valornulo As Object = Campo.ValorErrorTipo
                    Resultado.ConError = True
                    Resultado.MensajeError = "El campo no corresponde al tipo de dato configurado y se sustituyo por " & Valornulo
                    Resultado.Valor = Valornulo
                    Return Resultado
                End Try

            ' Integer branch: null handling, then the comparison rules. There is no length,
            ' character or expression check here.
            Case wsLanbeto.TipoReestriccion.Numerico


                ' CInt rounds fractional input to the nearest even integer, so 2.5 becomes 2 and
                ' 3.5 becomes 4. Values outside the Int32 range, and DBNull when ValidaNulo is not
                ' set, throw and end in the Catch.
                Try

                    '************************************************
                    'Obtenemos variables de la reestriccion y del
                    'valor
                    '************************************************
                    Dim numValor As Integer = If(Campo.ValidaNulo AndAlso EsNulo(Valor), 0, CInt(Valor))

                    '************************************************
                    'Si el valor es nulo no pasa
                    '************************************************
                    If Campo.ValidaNulo Then
                        ' numValor was set to 0 only to keep CInt away from a null input. Here it
                        ' is overwritten with ValorSiNulo, whose implicit conversion to Integer
                        ' can itself throw into the Catch.
                        If EsNulo(Valor) Then
                            numValor = Campo.ValorSiNulo
                            Resultado.ConError = True
                            Resultado.MensajeError = "El campo es nulo y se sustituyo por " & numValor
                            Resultado.Valor = numValor
                            Return Resultado
                        End If

                    End If

                    ' Same failure semantics and order as the text branch, checked against the
                    ' converted integer. Example: a MayorA rule with Valor 100 rejects input 150,
                    ' returning 150 in Valor with ConError True.
                    For Each Validacion As wsLanbeto.clsValidacionesReestriccion In Campo.Validaciones
                        Select Case Validacion.TipoValidacion
                            Case wsLanbeto.ValidacionesReestriccion.DistintoA
                                If numValor <> Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es diferente a " & Validacion.Valor
                                    Resultado.Valor = numValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.IgualA
                                If numValor = Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es igual a " & Validacion.Valor
                                    Resultado.Valor = numValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MayorA
                                If numValor > Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Mayor a " & Validacion.Valor
                                    Resultado.Valor = numValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MenorA
                                If numValor < Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Menor a " & Validacion.Valor
                                    Resultado.Valor = numValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MayorIgualA
                                If numValor >= Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Mayor o Igual a " & Validacion.Valor
                                    Resultado.Valor = numValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MenorIgualA
                                If numValor <= Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Menor o Igual a " & Validacion.Valor
                                    Resultado.Valor = numValor
                                    Return Resultado
                                End If
                        End Select

                    Next

                    '************************************************
                    'Retorna el valor mandado
                    '************************************************

                    Resultado.ConError = False
                    ' The converted integer is returned with ConError False, so rounding done by
                    ' CInt is never reported as a change.
                    Resultado.MensajeError = ""
                    Resultado.Valor = numValor
                    Return Resultado
                Catch ex As Exception
                    ' Conversion failures, out-of-range input, and null input when ValidaNulo is
                    ' off all end here with ValorErrorTipo.
                    Dim Valornulo As Object = Campo.ValorErrorTipo
                    Resultado.ConError = True
                    Resultado.MensajeError = "El campo no corresponde al tipo de dato configurado y se sustituyo por " & Valornulo
                    Resultado.Valor = Valornulo
                    Return Resultado
                End Try

            ' Boolean branch: only conversion and null handling apply; no comparison rules are
            ' evaluated.
            Case wsLanbeto.TipoReestriccion.Logico


                ' CBool accepts Boolean values and numbers, treating zero as False and any other
                ' number as True. Input it cannot read throws into the Catch below.
                Try


                    '************************************************
                    'Obtenemos variables de la reestriccion y del
                    'valor
                    '************************************************
                    Dim BolValor As Boolean = If(Campo.ValidaNulo AndAlso EsNulo(Valor), False, CBool(Valor))

                    If Campo.ValidaNulo Then
                        If EsNulo(Valor) Then
                            ' ValorSiNulo is converted implicitly to Boolean; if it cannot be, the
                            ' Catch reports a type mismatch instead of the null substitution.
                            BolValor = Campo.ValorSiNulo
                            Resultado.ConError = True
                            Resultado.MensajeError = "El campo es nulo y se sustituyo por " & BolValor
                            Resultado.Valor = BolValor
                            Return Resultado
                        End If

                    End If

                    ' A successful conversion always returns ConError False, because there are no
                    ' rules to fail.
                    Resultado.ConError = False
                    Resultado.MensajeError = ""
                    Resultado.Valor = BolValor
                    Return Resultado
                Catch ex As Exception
                    ' Any conversion failure, including null input when ValidaNulo is off, returns
                    ' ValorErrorTipo.
                    Dim Valornulo As Object = Campo.ValorErrorTipo
                    Resultado.ConError = True
                    Resultado.MensajeError = "El campo no corresponde al tipo de dato configurado y se sustituyo por " & Valornulo
                    Resultado.Valor = Valornulo
                    Return Resultado
                End Try


            ' Date-and-time branch. CDate reads text using the current culture, so the same string
            ' can parse differently under other regional settings. Unreadable text ends in the
            ' Catch.
            Case wsLanbeto.TipoReestriccion.FechaHora
                Try

                    '************************************************
                    'Obtenemos variables de la reestriccion y del
                    'valor
                    '************************************************
                    Dim fechaValor As Date = If(Campo.ValidaNulo AndAlso EsNulo(Valor), Date.MinValue, CDate(Valor))

                    '************************************************
                    'Si el valor es nulo no pasa
                    '************************************************
                    If Campo.ValidaNulo Then
                        If EsNulo(Valor) Then
                            ' The substitute is converted with CType; a ValorSiNulo that is not a
                            ' date throws into the Catch.
                            fechaValor = CType(Campo.ValorSiNulo, Date)
                            Resultado.ConError = True
                            Resultado.MensajeError = "El campo es nulo y se sustituyo por " & fechaValor
                            Resultado.Valor = fechaValor
                            Return Resultado
                        End If

                    End If

                    ' Each rule's Valor is converted with CType to Date on every comparison. A
                    ' rule value that cannot be read as a date throws into the Catch, and the
                    ' input is then reported as the wrong type even if it was valid.
                    For Each Validacion As wsLanbeto.clsValidacionesReestriccion In Campo.Validaciones
                        Select Case Validacion.TipoValidacion
                            Case wsLanbeto.ValidacionesReestriccion.DistintoA
                                If fechaValor <> CType(Validacion.Valor, Date) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es diferente a " & Validacion.Valor
                                    Resultado.Valor = fechaValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.IgualA
                                If fechaValor = CType(Validacion.Valor, Date) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es igual a " & Validacion.Valor
                                    Resultado.Valor = fechaValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MayorA
                                If fechaValor > CType(Validacion.Valor, Date) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Mayor a " & Validacion.Valor
                                    Resultado.Valor = fechaValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MenorA
                                If fechaValor < CType(Validacion.Valor, Date) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Menor a " & Validacion.Valor
                                    Resultado.Valor = fechaValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MayorIgualA
                                If fechaValor >= CType(Validacion.Valor, Date) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Mayor o Igual a " & Validacion.Valor
                                    Resultado.Valor = fechaValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MenorIgualA
                                If fechaValor <= CType(Validacion.Valor, Date) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Menor o Igual a " & Validacion.Valor
                                    Resultado.Valor = fechaValor
                                    Return Resultado
                                End If
                        End Select

                    Next

                    '************************************************
                    'Retorna el valor mandado
                    '************************************************
                    Resultado.ConError = False
                    Resultado.MensajeError = ""
                    ' With FormatoFecha set, the successful result becomes a formatted String
                    ' instead of a Date. The null-substitution path above still returns a Date, so
                    ' callers can receive either type. Example: "yyyy-MM-dd" yields text in
                    ' year-month-day order.
                    If Campo.FormatoFecha <> "" Then
                        Resultado.Valor = Format(fechaValor, Campo.FormatoFecha)
                    Else
                        Resultado.Valor = fechaValor
                    End If

                    Return Resultado
                Catch ex As Exception

                    ' Parsing failures, failing rule conversions and null input without ValidaNulo
                    ' all return ValorErrorTipo.
                    Dim Valornulo As Object = Campo.ValorErrorTipo
                    Resultado.ConError = True
                    Resultado.MensajeError = "El campo no corresponde al tipo de dato configurado y se sustituyo por " & Valornulo
                    Resultado.Valor = Valornulo
                    Return Resultado
                End Try

            ' Date branch: the same null handling, rules and formatting as FechaHora, but the text
            ' is read with Date.TryParse, which also uses the current culture.
            Case wsLanbeto.TipoReestriccion.Fecha
                Try

                    '************************************************
                    'Obtenemos variables de la reestriccion y del
                    'valor
                    '************************************************
                    Dim fechaValor As Date
                    ' As in FechaHora, unparseable text ends in the Catch. An empty value with
                    ' ValidaNulo set is left to the null check below.
                    If Not (Campo.ValidaNulo AndAlso EsNulo(Valor)) AndAlso Not Date.TryParse(CStr(Valor), fechaValor) Then
                        ' The FormatException is caught by this branch's Catch below, giving the
                        ' same type-mismatch result as a failed CDate in FechaHora.
                        Throw New FormatException()
                    End If

                    '************************************************
                    'Si el valor es nulo no pasa
                    '************************************************
                    If Campo.ValidaNulo Then
                        ' For null input, TryParse was skipped and fechaValor still holds the
                        ' default Date; it is overwritten here with ValorSiNulo.
                        If EsNulo(Valor) Then
                            fechaValor = CType(Campo.ValorSiNulo, Date)
                            Resultado.ConError = True
                            Resultado.MensajeError = "El campo es nulo y se sustituyo por " & fechaValor
                            Resultado.Valor = fechaValor
                            Return Resultado
                        End If

                    End If

                    ' Same failure semantics as the FechaHora rules, including the CType
                    ' conversion of each rule value on every comparison.
                    For Each Validacion As wsLanbeto.clsValidacionesReestriccion In Campo.Validaciones
                        Select Case Validacion.TipoValidacion
                            Case wsLanbeto.ValidacionesReestriccion.DistintoA
                                If fechaValor <> CType(Validacion.Valor, Date) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es diferente a " & Validacion.Valor
                                    Resultado.Valor = fechaValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.IgualA
                                If fechaValor = CType(Validacion.Valor, Date) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es igual a " & Validacion.Valor
                                    Resultado.Valor = fechaValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MayorA
                                If fechaValor > CType(Validacion.Valor, Date) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Mayor a " & Validacion.Valor
                                    Resultado.Valor = fechaValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MenorA
                                If fechaValor < CType(Validacion.Valor, Date) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Menor a " & Validacion.Valor
                                    Resultado.Valor = fechaValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MayorIgualA
                                If fechaValor >= CType(Validacion.Valor, Date) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Mayor o Igual a " & Validacion.Valor
                                    Resultado.Valor = fechaValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MenorIgualA
                                If fechaValor <= CType(Validacion.Valor, Date) Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Menor o Igual a " & Validacion.Valor
                                    Resultado.Valor = fechaValor
                                    Return Resultado
                                End If
                        End Select

                    Next

                    '************************************************
                    'Retorna el valor mandado
                    '************************************************
                    Resultado.ConError = False
                    Resultado.MensajeError = ""
                    ' As in FechaHora, a non-empty FormatoFecha turns the successful result into a
                    ' String.
                    If Campo.FormatoFecha <> "" Then
                        Resultado.Valor = Format(fechaValor, Campo.FormatoFecha)
                    Else
                        Resultado.Valor = fechaValor
                    End If

                    Return Resultado

                Catch ex As Exception

                    ' Unparseable text, rule values that are not dates, and null input without
                    ' ValidaNulo all return ValorErrorTipo.
                    Dim Valornulo As Object = Campo.ValorErrorTipo
                    Resultado.ConError = True
                    Resultado.MensajeError = "El campo no corresponde al tipo de dato configurado y se sustituyo por " & Valornulo
                    Resultado.Valor = Valornulo
                    Return Resultado
                End Try

            ' Decimal branch: conversion, optional truncation and rounding to Campo.Decimals
            ' places, null handling, then comparison rules.
            Case wsLanbeto.TipoReestriccion.Numerico_Decimal
                Try


                    '************************************************
                    'Obtenemos variables de la reestriccion y del
                    'valor
                    '************************************************
                    Dim DecValor As Decimal
                    ' Conversion failures, including DBNull when ValidaNulo is not set, throw and
                    ' end in the Catch.
                    DecValor = If(Campo.ValidaNulo AndAlso EsNulo(Valor), 0D, CDec(Valor))

                    ' Truncation runs before rounding, so with both flags set the rounding step
                    ' finds nothing beyond Decimals places. Example with Decimals 2: 3.4567
                    ' truncates to 3.45, while with only Redondear it would become 3.46.
                    If Campo.Truncar Then
                        DecValor = Truncar(DecValor, Campo.Decimals)
                    End If

                    If Campo.Redondear Then
                        ' Math.Round on a Decimal uses banker's rounding by default, so with
                        ' Decimals 2, 2.345 becomes 2.34 and 2.355 becomes 2.36.
                        DecValor = Math.Round(DecValor, Campo.Decimals)
                    End If

                    '************************************************
                    'Si el valor es nulo no pasa
                    '************************************************
                    If Campo.ValidaNulo Then
                        ' Truncation and rounding above only touched the 0 placeholder for null
                        ' input. ValorSiNulo is returned as configured, without truncation or
                        ' rounding.
                        If EsNulo(Valor) Then
                            DecValor = Campo.ValorSiNulo
                            Resultado.ConError = True
                            Resultado.MensajeError = "El campo es nulo y se sustituyo por " & DecValor
                            Resultado.Valor = DecValor
                            Return Resultado
                        End If

                    End If

                    ' Comparisons convert DecValor to Double first, then apply the same failure
                    ' semantics as the other branches. Example: MenorA with Valor 10 rejects 9.99.
                    For Each Validacion As wsLanbeto.clsValidacionesReestriccion In Campo.Validaciones
                        Select Case Validacion.TipoValidacion
                            Case wsLanbeto.ValidacionesReestriccion.DistintoA
                                If Convert.ToDouble(DecValor) <> Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es diferente a " & Validacion.Valor
                                    Resultado.Valor = DecValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.IgualA
                                If Convert.ToDouble(DecValor) = Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es igual a " & Validacion.Valor
                                    Resultado.Valor = DecValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MayorA
                                If Convert.ToDouble(DecValor) > Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Mayor a " & Validacion.Valor
                                    Resultado.Valor = DecValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MenorA
                                If Convert.ToDouble(DecValor) < Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Menor a " & Validacion.Valor
                                    Resultado.Valor = DecValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MayorIgualA
                                If Convert.ToDouble(DecValor) >= Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Mayor o Igual a " & Validacion.Valor
                                    Resultado.Valor = DecValor
                                    Return Resultado
                                End If
                            Case wsLanbeto.ValidacionesReestriccion.MenorIgualA
                                If Convert.ToDouble(DecValor) <= Validacion.Valor Then
                                    Resultado.ConError = True
                                    Resultado.MensajeError = "El campo es Menor o Igual a " & Validacion.Valor
                                    Resultado.Valor = DecValor
                                    Return Resultado
                                End If
                        End Select

                    Next

                    '************************************************
                    'Retorna el valor mandado
                    '************************************************

                    Resultado.ConError = False
                    Resultado.MensajeError = ""
                    ' The truncated or rounded value is returned, not the original input, and
                    ' ConError stays False, so these adjustments are never flagged.
                    Resultado.Valor = DecValor
                    Return Resultado

                Catch ex As Exception
                    ' Conversion failures, overflow of Decimal, and null input without ValidaNulo
                    ' return ValorErrorTipo.
                    Dim Valornulo As Object = Campo.ValorErrorTipo
                    Resultado.ConError = True
                    Resultado.MensajeError = "El campo no corresponde al tipo de dato configurado y se sustituyo por " & Valornulo
                    Resultado.Valor = Valornulo
                    Return Resultado
                End Try
            ' Any Tipo without its own branch is accepted as-is, with no conversion or checks.
            Case Else
                Resultado.ConError = False
                Resultado.MensajeError = ""
                Resultado.Valor = Valor
                Return Resultado
        End Select

    End Function

    ''' <summary>
    ''' Treats Nothing, DBNull and the empty string as null; whitespace such as " " is not null.
    ''' OrElse short-circuits, so CStr only runs once Valor is known to be a String.
    ''' </summary>
    Private Shared Function EsNulo(ByVal Valor As Object) As Boolean
        Return Valor Is Nothing OrElse IsDBNull(Valor) OrElse (TypeOf Valor Is String AndAlso CStr(Valor) = "")
    End Function

    ''' <summary>
    ''' Cuts Valor to Decimales digits after the point without rounding, working on its text form.
    ''' Example: 12.3456 with 2 splits into "12" and "3456", becomes "12.34" and is parsed back to
    ''' 12.34. The sign stays in the integer part, so -1.239 gives -1.23, which moves toward zero.
    ''' </summary>
    Private Shared Function Truncar(ByVal Valor As Decimal, ByVal Decimales As Integer) As Decimal
        Dim resultado As Decimal
        ' The split relies on the invariant culture writing the decimal part after a "."
        ' character. Text without that character is treated as having no decimals.
        Dim strvalor As String = Valor.ToString(CultureInfo.InvariantCulture)
        ' Splitting on "." gives two parts for a value with decimals and one part for a whole
        ' number.
        Dim Valores() As String = strvalor.Split(".")
        Dim DblResult As String
        If Valores.Length > 1 Then
            ' Digits up to Decimales are kept. Shorter fractions stay as they are, so 1.5 with 3
            ' remains 1.5. Decimal.ToString keeps trailing zeros of the value's scale, so 1.50
            ' yields "50" here.
            If Valores(1).Length >= Decimales Then
                DblResult = Valores(0) & "." & Valores(1).Substring(0, Decimales)
            Else
                DblResult = Valores(0) & "." & Valores(1)
            End If
        Else
            ' Whole numbers have no "." in their invariant text and come back unchanged.
            DblResult = Valores(0)
        End If
        ' Parsing with the invariant culture reads the "." inserted above regardless of the
        ' machine's decimal separator.
        resultado = Decimal.Parse(DblResult, CultureInfo.InvariantCulture)
        Return resultado


    End Function
End Class
