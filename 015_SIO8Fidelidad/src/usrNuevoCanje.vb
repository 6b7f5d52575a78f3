' Runs a points-redemption form: the user picks a zona, almacén, client, product, quantity and
' exchange type, and the form saves the redemption through the wsFidelidad web service. Picking a
' zona loads its almacenes and starts a background product load. Picking a product offers the
' exchange types that product allows. GuardarCanje reads the chosen option's text back into points
' and pesos, runs ValidaCanje (which looks up the client again), then inserts, logs and raises
' Imprime. The client number is typed in, or arrives through RS232_DatoRecibido when a serial port
' is present.
Imports SIO8Fidelidad.wsFidelidad

Public Class usrNuevoCanje
    Event Mensaje(ByVal Texto As String)
    Event Imprime(ByVal Datos As DataTable, ByVal RutaReporte As String)
    Private RecargarProductos As Boolean
    ''' <summary>
    ''' Call once before use: binds the zonas, opens COM8 only when TienePuerto is set, and then
    ''' clears the form.
    ''' </summary>
    Sub Inicio()
        cmbzona2.DisplayMember = "NombreCorto"
        cmbzona2.ValueMember = "Empresa"
        cmbzona2.DataSource = CargarZonas()

        Label2.Image = BuscaPuerto()
        If TienePuerto Then
            If RS232.IsOpen Then RS232.Close()
            RS232.PortName = "COM8"
            RS232.Open()
        End If
        ' When a port exists, the client number can only arrive from the serial reader through
        ' RS232_DatoRecibido.
        txtcliente.ReadOnly = TienePuerto
        Call Limpiar3()
    End Sub
    ''' <summary>
    ''' Quantity falls back to 1 when its text is not numeric. Points and pesos stay 0 while
    ''' opcCanje is hidden, which is the state Limpiar3 leaves until a product is picked.
    ''' </summary>
    Sub GuardarCanje(ByVal usuario As String)
        Dim Cantidad As Integer
        If IsNumeric(txtCantidad.Text) Then
            Cantidad = CInt(txtCantidad.Text)
        Else
            Cantidad = 1
        End If
        Dim Resp As Integer
        Dim pesos As Integer
        Dim puntos As Integer
        If opcCanje.Visible Then
            If rPuntosPesos.Checked Then
                ' Parses the text built in cmbProd_SelectedValueChanged: "200 Puntos + 50 Pesos"
                ' splits into "200 Puntos " and " 50 Pesos", giving puntos 200 and pesos 50.
                Dim slipt() As String = rPuntosPesos.Text.Split("+"c)
                puntos = CInt(slipt(0).Replace(" Puntos ", ""))
                pesos = CInt(slipt(1).Replace(" ", "").Replace("Pesos", ""))
            End If
            If rPuntos.Checked Then
                pesos = 0
                puntos = CInt(rPuntos.Text.Replace(" Puntos", ""))
            End If
            If rPesos.Checked Then
                ' The pesos-only option uses the same "Puntos + Pesos" text, e.g. "0 Puntos + 80
                ' Pesos", which gives puntos 0 and pesos 80.
                Dim slipt() As String = rPesos.Text.Split("+"c)
                puntos = CInt(slipt(0).Replace(" Puntos ", ""))
                pesos = CInt(slipt(1).Replace(" ", "").Replace("Pesos", ""))
            End If
        Else
            pesos = 0
            puntos = 0
        End If
        Try
            ' The balance is checked against the total points, e.g. 200 points × 3 units = 600.
            If ValidaCanje(puntos * Cantidad) Then
                Resp = ws.InsertaCanje2(CInt(txtcliente.Text), CInt(cmbAlmacen2.SelectedValue), CInt(cmbProducto.SelectedValue), Cantidad, puntos, pesos, IDUsuario, txtComentarios.Text)
                RaiseEvent Mensaje("Canje # " & Resp & " Guardado Correctamente, Presione Aceptar para Imprimir")
                ' The log entry and the print event happen only after the insert has returned a
                ' canje number.
                ws.Bitacora(Resp, usuario, TienePuerto)
                RaiseEvent Imprime(DatosImprimir(Resp), Config.Paths.PathReportes & "rptFidelidad.rdlc")
            Else
                RaiseEvent Mensaje(Msg)
            End If

        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Any failure, including a failed lookup, shows placeholder labels and returns False.
    ''' ExisteCliente holds the last result for other code to read.
    ''' </summary>
    Private Function ConsultarSaldoCanje(ByVal Cliente As Integer, ByVal Zona As Integer) As Boolean
        Try
            ExisteCliente = False
            Dim DCliente As New ClsCliente
            DCliente = ws.ObtenerCliente(Cliente, Zona)
            With DCliente
                lblcliente.Text = .Nombre
                lblptos.Text = System.Convert.ToInt32(.Saldo)
                lblRFC.Text = .RFC
                lblDireccion.Text = .Calle & "," & .Colonia & "," & .CodigoPostal
                ExisteCliente = True
            End With
        Catch ex As Exception
            ExisteCliente = False
            lblcliente.Text = "No Existe el Cliente"
            lblptos.Text = "0 ptos"
            lblRFC.Text = "."
            lblDireccion.Text = "."
        End Try
        Return ExisteCliente
    End Function
    ''' <summary>
    ''' Gathers every failed rule rather than stopping at the first. Msg gets each message prefixed
    ''' with "|", e.g. "|Seleccione un Producto Valido|Seleccione una Cantidad Valida".
    ''' </summary>
    Private Function ValidaCanje(ByVal Puntos As Integer) As Boolean
        Dim Valido As Boolean = True
        Dim Mensaje As New List(Of String)
        Msg = ""
        If cmbzona2.SelectedValue Is Nothing Or cmbzona2.SelectedValue = "" Then
            Mensaje.Add("Seleccione una Zona Valida")
            Valido = False
        End If
        If cmbAlmacen2.SelectedValue Is Nothing Or cmbAlmacen2.SelectedValue = "" Then
            Mensaje.Add("Seleccione un Almacen Valida")
            Valido = False
        End If
        If IsNumeric(txtcliente.Text) Then
            ' This lookup refreshes lblptos, so the balance check further down uses the current
            ' saldo. A client that is not found leaves "0 ptos", which is not numeric and so also
            ' adds the balance message.
            If Not ConsultarSaldoCanje(CInt(txtcliente.Text), CInt(cmbzona2.SelectedValue)) Then
                Mensaje.Add("Seleccione un Cliente Valido")
                Valido = False
            End If
        Else
            Mensaje.Add("Seleccione un Cliente Valido")
            Valido = False
        End If
        If cmbProducto.SelectedValue Is Nothing Or cmbProducto.SelectedValue = "" Then
            Mensaje.Add("Seleccione un Producto Valido")
            Valido = False
        End If
        If txtCantidad.Text = "0" Or txtCantidad.Text = "" Then
            Mensaje.Add("Seleccione una Cantidad Valida")
            Valido = False
        End If
        ' This fails when no option is checked, or when the checked option was disabled by a later
        ' product change.
        If (rPuntos.Checked = False And rPuntosPesos.Checked = False And rPesos.Checked = False) _
           Or ((rPuntos.Enabled = False And rPuntos.Checked = True) Or (rPuntosPesos.Enabled = False And rPuntosPesos.Checked = True) Or (rPesos.Enabled = False And rPesos.Checked = True)) Then
            Mensaje.Add("Seleccione un Tipo de Canje Valido")
            Valido = False
        End If
        If IsNumeric(lblptos.Text) Then
            ' The saldo is enforced only when the chosen option spends points.
            If CDbl(lblptos.Text) < Puntos And (rPuntos.Checked Or rPuntosPesos.Checked) Then
                Mensaje.Add("El Cliente no tiene el Saldo de Puntos necesario")
                Valido = False
            End If
        Else
            Mensaje.Add("El Cliente no tiene el Saldo de Puntos necesario")
            Valido = False
        End If
        For Each men As String In Mensaje
            Msg = Msg & "|" & men
        Next
        Return Valido
    End Function
    ''' <summary>
    ''' Accepts only digits and control keys such as Backspace in the quantity and client boxes.
    ''' </summary>
    Private Sub txtTarjeta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCantidad.KeyPress, txtcliente.KeyPress
        If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' All three options are cleared and disabled first, so only the types the service returns for
    ''' this product become selectable. If several entries fall in the same category, the last one
    ''' sets the text.
    ''' </summary>
    Private Sub cmbProd_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbProducto.SelectedValueChanged
        Try
            listaTipoCanje = ws.ObtenerTiposCanje(CInt(cmbProducto.SelectedValue))
            rPuntos.Text = ""
            rPuntos.AccessibleDescription = ""
            rPuntosPesos.Text = ""
            rPesos.Text = ""
            rPesos.AccessibleDescription = ""
            rPuntosPesos.AccessibleDescription = ""
            rPuntos.Enabled = False
            rPuntosPesos.Enabled = False
            rPesos.Enabled = False
            For Each TC As wsFidelidad.clsTiposCanje In listaTipoCanje
                If TC.Pesos <= 0 And TC.Puntos > 0 Then
                    rPuntos.Text = TC.Puntos & " Puntos"
                    rPuntos.Enabled = True
                End If
                If TC.Pesos > 0 And TC.Puntos > 0 Then
                    rPuntosPesos.Text = TC.Puntos & " Puntos + " & TC.Pesos & " Pesos"
                    rPuntosPesos.Enabled = True
                End If
                If TC.Pesos > 0 And TC.Puntos <= 0 Then
                    rPesos.Text = TC.Puntos & " Puntos + " & TC.Pesos & " Pesos"
                    rPesos.Enabled = True
                End If
            Next TC
            opcCanje.Visible = True

            ' Shows the image of the first listaProductos entry whose id matches the selection.
            For Each P As wsFidelidad.clsProducto In listaProductos
                If (P.Producto = cmbProducto.SelectedValue) Then
                    picProducto.Visible = True
                    picProducto.Image = RG.Functions.FGenerales.Bytes2Image(P.Imagen)
                    Exit For
                End If
            Next P
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The product combo stays disabled until the product load finishes.
    ''' </summary>
    Private Sub cmbZona2_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbzona2.SelectedValueChanged
        Try
            zona = CInt(cmbzona2.SelectedValue)
            CargaAlmacenes(zona, Me.cmbAlmacen2)
            cmbProducto.Enabled = False
            ' A worker cannot be started while it is running, so a zona change during a load only
            ' sets a flag.
            If BackgroundWorker1.IsBusy Then
                RecargarProductos = True
            Else
                BackgroundWorker1.RunWorkerAsync()
            End If
        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        CargaProductos(zona)
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' When the zona changed during the load, the load is run again for the current zona and
        ' binding is skipped, so products from an older zona are never shown.
        If RecargarProductos Then
            RecargarProductos = False
            BackgroundWorker1.RunWorkerAsync()
            Exit Sub
        End If
        cmbProducto.Enabled = True
        cmbProducto.DisplayMember = "Descripcion"
        cmbProducto.ValueMember = "Producto"
        cmbProducto.DataSource = dtProd
    End Sub
    Private Sub Txtcliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
                                                                                      Handles txtcliente.KeyDown
        ' Only Enter with numeric text triggers a lookup. A number above the Integer range, such
        ' as 99999999999, makes CInt throw an OverflowException, reported as a message.
        If e.KeyCode = Keys.Enter AndAlso IsNumeric(txtcliente.Text) Then
            Try
                Call ConsultarSaldoCanje(CInt(txtcliente.Text), CInt(cmbzona2.SelectedValue))
            Catch ex As OverflowException
                RaiseEvent Mensaje("Proporcione un numero correcto!")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Resets the client, product and option controls to their empty state. Hiding opcCanje makes
    ''' GuardarCanje send zero points and pesos.
    ''' </summary>
    Private Sub Limpiar3()
        cmbAlmacen2.DataSource = Nothing
        txtcliente.Text = ""
        lblRFC.Text = "."
        lblptos.Text = "."
        lblDireccion.Text = "."
        lblcliente.Text = "."
        cmbProducto.DataSource = Nothing
        txtCantidad.Text = 1
        rPuntos.Text = "No Aplica"
        rPuntosPesos.Text = "No Aplica"
        rPesos.Text = "No Aplica"
        opcCanje.Visible = False
        picProducto.Image = Nothing
        picProducto.Visible = False
        txtComentarios.Text = ""
    End Sub
    ''' <summary>
    ''' Data from the serial reader becomes the client number and is looked up at once in the
    ''' selected zona.
    ''' </summary>
    Sub RS232_DatoRecibido(ByVal Dato As String)
        txtcliente.Text = Dato
        Call ConsultarSaldoCanje(CInt(txtcliente.Text), CInt(cmbzona2.SelectedValue))
    End Sub
End Class
