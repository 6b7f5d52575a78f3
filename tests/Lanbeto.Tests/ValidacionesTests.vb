' 018 Validaciones: the rules served by the wsLanbeTo stand-in (module "Facturacion") and the branches
' of clsValidacion.Validar.
Imports System.Drawing
Imports System.Windows.Forms
Imports BraviTro.ServicioWeb
Imports Validaciones

Public Class ValidacionesTests

    <Fact>
    Public Sub ValidarVariable_usa_la_regla_del_servicio()
        ' The rule is looked up by module and field name, and a value that passes comes back
        ' unchanged in Valor.
        Dim ok As ValidarDatos = clsValidacion.ValidarVariable("06700", "Facturacion", "CP")
        Assert.False(ok.ConError)
        Assert.Equal("06700", ok.Valor)

        Dim mal = clsValidacion.ValidarVariable("06A00", "Facturacion", "CP")
        Assert.True(mal.ConError)
        Assert.Equal("El campo no cumple con la expresion de validacion", mal.MensajeError)

        Assert.True(clsValidacion.ValidarVariable("123456", "Facturacion", "CP").ConError)   ' longer than 5
        Assert.False(clsValidacion.ValidarVariable("ana@example.com", "Facturacion", "EMAIL").ConError)
        Assert.True(clsValidacion.ValidarVariable("ana.example.com", "Facturacion", "EMAIL").ConError)
    End Sub

    ''' <summary>
    ''' This builds a rule for field X of the given type, with length 10, type-error value "0" and
    ''' no characters to replace. The null, character and expression flags keep their defaults until
    ''' a test sets them.
    ''' </summary>
    Private Shared Function Regla(tipo As TipoReestriccion, ParamArray reglas As clsValidacionesReestriccion()) As clsCampoReestriccion
        Return New clsCampoReestriccion With {.Campo = "X", .Tipo = tipo, .Length = 10, .ValorErrorTipo = "0",
            .Validaciones = reglas, .Caracteres = New clsCaracteresReestriccion() {}}
    End Function

    Private Shared Function R(t As ValidacionesReestriccion, v As String) As clsValidacionesReestriccion
        Return New clsValidacionesReestriccion With {.TipoValidacion = t, .Valor = v}
    End Function

    <Fact>
    Public Sub Caracter_longitud_nulo_caracteres_reglas_y_expresion()
        ' IgualA and Contiene describe values to reject, and the message names the rule that was
        ' broken.
        Dim c = Regla(TipoReestriccion.Caracter, R(ValidacionesReestriccion.IgualA, "XXX"), R(ValidacionesReestriccion.Contiene, "@"))
        Assert.False(clsValidacion.Validar("abc", c).ConError)
        Assert.True(clsValidacion.Validar("abcdefghijk", c).ConError)          ' 11 > Length 10
        Assert.Equal("El campo es igual a XXX", clsValidacion.Validar("XXX", c).MensajeError)
        Assert.Equal("El campo contiene el valor @", clsValidacion.Validar("a@b", c).MensajeError)

        ' With ValidaNulo set, an empty value is an error and Valor comes back as ValorSiNulo.
        c.ValidaNulo = True : c.ValorSiNulo = "N/A"
        Dim nulo = clsValidacion.Validar("", c)
        Assert.True(nulo.ConError)
        Assert.Equal("N/A", nulo.Valor)

        c.ValidaCaracteres = True
        ' A replaceable invalid character is swapped for the valid one in Valor, yet the result
        ' still carries ConError.
        c.Caracteres = {New clsCaracteresReestriccion With {.ReemplazarCaracter = True, .CaracterInvalido = "|", .CaracterValido = "-"}}
        Dim rep = clsValidacion.Validar("a|b", c)
        Assert.True(rep.ConError)
        Assert.Equal("a-b", rep.Valor)

        ' The expression adds to the earlier checks: "abc" passes because it is not XXX, has no @
        ' and is under 10 characters.
        c.ValidaExpresion = True : c.Expresion = "^[a-z]+$"
        Assert.False(clsValidacion.Validar("abc", c).ConError)
        Assert.True(clsValidacion.Validar("ab1", c).ConError)
    End Sub

    <Fact>
    Public Sub Numerico_reglas_y_error_de_tipo()
        ' Together these two rules reject anything outside 1..100. A passing value comes back as
        ' the number 50, not as the string "50".
        Dim c = Regla(TipoReestriccion.Numerico, R(ValidacionesReestriccion.MayorA, "100"), R(ValidacionesReestriccion.MenorA, "1"))
        Dim ok = clsValidacion.Validar("50", c)
        Assert.False(ok.ConError)
        Assert.Equal(50, ok.Valor)
        Assert.Equal("El campo es Mayor a 100", clsValidacion.Validar("101", c).MensajeError)
        Assert.Equal("El campo es Menor a 1", clsValidacion.Validar("0", c).MensajeError)
        ' Text that is not a number is a type error, and Valor becomes ValorErrorTipo, here "0".
        Dim tipo = clsValidacion.Validar("abc", c)
        Assert.True(tipo.ConError)
        Assert.Equal("0", tipo.Valor)
    End Sub

    <Fact>
    Public Sub Logico()
        Dim c = Regla(TipoReestriccion.Logico)
        ' A Logico value comes back as a Boolean, and text that does not parse as one is an error.
        Assert.Equal(True, clsValidacion.Validar("True", c).Valor)
        Assert.True(clsValidacion.Validar("quizas", c).ConError)
    End Sub

    <Fact>
    Public Sub FechaHora_y_Fecha_reglas_y_formato()
        ' The rule accepts a Date or a string. A valid date comes back as text in FormatoFecha, so
        ' 1 May 2024 becomes "2024/05/01".
        Dim c = Regla(TipoReestriccion.FechaHora, R(ValidacionesReestriccion.MayorA, "2030-01-01"))
        c.FormatoFecha = "yyyy/MM/dd"
        Assert.Equal("2024/05/01", clsValidacion.Validar(New Date(2024, 5, 1), c).Valor)
        Assert.True(clsValidacion.Validar(New Date(2031, 1, 1), c).ConError)
        Assert.True(clsValidacion.Validar("no es fecha", c).ConError)

        Dim f = Regla(TipoReestriccion.Fecha, R(ValidacionesReestriccion.MenorA, "2000-01-01"))
        f.FormatoFecha = "yyyy/MM/dd"
        Assert.Equal("2024/05/01", clsValidacion.Validar("2024-05-01", f).Valor)
        ' MenorA 2000-01-01 rejects 1999-12-31, one day earlier.
        Assert.True(clsValidacion.Validar("1999-12-31", f).ConError)
        Assert.True(clsValidacion.Validar("no es fecha", f).ConError)   ' not a date: a type error
    End Sub

    <Fact>
    Public Sub Numerico_Decimal_trunca_redondea_y_reglas()
        Dim c = Regla(TipoReestriccion.Numerico_Decimal, R(ValidacionesReestriccion.MayorIgualA, "1000"))
        ' With 2 decimals, Truncar cuts 2.678 to 2.67, while Redondear rounds it to 2.68.
        c.Decimals = 2
        c.Truncar = True
        Assert.Equal(2.67D, clsValidacion.Validar(2.678D, c).Valor)
        c.Truncar = False : c.Redondear = True
        Assert.Equal(2.68D, clsValidacion.Validar(2.678D, c).Valor)
        ' MayorIgualA 1000 rejects 1000 itself, so the bound is inclusive.
        Assert.True(clsValidacion.Validar(1000D, c).ConError)
        Assert.True(clsValidacion.Validar("x", c).ConError)
    End Sub

    <Fact>
    Public Sub ctrValidador_marca_el_TextBox_con_error()
        Dim v As New ctrValidador
        v.Modulo = "Facturacion"
        v.Validar_al_Final = True
        Dim bien As New TextBox With {.Name = "txtCP"}
        Dim mal As New TextBox With {.Name = "txtCorreo"}
        v.AgregarControl_a_Validar(bien, "CP")
        v.AgregarControl_a_Validar(mal, "EMAIL")
        Dim fallo As Object = Nothing
        ' The event passes the control that failed, and the lambda keeps the last one raised.
        AddHandler v.Error_al_Validar, Sub(s) fallo = s

        bien.Text = "06700"
        mal.Text = "sin arroba"
        ' ValidarTodo checks every registered control: the failing box is painted Firebrick and
        ' the passing one ForestGreen.
        v.ValidarTodo()

        Assert.True(v.HayErrores)
        Assert.Same(mal, fallo)
        Assert.Equal(Color.Firebrick, mal.BackColor)
        Assert.Equal(Color.ForestGreen, bien.BackColor)
    End Sub

End Class
