Imports System.IO.Ports

Public Class usrSaldo

    ''' <summary>
    ''' Inicio must run before any card data arrives, because it opens RS232 on COM8 only when
    ''' TienePuerto holds after BuscaPuerto, then clears the display.
    ''' </summary>
    Public Sub Inicio()
        Me.Label2.Image = BuscaPuerto()
        If TienePuerto Then
            ' The port is closed first because SerialPort does not allow PortName to change while
            ' it is open.
            If RS232.IsOpen Then
                RS232.Close()
            End If
            RS232.PortName = "COM8"
            RS232.Open()
        End If
        ' When a reader port is present, typing is blocked and the card number is expected through
        ' RS232_DatoRecibido.
        Me.TextBox1.ReadOnly = TienePuerto
        Limpiar1()
    End Sub

    ''' <summary>
    ''' Resets the display to its empty state: no card number, "." as the name and zero points.
    ''' </summary>
    Private Sub Limpiar1()
        Me.TextBox1.Text = ""
        Me.lblNombre.Text = "."
        Me.txtNombre.Text = "."
        Me.lblPuntos.Text = "0 ptos"
    End Sub
    ''' <summary>
    ''' Any exception, whether from the service call or from converting Saldo, ends in the same
    ''' display: "No Existe el Cliente" and zero points.
    ''' </summary>
    Private Sub ConsultarSaldo(ByVal Cliente As Integer)
        Try
            Dim miCliente As New wsFidelidad.clsCliente
            miCliente = ws.ObtenerCliente(Cliente, 0)
            Me.lblNombre.Text = miCliente.Nombre
            Me.txtNombre.Text = miCliente.Nombre

            Me.lblPuntos.Text = Convert.ToInt32(miCliente.Saldo) & " ptos"
        Catch ex As Exception
            Me.lblNombre.Text = "No Existe el Cliente"
            Me.txtNombre.Text = ""
            Me.lblPuntos.Text = "0 ptos"
        End Try
    End Sub

    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown

        If e.KeyCode = Keys.Enter Then
            If Not IsNumeric(Me.TextBox1.Text) Then
                MessageBox.Show("Proporcione un numero correcto!")
                Me.TextBox1.Text = ""
                Me.txtNombre.Text = ""
                Me.lblPuntos.Text = "0 ptos"
                Me.TextBox1.Focus()
                Exit Sub
            End If
            ' The text is converted to Integer before ConsultarSaldo's own handler runs, so a
            ' value such as "3000000000", beyond Integer.MaxValue, raises an OverflowException
            ' here.
            Try
                ConsultarSaldo(Me.TextBox1.Text)
            Catch ex As OverflowException
                MessageBox.Show("Proporcione un numero correcto!")
                Me.TextBox1.Focus()
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Dato is shown and looked up directly, without the IsNumeric check of the Enter path.
    ''' </summary>
    Public Sub RS232_DatoRecibido(ByVal Dato As String)
        Me.TextBox1.Text = Dato
        ConsultarSaldo(Me.TextBox1.Text)
    End Sub

    Private Sub cmdNombre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNombre.Click
        formulario_origen = "NombreCliente"

        ' ShowDialog blocks until the catalog closes, so intCliente, SaldoClienteXNombre and
        ' strNombreCliente are read only afterwards.
        Dim frm As New frmCatalogo
        frm.ShowDialog()
        ' A zero intCliente after the dialog leaves the current name and points on screen.
        If intCliente <> 0 Then
            Me.lblPuntos.Text = SaldoClienteXNombre & " ptos"
            Me.txtNombre.Text = UCase(strNombreCliente)
            Me.lblNombre.Text = UCase(strNombreCliente)
            Me.TextBox1.Text = intCliente
        End If
    End Sub
End Class
