' Shows a searchable catalog of either providers or clients, chosen by the shared value
' formulario_origen, and hands the picked row back through shared global variables. Loading fills
' the grid and sets up the menu bar. Enter re-runs the search from txtDescripcion. Clicking a cell
' copies that row's fields into the globals and closes the form. Escape or the close button first
' clears the same globals through cerrar, so the caller sees zero and empty strings when nothing
' was picked.
Imports RG.Controls.ModListBox
Imports RG.Controls.ModCombo
Imports RG.Controls.ModAgenda
Imports RG.Controls.ModCodigoBarras
Imports RG.Controls.ModMensaje
Imports RG.Functions.Efectos
Imports SIO8Fidelidad.ModGlobal
Imports RG.Functions.Funciones
Public Class frmCatalogo
    ''' <summary>
    ''' Index of the grid row whose cell was last clicked, used to read the selected row's cells.
    ''' </summary>
    Dim fila As Integer = 0
    ''' <summary>
    ''' Resets every value that a selection could set. The cell-click path closes without calling
    ''' this, so a real selection survives the close.
    ''' </summary>
    Public Sub cerrar()
        intProveedor = 0
        strProveedor = ""
        strRFCProveedor = ""
        strDireccionProveedor = ""
        strNoInteriorProveedor = ""
        strNoExteriorProveedor = ""
        strColoniaProveedor = ""
        strMunicipioProveedor = ""
        strEstadoProveedor = ""
        strTelefonoProveedor = ""
        strTelefono2Proveedor = ""
        strNombreCliente = ""
        intCliente = 0
        SaldoClienteXNombre = 0
    End Sub
    Private Sub BarraMenu_ClickBoton(ByVal Nombre As String) Handles BarraMenu.ClickBoton
        If Nombre = "Agregar" Then
            ' Opens the provider editor modally, then reloads the grid so a newly saved provider
            ' shows up.
            Dim frm As New frmProveedores
            frm.ShowDialog()
            llena_grid(txtDescripcion.Text)
            txtDescripcion.Select()

        End If
    End Sub
    Private Sub frmCatalogo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            cerrar()
            Me.Close()
        End If
        If e.KeyCode = Keys.Enter Then
            ' Enter repeats the search with whatever is typed in the description box.
            llena_grid(txtDescripcion.Text)
        End If
    End Sub
    Private Sub frmCatalogo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Label1.Text = formulario_origen
            txtDescripcion.Text = ""
            llena_grid(txtDescripcion.Text)
            BarraMenu.QuitarBotones()
            BarraMenu.Titulo = "Catalógo"
            BarraMenu.CerrarVisible = True
            BarraMenu.ColorFondo = RG.Controls.ModGeneral.Fondo.Dorado
            BarraMenu.ColorLtras = RG.Controls.ModGeneral.ColorLetras.Blanco
            ' Total after the initial fill; with an empty search the client mode leaves the grid
            ' unbound, so this reads 0.
            lblRegistros.Text = "Total Registros:" + dgResultados.Rows.Count.ToString
            txtDescripcion.Select()
            ' Client lookup skips the Agregar button, so adding records is only offered in the
            ' other modes.
            If formulario_origen = "NombreCliente" Then
                Exit Sub
            End If
            BarraMenu.AgregarBoton("Agregar", My.Resources.save__2_, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub BarraMenu_Cerrar() Handles BarraMenu.Cerrar
        cerrar()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears the binding first so a mode with no matching branch, or an empty client search,
    ''' leaves an empty grid rather than stale rows.
    ''' </summary>
    Private Sub llena_grid(ByVal descripcion As String)
        dgResultados.DataSource = Nothing
        If formulario_origen = "Proveedor:" Then

            ' The search text comes from txtDescripcion directly; the provider query runs even
            ' when it is empty.
            BuscaProveedores(zona, txtDescripcion.Text, "")
            dgResultados.DataSource = dtProveedores
            ' Zone and active-flag columns stay bound but hidden, leaving them out of view.
            dgResultados.Columns("intZona").Visible = False
            dgResultados.Columns("intActivo").Visible = False
            dgResultados.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
        End If

        If formulario_origen = "NombreCliente" Then
            If txtDescripcion.Text <> "" Then
                BuscaClienteXNombre(txtDescripcion.Text)
                ' The client search result is bound from dtProveedores, the same table the
                ' provider branch shows.
                dgResultados.DataSource = dtProveedores
                dgResultados.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            End If

        End If
        lblRegistros.Text = "Total Registros:" + dgResultados.Rows.Count.ToString
    End Sub
    Private Sub dgResultados_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgResultados.CellContentClick
        ' Uses the current cell's row, so a click anywhere in a row selects that whole record.
        fila = dgResultados.CurrentCell.RowIndex
        If formulario_origen = "Proveedor:" Then
            ' Column names here must match those in the bound provider table, or the lookup fails
            ' before the form closes.
            intProveedor = CInt(dgResultados.Rows(fila).Cells("intProveedor").Value.ToString)
            strProveedor = dgResultados.Rows(fila).Cells("strProveedor").Value.ToString
            strRFCProveedor = dgResultados.Rows(fila).Cells("strRFC").Value.ToString
            strDireccionProveedor = dgResultados.Rows(fila).Cells("strDireccion").Value.ToString
            strNoInteriorProveedor = dgResultados.Rows(fila).Cells("strNoInterior").Value.ToString
            strNoExteriorProveedor = dgResultados.Rows(fila).Cells("strNoExterior").Value.ToString
            strColoniaProveedor = dgResultados.Rows(fila).Cells("strColonia").Value.ToString
            strMunicipioProveedor = dgResultados.Rows(fila).Cells("strMunicipio").Value.ToString
            strEstadoProveedor = dgResultados.Rows(fila).Cells("strEstado").Value.ToString
            strTelefonoProveedor = dgResultados.Rows(fila).Cells("strTelefono").Value.ToString
            strTelefono2Proveedor = dgResultados.Rows(fila).Cells("StrTelefono2").Value.ToString

            Me.Close()
        End If

        If formulario_origen = "NombreCliente" Then
            strNombreCliente = dgResultados.Rows(fila).Cells("Nombre").Value.ToString
            ' The card number is stored as the client id, and the balance is converted with CInt,
            ' so both cells must hold numeric text.
            intCliente = CInt(dgResultados.Rows(fila).Cells("Tarjeta").Value.ToString)
            SaldoClienteXNombre = CInt(dgResultados.Rows(fila).Cells("Saldo").Value.ToString)
            Me.Close()

        End If
    End Sub

End Class
