' Shows this computer's update history in a grouped list and lets the user mark checked entries to
' be reinstalled. On load the list view is set up and BackgroundWorker1 fetches the entries for
' My.Computer.Name. Its completion handler fills the "Correctas" or "Errores" group and tags each
' item with its Actualizacion. Button2's text doubles as state: only "REINSTALAR" starts a run,
' which hands the checked entries to BackgroundWorker2. When that worker finishes, ListaActs is
' cleared and BackgroundWorker1 runs again to reload the list.
Imports UpdateSystem.ServicioWeb

Public Class frmHistorial

    ''' <summary>
    ''' Filled on BackgroundWorker1's thread and read by its completion handler on the UI thread.
    ''' </summary>
    Dim ListaActs() As Actualizacion

    ''' <summary>
    ''' Built on the UI thread in Button2_Click before BackgroundWorker2 starts, then only read by
    ''' that worker.
    ''' </summary>
    Dim ListaActsSeleccionadas As New List(Of Actualizacion)
    Private Sub frmHistorial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With ListView1
            .View = View.Details
            .Groups.Clear()
            .ShowGroups = True
            ' The completion handler looks these groups up by these exact keys.
            .Groups.Add("Correctas", "Correctas")
            .Groups.Add("Errores", "Errores")
            ' The keys "yes.png" and "erase.png" used below are resolved against this image list.
            .SmallImageList = ImageList1
            .Columns.Clear()
            .Columns.Add("Nombre", 220, HorizontalAlignment.Left)
            .Columns.Add("Tipo", 70, HorizontalAlignment.Left)
            .Columns.Add("Descripcion", 400, HorizontalAlignment.Left)
        End With
        ' Load returns at once; the list is filled only when the worker completes.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ListaActsSeleccionadas = New List(Of Actualizacion)
        ListaActs = ws.ObtenerActualizacionesHist(My.Computer.Name)
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ListView1.Visible = True
        Button2.Visible = True
        ' Groups and items are cleared before refilling, so a reload after a reinstall run does
        ' not duplicate rows.
        ListView1.Groups.Item("Correctas").Items.Clear()
        ListView1.Groups.Item("Errores").Items.Clear()
        ListView1.Items.Clear()
        ' If the load failed, the button is reset to REINSTALAR so the request can be tried again.
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Historial", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Button2.Text = "REINSTALAR"
            Button2.Image = Nothing
            Button2.ForeColor = Color.White
            Button2.Enabled = True
            Button2.BackColor = Color.ForestGreen
        End If
        ' Otherwise the button is enabled and reset to REINSTALAR only when at least one entry came
        ' back.
        If ListaActs IsNot Nothing AndAlso ListaActs.Length > 0 Then
            Button2.Text = "REINSTALAR"
            Button2.Image = Nothing
            Button2.ForeColor = Color.White

            Button2.Enabled = True
            Button2.BackColor = Color.ForestGreen
            For Each Act As Actualizacion In ListaActs
                ' Entries with Errores False get fixed success text; the rest show their own
                ' DescErrores.
                If Not Act.Errores Then
                    Dim NuevoItem = ListView1.Items.Add(Act.Nombre)

                    With NuevoItem
                        .ImageKey = "yes.png"
                        .SubItems.Add(Act.Tipo)
                        .SubItems.Add("Instalacion instalada correctamente")
                        ' The Tag keeps the whole Actualizacion so Button2_Click can recover it
                        ' from a checked row.
                        .Tag = Act
                    End With
                    ListView1.Groups.Item("Correctas").Items.Add(NuevoItem)

                Else
                    Dim NuevoItem = ListView1.Items.Add(Act.Nombre)
                    With NuevoItem
                        .ImageKey = "erase.png"
                        .SubItems.Add(Act.Tipo)
                        .SubItems.Add(Act.DescErrores)
                        .Tag = Act
                    End With
                    ListView1.Groups.Item("Errores").Items.Add(NuevoItem)
                End If
            Next
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' While the text reads "APLICANDO", clicks do nothing, so BackgroundWorker2 is not started
        ' again while it is busy.
        If Button2.Text = "REINSTALAR" Then
            ListaActsSeleccionadas = New List(Of Actualizacion)
            ' If nothing is checked, the list stays empty, so the worker makes no calls but the
            ' history still reloads.
            For Each Item As ListViewItem In ListView1.Items
                If Item.Checked Then
                    ListaActsSeleccionadas.Add(DirectCast(Item.Tag, Actualizacion))
                End If
            Next
            Button2.Text = "APLICANDO"
            Button2.Image = My.Resources.cargando
            Button2.BackColor = Color.White
            Button2.ForeColor = Color.Black

            BackgroundWorker2.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        System.Threading.Thread.Sleep(2000)
        ' An exception stops the loop, so later entries stay unmarked and the error reaches
        ' e.Error.
        For Each Act As Actualizacion In ListaActsSeleccionadas
            ws.MarcarReinstalar(Act.MD5, My.Computer.Name, Act.Tipo)
        Next
    End Sub


    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker2.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MessageBox.Show(e.Error.Message, "Historial", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' With ListaActs set to Nothing, a failed reload has no earlier entries to redraw.
        ListaActs = Nothing
        ' The history reloads whether or not the marking succeeded.
        BackgroundWorker1.RunWorkerAsync()
    End Sub
End Class
