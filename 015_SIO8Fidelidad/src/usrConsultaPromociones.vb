''' <summary>
''' Consulta de promociones y mermas (opción 10): por almacén, fechas, tipo de promoción y merma,
''' con la impresión de una promoción desde la lista.
''' </summary>
Public Class usrConsultaPromociones
    ''' <summary>
    ''' Inicio fills the zone and promotion-type lists and resets both dates to today; picking a
    ''' zone reloads the warehouse list. Consultar checks the warehouse and date range before
    ''' filling the grid, and the grid's print button hands one row's promotion to the host through
    ''' Imprime. Notices and errors leave through Mensaje, so the host decides how to show them.
    ''' </summary>
    Public Event Mensaje(ByVal Texto As String)
    Public Event Imprime(ByVal Datos As DataTable, ByVal RutaReporte As String)

    Public Sub Inicio()
        cmbZonas.DisplayMember = "NombreCorto"
        cmbZonas.ValueMember = "Empresa"
        cmbZonas.DataSource = CargarZonas()
        cmbTipo.DisplayMember = "DESCRIPCION"
        cmbTipo.ValueMember = "Tipo"
        cmbTipo.DataSource = CargarContactoPromocion()
        dtFI.Value = Now
        dtFF.Value = Now
        chkMerma.Checked = False
        UsrDataGrid1.DataSource = Nothing
    End Sub

    Private Sub cmbZonas_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbZonas.SelectedValueChanged
        Try
            CargaAlmacenes(cmbZonas.SelectedValue, cmbAlmacen)
        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try
    End Sub

    Public Sub Consultar()
        If cmbAlmacen.SelectedValue Is Nothing Then RaiseEvent Mensaje("Seleccione el almacen!") : Exit Sub
        ' Formatting to a date-only text and converting back drops the time of day, so two pickers
        ' set to the same day compare equal.
        Dim fi As Date = Format(dtFI.Value, "yyyy-MM-dd")
        Dim ff As Date = Format(dtFF.Value, "yyyy-MM-dd")
        If fi > ff Then RaiseEvent Mensaje("Le fecha inicial no puede ser mayor a la final!") : Exit Sub
        Try
            With UsrDataGrid1
                .BotonExportarVisible = False : .BotonNuevoVisible = False
                .BotonBorrarVisible = False : .BotonEditarVisible = False : .BotonImprimirVisible = True
                .DataSource = Promociones(CInt(cmbAlmacen.SelectedValue), fi, ff, cmbTipo.Text, chkMerma.CheckState)
                .lblTotalProductos.Text = "Total de Articulos: " + FormatNumber(suma_productos, 2)
            End With
            ' An empty result is still shown, as a cleared grid, along with this notice.
            If UsrDataGrid1.dgDatos.RowCount <= 0 Then RaiseEvent Mensaje("No hay promociones registradas con estos parametros!")
        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try
    End Sub

    Private Sub UsrDataGrid1_Imprimir(ByVal dr As System.Windows.Forms.DataGridViewRow) Handles UsrDataGrid1.Imprimir
        Try
            ' The Promocion cell of the clicked row chooses what PromocionesImprimir loads for the
            ' report.
            RaiseEvent Imprime(PromocionesImprimir(dr.Cells("Promocion").Value), Config.Paths.PathReportes & "rptPromocion.rdlc")
        Catch ex As Exception
        End Try
    End Sub
End Class
