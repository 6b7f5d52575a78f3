''' <summary>
''' A user control that looks up stock transfers between warehouses and lets the user mark a pending
''' one as received. Inicio binds the zone and status lists and resets the form. Consultar copies
''' the selections into the search fields, checks the date range and starts BackgroundWorker1. The
''' worker stores the query result in the shared ModGlobal.dtb, and the completion handler binds
''' that table to UsrDataGrid1. Editing a row still "POR ENTREGAR" shows the validation controls and
''' stores its number, and cmdGuardar sends that number to ModGlobal.ws; messages and print requests
''' go out to the host through the Mensaje and Imprime events.
''' </summary>
Public Class usrConsultaTransferencia
#Region "Variables"
    'Variables de Busqueda
    Dim z As Integer                'Zona
    Dim a As Integer                'Almacen
    Dim t As Integer                'Tipo
    ''' <summary>
    ''' Source warehouse; passed first to Traspasos, ahead of the destination warehouse a.
    ''' </summary>
    Dim d As Integer                'Almacen_De
    ''' <summary>
    ''' Inicio sets this to 9, and Consultar replaces it with the selected cmbEstatus value before
    ''' it becomes the status filter for Traspasos.
    ''' </summary>
    Dim estado As Integer           'Estado de factura
    Dim n As String                 'Numero de Factura
    ''' <summary>
    ''' Consultar formats the picker value as yyyy-MM-dd and assigns it back to a Date, which drops
    ''' the time of day so fi and ff compare as whole days.
    ''' </summary>
    Dim fi As Date                  'Fecha Inicial
    Dim ff As Date                  'Fecha Final
    ''' <summary>
    ''' Zero means no transfer is selected. Editar sets it, Limpiar2 clears it, and cmdGuardar
    ''' submits only when it is nonzero.
    ''' </summary>
    Public numero_traspaso As Integer = 0  'Variable para manejar en numero del Traspase que se validara.
#End Region
#Region "Eventos"
    ''' <summary>
    ''' The host receives the rows to print and the full path of the rdlc report to render them
    ''' with.
    ''' </summary>
    Public Event Imprime(ByVal Datos As DataTable, ByVal RutaReporte As String)
    Public Event Mensaje(ByVal Texto As String)
#End Region

#Region "Metodos"
    ''' <summary>
    ''' Binding cmbZonas can raise SelectedValueChanged, and that handler loads both warehouse lists
    ''' for the chosen zone.
    ''' </summary>
    Public Sub Inicio()
        'Inicializamos Variables Temporales
        z = 0 : a = 0 : d = 0 : t = 0
        estado = 9
        'Cargar Zonas
        cmbZonas.DisplayMember = "NombreCorto"
        cmbZonas.ValueMember = "Empresa"
        cmbZonas.DataSource = ModGlobal.CargarZonas
        z = cmbZonas.SelectedValue
        'Catalogo de Tipos de traspasos
        cmbEstatus.DisplayMember = "DESCRIPCION"
        cmbEstatus.ValueMember = "Tipo"
        cmbEstatus.DataSource = ModGlobal.EstatusTraspasos
        cmbAlmacenDe.Enabled = False
        If BackgroundWorker1.IsBusy Then
        Else
        End If
        Limpiar2()
    End Sub
    ''' <summary>
    ''' Showing or hiding both reset the check box and the comment, so hiding the panel discards
    ''' unsaved input. The cast requires the parent form to be frmFidelidad.
    ''' </summary>
    Private Sub visible_validar(ByVal accion As Boolean)
        'visiblidad de los objetos relacionados para validar el traspaso
        lblComentario.Visible = accion
        lblEntrega.Visible = accion
        cmdGuardar.Visible = accion
        lblValidado.Visible = accion
        txtComentarioFinal.Visible = accion
        txtValidadoPor.Visible = accion
        'Limpiar los objetos
        chkentregacompleta.Checked = False
        txtComentarioFinal.Text = ""
        txtValidadoPor.Text = UCase(CType(Me.ParentForm, frmFidelidad).Usuario)
        chkentregacompleta.Visible = accion
        dtFechaEntrega.Visible = accion

    End Sub
    Private Sub cmbZonas_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles cmbZonas.SelectedValueChanged
        ' Any zone change reloads both warehouse lists and hides the validation panel, abandoning
        ' a validation in progress. Errors go out through Mensaje.
        Try : ModGlobal.CargaAlmacenesCentral(cmbZonas.SelectedValue, Me.cmbAlmacenDe) : ModGlobal.CargaAlmacenes(cmbZonas.SelectedValue, Me.cmbAlmacenA) : visible_validar(False) : Catch ex As Exception : RaiseEvent Mensaje(ex.Message) : End Try
    End Sub
    Private Sub Limpiar2()
        'Llimpiar Variables
        'Limpiar los objetos
        visible_validar(False)
        numero_traspaso = 0
        n = ""
        ' fi and ff take the picker values before the pickers are reset to Now; Consultar
        ' overwrites both before any query runs.
        fi = dtFechaInicial.Value
        ff = dtFechaFinal.Value
        dtFechaInicial.Value = Now
        dtFechaFinal.Value = Now

        ' Hiding the list does not stop Consultar from reading its SelectedValue into d.
        If Not ModGlobal.Permiso5 Then
            'Ocultar la lista de Almacen_De
            cmbAlmacenDe.Visible = False
            Label1.Visible = False
        End If
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Runs on the worker thread. The result goes into the shared ModGlobal.dtb for
            ' RunWorkerCompleted to read on the UI thread.
            ModGlobal.dtb = ModGlobal.Traspasos(d, a, fi, ff, estado)
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Traspasos answers Nothing when the query fails; the grid then keeps what it showed.
        If ModGlobal.dtb Is Nothing Then RaiseEvent Mensaje("Error: No se pudo realizar la consulta de traspasos") : Exit Sub
        'Antes de configurar el grid, vamos a deshabilitar la exportacion de la clase usrDataGrid
        With UsrDataGrid1
            .BotonExportarVisible = False : .BotonNuevoVisible = False
            .BotonBorrarVisible = False : .BotonEditarVisible = True : .BotonImprimirVisible = True
            .DataSource = ModGlobal.dtb
            ' Columns 0 to 5 are addressed by index, so the result needs at least six columns.
            ' Widths are set on both the filter row and the data grid so they stay aligned.
            .dgFiltros.Columns(0).Width = 100 : .dgDatos.Columns(0).Width = 100
            .dgFiltros.Columns(1).Width = 200 : .dgDatos.Columns(1).Width = 200
            .dgFiltros.Columns(2).Width = 100 : .dgDatos.Columns(2).Width = 100
            .dgFiltros.Columns(3).Width = 130 : .dgDatos.Columns(3).Width = 130
            .dgFiltros.Columns(4).Width = 600 : .dgDatos.Columns(4).Width = 600
            .dgFiltros.Columns(5).Width = 100 : .dgDatos.Columns(5).Width = 100
            .dgDatos.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .dgDatos.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .dgDatos.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .dgDatos.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .dgDatos.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .dgDatos.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .lblTotalProductos.Text = "Total de Articulos: " + FormatNumber(ModGlobal.suma_productos, 2)
            .lblTotalSumatoria.Text = ""
        End With
        'verificar si no hay datos
        If UsrDataGrid1.dgDatos.RowCount <= 0 Then RaiseEvent Mensaje("No hay transferencias registradas con estos parametros!")
    End Sub
    Public Sub Consultar()
        z = cmbZonas.SelectedValue
        a = cmbAlmacenA.SelectedValue
        d = cmbAlmacenDe.SelectedValue
        fi = Format(dtFechaInicial.Value, "yyyy-MM-dd")
        ff = Format(dtFechaFinal.Value, "yyyy-MM-dd")
        estado = cmbEstatus.SelectedValue
        ' A start date later than the end date stops here, before the worker is started.
        If fi > ff Then RaiseEvent Mensaje("Le fecha inicial no puede ser mayor a la final!") : Exit Sub
        'Consultar
        If BackgroundWorker1.IsBusy Then Exit Sub Else BackgroundWorker1.RunWorkerAsync()
    End Sub
