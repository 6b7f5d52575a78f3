' Searches customers and shows the results in a grid. Inicio fills the zone list and clears the
' filters. Consulta copies the zone, card, name and dates into private fields, then starts a
' background worker that passes them to DatosClientes. When the worker finishes, its result is
' bound to the grid with only the edit button visible; an error is logged and reported through
' Mensaje instead. Editing a row reloads that customer by zone and card and raises Editar.
Imports RG.Functions.FLogs
Imports System.Windows.Forms
Imports RG.Controls.frmMensaje
Imports System.ComponentModel
Public Class usrClientes

    ''' <summary>
    ''' Consulta fills these filter fields on the UI thread, so DoWork reads only the fields and not
    ''' the controls.
    ''' </summary>
    Private z As Integer
    Private t As Integer
    Private n As String
    Private fi As Date
    Private ff As Date
    Public Event Editar(ByVal Cliente As wsFidelidad.clsCliente)
    Public Event Mensaje(ByVal txt As String)

    Public Sub Inicio()
        cmbZona.DisplayMember = "NombreCorto"
        cmbZona.ValueMember = "Empresa"

        cmbZona.DataSource = CargarZonas()
        Limpiar()
    End Sub

    Public Sub Consulta()

        ' With no zone selected, the zone filter is 0.
        If cmbZona.SelectedValue Is Nothing Then
            z = 0
        Else
            z = cmbZona.SelectedValue
        End If

        ' An empty box means card 0; digits that overflow Integer, such as 99999999999, stop the
        ' search with a message.
        If txtNoTarjeta.Text = "" Then
            t = 0
        Else
            If Not Integer.TryParse(txtNoTarjeta.Text, t) Then
                RaiseEvent Mensaje("El numero de tarjeta no es valido")
                Exit Sub
            End If
        End If
        n = txtNombre.Text
        ' Formatting and converting back to Date drops the time of day.
        fi = Format(dtFI.Value, "yyyy-MM-dd")
        ff = Format(dtFF.Value, "yyyy-MM-dd")

        ' A running search is not queued, because RunWorkerAsync throws on a busy worker.
        If BackgroundWorker1.IsBusy Then
            MsgBox("Se esta procesando una busqueda espere un segundo...")
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        dtb = DatosClientes(z, t, n, fi, ff)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The grid is cleared so that older results are not left showing.
        If e.Error IsNot Nothing Then
            Escribe("Error: " & e.Error.Message, TipoLogEnum.Debuggin)
            UsrDataGrid1.DataSource = Nothing
            RaiseEvent Mensaje("Error: No se pudo realizar la consulta de clientes")
            Exit Sub
        End If

        With UsrDataGrid1
            .BotonExportarVisible = False
            .BotonNuevoVisible = False
            .BotonBorrarVisible = False
            .BotonEditarVisible = True
            .BotonImprimirVisible = False
            .DataSource = dtb
        End With
    End Sub

    Private Sub txtTarjeta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNoTarjeta.KeyPress
        If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Limpiar()
        txtNoTarjeta.Text = ""
        txtNombre.Text = ""
        dtFI.Value = "01/01/1900"
        dtFF.Value = "01/01/1900"
        UsrDataGrid1.DataSource = Nothing
    End Sub

    Sub Cancelar()
        ' BackgroundWorker1 uses Handles, so assigning a new worker reattaches DoWork and
        ' RunWorkerCompleted.
        BackgroundWorker1.Dispose()
        BackgroundWorker1 = New BackgroundWorker
    End Sub

    Private Sub UsrDataGrid1_Editar(ByVal dr As DataGridViewRow) Handles UsrDataGrid1.Editar
        Try
            If dr Is Nothing Then
                RaiseEvent Mensaje("No hay informacion para editar por favor realice otra consulta")
                Exit Sub
            End If
            Dim Cliente As New wsFidelidad.clsCliente
            ' A missing or non-numeric Zona or Tarjeta cell throws and is reported by the Catch.
            Cliente = DatoCliente(CInt(dr.Cells.Item("Zona").Value), CInt(dr.Cells.Item("Tarjeta").Value))
            RaiseEvent Editar(Cliente)
        Catch ex As Exception
            Escribe("Error #603: " & ex.Message, TipoLogEnum.Debuggin)
            RaiseEvent Mensaje("Error: No hay informacion para editar por favor realice otra consulta")
        End Try
    End Sub


End Class
