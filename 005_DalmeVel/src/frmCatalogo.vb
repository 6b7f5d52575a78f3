' Shows the list of account types and lets the user pick one, which is handed back through the
' shared Variables module. The form's caller sets formulario_origen beforehand, and the form only
' queries and binds data when it equals "TiposCuentas". On load the form builds the four columns
' of dtCuentas, then llena_grid calls BuscaCuentas to fill dtCuentas from the wsCre web service
' and binds it to the grid. Pressing Enter repeats the search. Clicking a cell copies that row
' into Variables and closes the form.
Imports System.Data
Imports RG.Controls.ModGeneral

Public Class frmCatalogo
    Dim fila As Integer = 0
    Public Sub cerrar()
        Me.Close()
    End Sub
    Private Sub BarraMenu_ClickBoton(Nombre As String) Handles BarraMenu.ClickBoton

    End Sub
    Private Sub frmCatalogo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then
            Call cerrar()
        End If

        If e.KeyCode = Keys.Enter Then
            Call llena_grid(txtDescripcion.Text)
        End If
    End Sub
    Private Sub frmCatalogo_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            Dim colms As DataColumnCollection

            'Inicializa valores
            Label1.Text = formulario_origen

            ' Columns are cleared before being added again, so reopening the form does not add the
            ' same four column names a second time.
            dtCuentas.Columns.Clear()
            dtCuentas.Clear()

            dgResultados.DataSource = Nothing

            'Necesario para crear dataset con cuentas
            colms = dtCuentas.Columns
            ' These column names must match the ones read in BuscaCuentas and in
            ' dgResultados_CellContentClick.
            colms.Add("TIPOCUENTA")
            colms.Add("NOMBRE")
            colms.Add("CUENTA")
            colms.Add("strEditablePoliza")

            colms = Nothing

            Me.txtDescripcion.Text = ""

            'Consulto Registros y lleno GridDatos
            Call llena_grid(txtDescripcion.Text)

            'Barra menu
            ' 0  CheckOut, 1 Eliminar, 2 Guardar, 3 Imprimir, 4 nuevo, 5 Salir, 6 Abrir, 
            ' 7 Buscar, 8 Delete, 9 BuscaFecha, 10 Catalogo,11 Editar, 12 Menu, 13 NuevaTareaKardex,
            ' 14 CambiarEstatus, 15 Credito, 16 Subir, 17 BajarSueldos, 18 Repetir
            BarraMenu.QuitarBotones()
            BarraMenu.Titulo = "Catalógo"
            BarraMenu.CerrarVisible = True
            BarraMenu.ColorFondo = Fondo.FondoVerde
            BarraMenu.ColorLtras = ColorLetras.Blanco

            'Oculto la columna editablepoliza que es auxiliar
            dgResultados.Columns("strEditablePoliza").Visible = False

            txtDescripcion.Select()

        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub BarraMenu_Cerrar() Handles BarraMenu.Cerrar
        Call cerrar()
        Me.Close()
    End Sub

    Private Sub llena_grid(ByVal descripcion As String)
        ' Unbinding first lets the grid pick up the refilled dtCuentas as a fresh data source.
        dgResultados.DataSource = Nothing
        If formulario_origen = "TiposCuentas" Then
            ' The search text is read from txtDescripcion.Text, not from the descripcion
            ' parameter.
            Call BuscaCuentas(txtDescripcion.Text)

            dgResultados.DataSource = dtCuentas
            dgResultados.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            ' The label shows how many rows the grid holds after binding, for example 0 when the
            ' service returns no matches.
            lblRegistros.Text = dgResultados.RowCount
        End If
    End Sub

    Private Sub dgResultados_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgResultados.CellContentClick
        ' Any clicked cell selects its whole row, because the values are read by column name from
        ' that row.
        fila = dgResultados.CurrentCell.RowIndex

        If formulario_origen = "TiposCuentas" Then
            Variables.CatalogoTipoCuenta = dgResultados.Rows(fila).Cells("TIPOCUENTA").Value.ToString
            Variables.CatalogoNombre = dgResultados.Rows(fila).Cells("NOMBRE").Value.ToString
            Variables.CatalogoCuenta = dgResultados.Rows(fila).Cells("CUENTA").Value.ToString()
            Variables.strEditablepoliza = dgResultados.Rows(fila).Cells("strEditablePoliza").Value.ToString
            Me.Close()
        End If
    End Sub

#Region "BUSQUEDAS"
    Private Sub BuscaCuentas(Nombre As String)
        'Forzamos a mandar inctipo = 1, para que en web se mande el nombre del tipo de cuenta

        listacuentas = wsCre.TiposCuentas(0, 1, "", txtDescripcion.Text)
        ' Old rows are removed before refilling, so repeated Enter searches replace the results
        ' instead of adding to them.
        dtCuentas.Clear()

        For Each lista As wsCreditos.clsTiposCuentas In listacuentas
            Dim dtRow As Data.DataRow
            dtRow = dtCuentas.NewRow
            dtRow.Item("TIPOCUENTA") = lista.intTipoCuenta
            dtRow.Item("NOMBRE") = lista.strNombre
            dtRow.Item("CUENTA") = lista.strCuenta
            dtRow.Item("strEditablePoliza") = lista.strEditablePoliza
            dtCuentas.Rows.Add(dtRow)
        Next

    End Sub


#End Region

End Class