#End Region
#Region "Eventos DataGrid"
    Private Sub UsrDataGrid1_Editar(ByVal dr As System.Windows.Forms.DataGridViewRow) Handles UsrDataGrid1.Editar
        Try
            'Vamos a guardar la id de la transferencia
            If dr.Cells("Estatus").Value = "POR ENTREGAR" Then
                ' Only rows whose Estatus is "POR ENTREGAR" open the panel. Any exception here,
                ' such as a missing column, is swallowed without a message.
                visible_validar(True)
                numero_traspaso = dr.Cells("Traspaso").Value
            Else
                RaiseEvent Mensaje("Esta transferencia ya fue entregada!")
                Exit Sub
            End If

        Catch ex As Exception
        End Try

    End Sub
    Private Sub UsrDataGrid1_Imprimir(ByVal dr As System.Windows.Forms.DataGridViewRow) Handles UsrDataGrid1.Imprimir
        Try

            ' The data to print comes from TraspasoImprimir for the row's transfer number.
            ' Failures are ignored silently.
            RaiseEvent Imprime(ModGlobal.TraspasoImprimir(dr.Cells("Traspaso").Value), ModGlobal.Config.Paths.PathReportes + "rptTransferencia.rdlc")

        Catch ex As Exception
        End Try

    End Sub
#End Region
#Region "Botones"
    Private Sub cmdGuardar_Click(sender As System.Object, e As System.EventArgs) Handles cmdGuardar.Click
        ' Valida objetos antes de guardar

        If txtComentarioFinal.Text = "" Then RaiseEvent Mensaje("Proporcione comentario!") : txtComentarioFinal.Focus() : Exit Sub

        ' The checks run in order: a comment, then the check box, then a selected transfer. The
        ' first failing check focuses its control and stops.
        If chkentregacompleta.CheckState <> CheckState.Checked Then RaiseEvent Mensaje("Marque la casilla Recibida Ok") : chkentregacompleta.Focus() : Exit Sub

        If numero_traspaso <> 0 And IsNumeric(numero_traspaso) Then

            ' CheckState is always Checked at this point. Inicio then hides the panel and resets
            ' the filters and numero_traspaso, but it does not rerun the query, so the grid keeps
            ' the old row until Consultar runs.
            ModGlobal.ws.Revision_Traspaso(numero_traspaso, ModGlobal.IDUsuario, txtValidadoPor.Text, My.Computer.Name, dtFechaEntrega.Value, chkentregacompleta.CheckState, txtComentarioFinal.Text)
            RaiseEvent Mensaje("Se marco como recibida la transferencia de productos")
            Inicio()

        Else
        End If

    End Sub
#End Region

End Class
