' Searches for updates for this computer by its name and installs the ones the user checks. When
' Buscar is set, loading resets the state, shows only Button1 and prepares ListView1 with two
' groups and three columns. Button1 switches to a loading look and runs BackgroundWorker1, which
' fills ListaActs off the UI thread. On completion an error restores the button, and otherwise the
' results are listed under Criticas or Otras. Button2 passes the checked items to a single
' usrArchivo and starts it.
Imports System.ComponentModel

Public Class frmBuscar

    ''' <summary>
    ''' Written in DoWork on the worker thread and read in RunWorkerCompleted only after DoWork has
    ''' finished.
    ''' </summary>
    Private ListaActs() As ServicioWeb.Actualizacion
    Private ListaActsSeleccionadas As New List(Of ServicioWeb.Actualizacion)
    ''' <summary>
    ''' TextoBuscar and ColorSobreBuscar keep Button1's original look so a failed search can restore
    ''' it.
    ''' </summary>
    Private TextoBuscar As String
    Private ColorSobreBuscar As Color
    Property Buscar As Boolean

    Private Sub frmBuscar_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' When Buscar is False, no state is reset and the list is left as the designer built it.
        If Buscar Then
            ListaActs = Nothing
            ListaActsSeleccionadas = New List(Of ServicioWeb.Actualizacion)

            Button1.Image = Nothing
            Button1.BackColor = Color.ForestGreen
            Button1.Enabled = True
            Button1.ForeColor = Color.White
            ListView1.Visible = False
            Button2.Visible = False
            Panel1.Visible = False


            With ListView1
                .View = View.Details
                .Groups.Clear()
                .ShowGroups = True
                .Groups.Add("Criticas", "Criticas")
                .Groups.Add("Otras", "Otras")
                .Columns.Clear()
                .Columns.Add("Nombre", 220, HorizontalAlignment.Left)
                .Columns.Add("MD5", 220, HorizontalAlignment.Left)
                .Columns.Add("Tipo", 70, HorizontalAlignment.Left)
            End With
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A non-null Image marks a search in progress, so later clicks do not call RunWorkerAsync
        ' again while the worker is busy.
        If Button1.Image Is Nothing Then
            TextoBuscar = Button1.Text
            ColorSobreBuscar = Button1.FlatAppearance.MouseOverBackColor
            Button1.Image = My.Resources.cargando
            Button1.BackColor = Color.White
            Button1.ForeColor = Color.Black
            Button1.Text = "BUSCANDO"
            Button1.FlatAppearance.MouseOverBackColor = Color.White
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Threading.Thread.Sleep(2000)
        ListaActs = ws.ObtenerActualizacionesV2(My.Computer.Name)

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' e.Error carries any exception thrown in DoWork, including one from
        ' ObtenerActualizacionesV2.
        If e.Error IsNot Nothing Then
            Button1.Image = Nothing
            Button1.BackColor = Color.ForestGreen
            Button1.ForeColor = Color.White
            Button1.Text = TextoBuscar
            Button1.FlatAppearance.MouseOverBackColor = ColorSobreBuscar
            MessageBox.Show("No se pudieron buscar actualizaciones: " & e.Error.Message)
            Return
        End If
        ' After a successful search, Button1 is hidden rather than restored.
        Button1.Visible = False
        Panel1.Visible = False
        ListView1.Visible = True
        Button2.Visible = True
        ListView1.Groups("Criticas").Items.Clear()
        ListView1.Groups("Otras").Items.Clear()
        ListView1.Items.Clear()
        ' If ListaActs is Nothing or empty, the list is shown empty and Button2 keeps its previous
        ' state.
        If (ListaActs IsNot Nothing AndAlso ListaActs.Length > 0) Then
            Button2.Enabled = True
            Button2.BackColor = Color.ForestGreen

            For Each act As ServicioWeb.Actualizacion In ListaActs
                If (act.Critico) Then
                    ' Each item is added to ListView1 and then assigned a group. Tag keeps the
                    ' Actualizacion so that Button2_Click can read it back.
                    Dim l As ListViewItem = ListView1.Items.Add(act.Nombre)
                    l.SubItems.Add(act.MD5)
                    l.SubItems.Add(act.Tipo)
                    l.Tag = act
                    ListView1.Groups("Criticas").Items.Add(l)
                Else
                    Dim l As ListViewItem = ListView1.Items.Add(act.Nombre)
                    l.SubItems.Add(act.MD5)
                    l.SubItems.Add(act.Tipo)
                    l.Tag = act
                    ListView1.Groups("Otras").Items.Add(l)
                End If
            Next
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ListaActsSeleccionadas = New List(Of ServicioWeb.Actualizacion)
        ' Only checked items are collected. If none are checked, an empty array reaches
        ' usrArchivo.
        For Each i As ListViewItem In ListView1.Items
            If (i.Checked()) Then
                ListaActsSeleccionadas.Add(CType(i.Tag, ServicioWeb.Actualizacion))
            End If
        Next

        Button2.Visible = False
        ListView1.Visible = False
        Panel1.Visible = True

        Dim usr As New usrArchivo
        ' All selected updates share one usrArchivo, whereas Form1 gives each update its own
        ' control.
        usr.ListaActualizaciones = ListaActsSeleccionadas.ToArray
        usr.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        ' Clearing the panel replaces any usrArchivo left from an earlier install.
        DescargasPanel.Controls.Clear()
        DescargasPanel.Controls.Add(usr)
        usr.Show()
        usr.Iniciar()
    End Sub
End Class
