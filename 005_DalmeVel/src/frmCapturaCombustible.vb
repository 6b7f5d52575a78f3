''' <summary>
''' Handles entry of one station's fuel sale for one date across four products, each with price,
''' liters, amount and a Dev value. On load the boxes are reset to 0.00 and then filled from any
''' sale already stored through wsCre for intEstacion and fechaPoliza. Leaving a price or liters box
''' validates it and recomputes every product's amount as price times liters. Saving is blocked
''' while the shared validacion message is non-empty or while a " PI" policy exists for that date;
''' otherwise all sixteen values go to the web service.
''' </summary>
Public Class frmCapturaCombustible
    ''' <summary>
    ''' Holds the last validation error. It is empty when the last checked box was numeric, and Save
    ''' refuses to run while it holds text.
    ''' </summary>
    Dim validacion As String = ""
    Private Sub frmCapturaCombustible_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frmCapturaCombustible_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BarraMenu.QuitarBotones()
        BarraMenu.Titulo = fechaPoliza
        BarraMenu.CerrarVisible = True
        BarraMenu.ColorFondo = RG.Controls.ModGeneral.Fondo.Celeste
        BarraMenu.ColorLtras = RG.Controls.ModGeneral.ColorLetras.Blanco
        BarraMenu.AgregarBoton("Guardar Venta", Nothing, Nothing)
        ' Reset runs before the lookup so that products with no stored record keep 0.00.
        limpiar()
        'Indica si exsite poliza capturada
        BuscaVentas(intEstacion, fechaPoliza)
    End Sub

    Private Sub CtrBarraMenusDinamico1_ClickBoton(Nombre As String) Handles BarraMenu.ClickBoton
        Dim strError As String = ""
        Select Case Nombre

            Case "Guardar Venta"
                ' This reflects only the box that most recently lost focus, not every box.
                If validacion <> "" Then
                    MsgBox(validacion)
                    Exit Sub
                End If
                ' BuscaPoliza shows its own message and returns False when a policy of this type
                ' is already captured or the lookup fails.
                If BuscaPoliza(intEstacion, fechaPoliza, " PI") = False Then
                    Exit Sub
                End If
                ' Each box holds text formatted by FormatNumber, such as "2,250.00", which CDec
                ' parses with the current culture.
                strError = wsCre.Registro_VentaCombustible(intEstacion, fechaPoliza, CDec(Me.txtPrecioMagna.Text), CDec(Me.txtLitrosMagna.Text), CDec(Me.txtPesosMagna.Text), CDec(Me.txtPrecioPremium.Text), CDec(Me.txtLitrosPremium.Text), CDec(Me.txtPesosPremium.Text), CDec(Me.txtPrecioDiesel.Text), CDec(Me.txtLitrosDiesel.Text), CDec(Me.txtPesosDiesel.Text), CDec(Me.txtPrecioMarino.Text), CDec(Me.txtLitrosMarino.Text), CDec(Me.txtPesosMarino.Text), CDec(txtDevMagna.Text), CDec(txtDevPremium.Text), CDec(txtDevDiesel.Text), CDec(txtDevMarino.Text))

                ' The service returns "1" on success. Any other text is shown to the user as the
                ' error.
                If strError = "1" Then
                    MsgBox("Venta de combustible registrada")
                Else
                    MsgBox(strError)
                End If
        End Select
    End Sub

    Private Sub BarraMenu_Cerrar() Handles BarraMenu.Cerrar
        Me.Close()
    End Sub
    Private Sub limpiar()

        Me.txtDevDiesel.Text = "0.00"
        Me.txtDevMagna.Text = "0.00"
        Me.txtDevMarino.Text = "0.00"
        Me.txtDevPremium.Text = "0.00"
        Me.txtLitrosDiesel.Text = "0.00"
        Me.txtLitrosMagna.Text = "0.00"
        Me.txtLitrosMarino.Text = "0.00"
        Me.txtLitrosPremium.Text = "0.00"
        Me.txtPesosDiesel.Text = "0.00"
        Me.txtPesosMagna.Text = "0.00"
        Me.txtPesosMarino.Text = "0.00"
        Me.txtPesosPremium.Text = "0.00"
        Me.txtPrecioDiesel.Text = "0.00"
        Me.txtPrecioMagna.Text = "0.00"
        Me.txtPrecioMarino.Text = "0.00"
        Me.txtPrecioPremium.Text = "0.00"
        Me.txtLitrosMagna.Select()
    End Sub

    ''' <summary>
    ''' Only price and liters boxes are handled here, so the amount and Dev boxes are never
    ''' validated on focus loss.
    ''' </summary>
    Private Sub frmCapturaCombustible_LostFocus(sender As Object, e As EventArgs) Handles txtPrecioPremium.LostFocus, txtPrecioMarino.LostFocus, txtPrecioDiesel.LostFocus, txtLitrosPremium.LostFocus, txtLitrosMarino.LostFocus, txtLitrosDiesel.LostFocus, txtPrecioMagna.LostFocus, txtLitrosMagna.LostFocus

        validacion = ""
        ' sender is passed to a TextBox parameter, which holds because every handled control is a
        ' TextBox.
        valida_texto(sender)
        If validacion <> "" Then
            MsgBox(validacion)
        Else
            ' The text values are converted implicitly for the product. For example, "22.50" *
            ' "100.00" gives 2250, shown as "2,250.00". All four amounts are recomputed whichever
            ' box changed.
            txtPesosDiesel.Text = FormatNumber(txtPrecioDiesel.Text * txtLitrosDiesel.Text, 2)
            txtPesosMagna.Text = FormatNumber(txtPrecioMagna.Text * txtLitrosMagna.Text, 2)
            txtPesosMarino.Text = FormatNumber(txtPrecioMarino.Text * txtLitrosMarino.Text, 2)
            txtPesosPremium.Text = FormatNumber(txtPrecioPremium.Text * txtLitrosPremium.Text, 2)

        End If
    End Sub

    Public Function valida_texto(ByRef txt As TextBox)
        If Not IsNumeric(txt.Text) Then
            ' The message names the box without its "txt" prefix, for example "PrecioMagna".
            validacion = "Dato invalido, Revise nuevamente:" & Replace(txt.Name, "txt", "")
            ' On a non-numeric entry the box is reset to 0.00, focus moves on and the function
            ' returns False.
            txt.Text = "0.00"
            SendKeys.Send("{TAB}")
            Return False
        End If

        ' A valid entry is normalized to two decimals.
        txt.Text = FormatNumber(txt.Text, 2)

        validacion = ""
        Return True
    End Function
    Public Sub BuscaVentas(ByVal strEstacion As String, ByVal datfecha As Date)


        Dim intPoliza As Integer = 0
        Try

            Dim clsVenta() As wsCreditos.clsVentaCombustible
            clsVenta = wsCre.Consulta_Poliza_VentaCombustible(strEstacion, datfecha)
            ' Product codes map as 1 Premium, 2 Magna, 3 Diesel and 4 Marino, and any other code
            ' is ignored. A later record with the same code overwrites an earlier one, and
            ' intPoliza marks that at least one record arrived.
            For Each obj In clsVenta
                intPoliza = 1
                If obj.intProducto = 1 Then
                    txtPrecioPremium.Text = FormatNumber(obj.Precio, 2)
                    txtLitrosPremium.Text = FormatNumber(obj.Cantidad, 2)
                    txtPesosPremium.Text = FormatNumber(obj.Total, 2)
                    txtDevPremium.Text = FormatNumber(obj.Jarreo, 2)
                End If
                If obj.intProducto = 2 Then
                    txtPrecioMagna.Text = FormatNumber(obj.Precio, 2)
                    txtLitrosMagna.Text = FormatNumber(obj.Cantidad, 2)
                    txtPesosMagna.Text = FormatNumber(obj.Total, 2)
                    txtDevMagna.Text = FormatNumber(obj.Jarreo, 2)
                End If
                If obj.intProducto = 3 Then
                    txtPrecioDiesel.Text = FormatNumber(obj.Precio, 2)
                    txtLitrosDiesel.Text = FormatNumber(obj.Cantidad, 2)
                    txtPesosDiesel.Text = FormatNumber(obj.Total, 2)
                    txtDevDiesel.Text = FormatNumber(obj.Jarreo, 2)
                End If
                If obj.intProducto = 4 Then
                    txtPrecioMarino.Text = FormatNumber(obj.Precio, 2)
                    txtLitrosMarino.Text = FormatNumber(obj.Cantidad, 2)
                    txtPesosMarino.Text = FormatNumber(obj.Total, 2)
                    txtDevMarino.Text = FormatNumber(obj.Jarreo, 2)
                End If
            Next obj
            If intPoliza = 0 Then
                MsgBox("No se ha registrado la Venta este dia!")
            End If
        Catch ex As Exception
            ' On failure the boxes keep whatever was filled before the exception.
            MsgBox(ex.ToString)
        End Try


    End Sub

    Function BuscaPoliza(ByVal strEstacion As String, ByVal datfecha As Date, ByVal strTipo As String)

        Dim clsPol() As wsCreditos.clsPoliza
        Dim bolRes As Boolean = True

        Try
            clsPol = wsCre.Poliza_Capturada(strEstacion, datfecha, strTipo)
            ' Any returned policy makes the result False, while an empty array leaves it True.
            For Each objPol In clsPol
                bolRes = False
            Next objPol

        Catch ex As Exception
            MsgBox(ex.ToString)
            ' A failed lookup also blocks saving, so both the exception text and the delete prompt
            ' appear.
            bolRes = False
        End Try
        If bolRes = False Then
            MsgBox("Eliminar poliza antes de modificar!")
        End If
        Return bolRes
    End Function
End Class
