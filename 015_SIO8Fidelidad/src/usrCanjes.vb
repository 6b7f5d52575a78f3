''' <summary>
''' Searches redemption records and shows them in a grid. The filters (zone, warehouse, card number,
''' name and a date range) are copied from the controls into fields. A BackgroundWorker then passes
''' those fields to Datos and stores the result in dtb, which is bound to UsrDataGrid1 when the work
''' completes. Inicio must run first: it fills the zone list and starts a default search from
''' yesterday to today. Consulta runs later searches. Printing a grid row raises Imprime with that
''' row's data and the report path.
''' </summary>
Public Class usrCanjes
    Dim z As Integer
    Dim a As Integer
    Dim t As Integer
    Dim n As String
    Dim fi As Date
    Dim ff As Date

    Public Event Imprime(ByVal Datos As DataTable, ByVal RutaReporte As String)

    Public Sub Inicio()


        cmbZonas.DisplayMember = "NombreCorto"
        cmbZonas.ValueMember = "Empresa"
        cmbZonas.DataSource = CargarZonas()

        z = 0
        a = 0
        t = 0
        n = ""
        ' Format yields a "yyyy-MM-dd" string, so converting it back to Date drops the time. Run
        ' today, this gives yesterday at midnight.
        fi = Format(DateAdd(DateInterval.Day, -1, Now), "yyyy-MM-dd")
        ff = Format(Now, "yyyy-MM-dd")
        If BackgroundWorker1.IsBusy <> True Then

            ' The worker reads only the fields, so the Limpiar2 reset below does not alter this
            ' search.
            BackgroundWorker1.RunWorkerAsync()
        End If
        Limpiar2()
    End Sub

    Private Sub txtTarjeta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTarjeta.KeyPress
        ' Only digits and control keys such as Backspace pass. Pasted text is not filtered, so
        ' Consulta still validates it.
        If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Public Sub Consulta()


        If cmbZonas.SelectedValue Is Nothing Then

            z = 0
        Else
            z = cmbZonas.SelectedValue
        End If

        If cmbAlmacenes.SelectedValue Is Nothing Then
            a = 0
        Else
            a = cmbAlmacenes.SelectedValue
        End If
        If txtTarjeta.Text = "" Then
            t = 0
        ElseIf Not Integer.TryParse(txtTarjeta.Text, t) Then
            MsgBox("El numero de tarjeta no es valido.")
            Exit Sub
        End If

        n = txtNombre.Text
        fi = Format(dtFI.Value, "yyyy-MM-dd")
        ff = Format(dtFF.Value, "yyyy-MM-dd")

        ' RunWorkerAsync throws if the worker is already running.
        If BackgroundWorker1.IsBusy Then
            MsgBox("Se esta procesando una busqueda espere un segundo...")
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub UsrDataGrid1_Imprimir(ByVal dr As System.Windows.Forms.DataGridViewRow) Handles UsrDataGrid1.Imprimir
        RaiseEvent Imprime(DatosImprimir(dr.Cells("FolioCanje").Value), Config.Paths.PathReportes & "rptFidelidad.rdlc")
    End Sub


    Private Sub Limpiar2()
        cmbAlmacenes.DataSource = Nothing
        txtTarjeta.Text = ""
        txtNombre.Text = ""
        dtFI.Value = Now
        dtFF.Value = Now

    End Sub

    Private Sub cmbZonas_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbZonas.SelectedValueChanged
        Try
            ' Setting DataSource in Inicio also fires this handler.
            CargaAlmacenes(cmbZonas.SelectedValue, cmbAlmacenes)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' This runs off the UI thread, so it reads the copied fields rather than the controls.
        dtb = Datos(z, a, t, n, fi, ff)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox("No se pudo completar la busqueda: " & e.Error.Message)
            ' On failure the grid keeps its previous rows.
            Exit Sub
        End If
        With UsrDataGrid1
            .BotonExportarVisible = False
            .BotonNuevoVisible = False
            .BotonBorrarVisible = False
            .BotonEditarVisible = False
            .BotonImprimirVisible = True
            .DataSource = dtb
        End With
    End Sub

End Class
