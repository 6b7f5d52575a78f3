''' <summary>
''' A user control that pairs a one-row filter grid (dgFiltros) above a data grid (dgDatos) and
''' filters the data as the user types. Assigning DataSource builds both grids from the same table,
''' so their columns line up by index. Each filter edit rebuilds the RowFilter of the shared
''' DataView. Column widths and horizontal scrolling are copied from either grid to the other.
''' Options added with AgregarOpcion become clickable image columns that raise ClickBoton; they must
''' be added after DataSource is assigned, because assigning it clears every column.
''' </summary>
Public Class usrDataGrid

    Public Event ClickBoton(ByVal Name As String, ByVal dr As DataGridViewRow)
    Public Event Imprimir(ByVal dr As DataGridViewRow)
    Public Event Editar(ByVal dr As DataGridViewRow)
    Private _dt As DataTable
    ''' <summary>
    ''' Copy of the data table's schema holding a single blank row, which serves as the editable
    ''' filter row.
    ''' </summary>
    Private _dtTitulos As DataTable
    ''' <summary>
    ''' View through which dgDatos shows _dt; a new one is created on each DataSource assignment,
    ''' and the filter handler sets its RowFilter.
    ''' </summary>
    Dim dv As New DataView
    ''' <summary>
    ''' These fields hold the value last assigned to each Boton...Visible property, so the getter
    ''' returns that value even while the control itself is not shown.
    ''' </summary>
    Private _NuevoVisible As Boolean
    Private _ExportaVisible As Boolean
    Private _EditarVisible As Boolean
    Private _BorrarVisible As Boolean
    Private _ImprimirVisible As Boolean

    Public Enum Imagenes
        Agregar = 0
        Cancelar = 1
        Aplicar = 2
        Copiar = 3
        Borrar = 4
        Descargar = 5
        Editar = 6
        Nuevo = 7
        Pegar = 8
        Imprimir = 9
        Propiedades = 10
        Actualizar = 11
        Guardar = 12
        Custom = 13
    End Enum

    Sub New()


        ' Llamada requerida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        btnAgregar.Image = My.Resources.add32
        btnExportar.Image = My.Resources.download32
        btnEditar.Image = My.Resources.edit32
        btnCancelar.Image = My.Resources.cancel32
        btnBorrar.Image = My.Resources.delete32
        btnGuardar.Image = My.Resources.save32
        btnImprimir.Image = My.Resources.print32
        ' Automatic sizing is turned off so the fixed widths set by AcomodaColumnas stay in place.
        dgFiltros.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        dgDatos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        dgFiltros.DefaultCellStyle.BackColor = Color.LightGray

    End Sub

    Public Property BotonNuevoVisible() As Boolean
        Get
            Return _NuevoVisible
        End Get
        Set(ByVal value As Boolean)
            _NuevoVisible = value
            btnAgregar.Visible = value
        End Set
    End Property

    Public Property BotonExportarVisible() As Boolean
        Get
            Return _ExportaVisible
        End Get
        Set(ByVal value As Boolean)
            _ExportaVisible = value
            btnExportar.Visible = value
        End Set
    End Property

    Public Property BotonImprimirVisible() As Boolean
        Get
            Return _ImprimirVisible
        End Get
        Set(ByVal value As Boolean)
            _ImprimirVisible = value
            btnImprimir.Visible = value
        End Set
    End Property

    Public Property BotonEditarVisible() As Boolean
        Get
            Return _EditarVisible
        End Get
        Set(ByVal value As Boolean)
            _EditarVisible = value
            btnEditar.Visible = value
        End Set
    End Property

    Public Property BotonBorrarVisible() As Boolean
        Get
            Return _BorrarVisible
        End Get
        Set(ByVal value As Boolean)
            _BorrarVisible = value
            btnBorrar.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing clears both grids but leaves _dt and dv as they were, so the getter still
    ''' returns the previous table.
    ''' </summary>
    Public Property DataSource() As DataTable
        Get
            Return _dt
        End Get
        Set(ByVal value As DataTable)
            If value IsNot Nothing Then
                ' Clearing the source and the columns first drops the previously generated
                ' columns, including option columns added with AgregarOpcion.
                dgDatos.DataSource = Nothing
                dgDatos.Columns.Clear()
                dgFiltros.DataSource = Nothing
                dgFiltros.Columns.Clear()
                _dt = value
                ' This renames the caller's own table, not a copy.
                _dt.TableName = "Datos"
                ' Clone copies only the columns. Rows.Add then appends one row whose cells are all
                ' DBNull, and this row is the one the user types filters into.
                _dtTitulos = _dt.Clone
                _dtTitulos.Rows.Clear()
                _dtTitulos.Rows.Add()
                dgFiltros.DataSource = _dtTitulos
                dv = New DataView
                dv.Table = _dt
                dgDatos.DataSource = dv
                lblRegistros.Text = "Registros: " & dv.Count
                AcomodaColumnas()
            Else
                dgDatos.DataSource = Nothing
                dgDatos.Columns.Clear()
                dgFiltros.DataSource = Nothing
                dgFiltros.Columns.Clear()
            End If
        End Set
    End Property


    Sub AgregarOpcion(ByVal Nombre As String, ByVal Imagen As Imagenes, Optional ByVal Img As Image = Nothing)

        ' A read-only spacer column goes into dgFiltros for each option, so column N of the filter
        ' row stays above column N of the data. Its name is empty, so the filter handler skips it.
        Dim txt As New DataGridViewTextBoxColumn
        txt.ReadOnly = True
        dgFiltros.Columns.Add(txt)

        Dim Bot As New DataGridViewImageColumn
        Bot.ImageLayout = DataGridViewImageCellLayout.Stretch
        Select Case Imagen
            Case Imagenes.Agregar

                Bot.Image = My.Resources.add16
            Case Imagenes.Actualizar

                Bot.Image = My.Resources.refresh16
            Case Imagenes.Aplicar

                Bot.Image = My.Resources.check16
            Case Imagenes.Borrar

                Bot.Image = My.Resources.delete16
            Case Imagenes.Copiar

                Bot.Image = My.Resources.copy16
            Case Imagenes.Descargar

                Bot.Image = My.Resources.download16
            Case Imagenes.Guardar

                Bot.Image = My.Resources.save16
            Case Imagenes.Nuevo

                Bot.Image = My.Resources.new16
            Case Imagenes.Pegar

                Bot.Image = My.Resources.paste16
            Case Imagenes.Propiedades

                Bot.Image = My.Resources.properties16
            Case Imagenes.Imprimir

                Bot.Image = My.Resources.print16
            Case Imagenes.Editar

                Bot.Image = My.Resources.edit16
            Case Imagenes.Cancelar

                Bot.Image = My.Resources.cancel16
            Case Imagenes.Custom

                Bot.Image = Img
        End Select

        ' The click event passes this full name, "btn_" prefix included, to the handler.
        Bot.Name = "btn_" & Nombre
        dgDatos.Columns.Add(Bot)
        AcomodaColumnas()

    End Sub

    ''' <summary>
    ''' Data columns get 200 pixels, and any column whose name contains "btn_" gets 25. Filter
    ''' columns copy their width by index, and the last one gets 25 extra. Example: with three data
    ''' columns and one option, the data widths are 200,200,200,25 and the filter widths are
    ''' 200,200,200,50.
    ''' </summary>
    Private Sub AcomodaColumnas()
        For Each c As DataGridViewColumn In dgDatos.Columns
            If c.Name.Contains("btn_") Then
                c.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                c.Width = 25
            Else
                c.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                c.Width = 200
            End If
        Next

        For Each c As DataGridViewColumn In dgFiltros.Columns
            If c.Index = dgFiltros.Columns.Count - 1 Then
                c.Width = dgDatos.Columns(c.Index).Width + 25
            Else
                c.Width = dgDatos.Columns(c.Index).Width
            End If
        Next

        ' Resetting both offsets to 0 makes the two grids start horizontally aligned after every
        ' relayout.
        dgFiltros.HorizontalScrollingOffset = 0
        dgDatos.HorizontalScrollingOffset = 0
    End Sub
    Private Sub dgFiltros_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgFiltros.CellValueChanged
        Dim fil As String = ""
        For Each c As DataGridViewColumn In dgFiltros.Columns
            If c.Name <> "" Then
                ' Every named column with typed text must contain that text. Quotes are doubled
                ' and wildcard characters bracketed so they stay literal inside the expression.
                Dim txt As String = Convert.ToString(dgFiltros.Rows(e.RowIndex).Cells(c.Index).Value)
                If txt <> "" Then
                    ' Converting to String lets numeric and date columns be matched as text. The
                    ' column name escapes backslash and ']' so it stays valid inside brackets.
                    ' Example: typing ab under Nombre yields Convert([Nombre], 'System.String')
                    ' like '%ab%'.
                    fil = fil & "Convert([" & c.Name.Replace("\", "\\").Replace("]", "\]") & "], 'System.String') like '%" & EscapaLike(txt) & "%' and "
                End If
            End If
        Next
        ' Removes the final " and " (5 characters) when the loop added at least one term.
        If fil <> "" Then fil = fil.Substring(0, fil.Length - 5)
        ' An empty filter string removes filtering and shows every row, and the label then reports
        ' the full count.
        dv.RowFilter = fil
        lblRegistros.Text = "Registros: " & dv.Count
        AcomodaColumnas()
    End Sub

    ''' <summary>
    ''' Brackets the LIKE wildcards and the bracket characters themselves, and doubles single
    ''' quotes. Example: 50% becomes 50[%], and O'Neil becomes O''Neil.
    ''' </summary>
    Private Function EscapaLike(ByVal s As String) As String
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In s
            Select Case ch
                Case "*"c, "%"c, "["c, "]"c
                    sb.Append("[").Append(ch).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString()
    End Function

    Private Sub usrDataGrid_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Each resize puts the fixed widths back and resets the scroll position to the left.
        AcomodaColumnas()

    End Sub

    Private Sub dgDatos_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDatos.CellClick
        ' A row index of -1 means a header click. The name check limits the event to option
        ' columns.
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso dgDatos.Columns(e.ColumnIndex).Name.Contains("btn_") Then
            RaiseEvent ClickBoton(dgDatos.Columns(e.ColumnIndex).Name, dgDatos.Rows(e.RowIndex))
        End If

    End Sub

    Private Sub dgDatos_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgDatos.ColumnWidthChanged
        ' A width the user drags on the data grid is mirrored onto the filter column, and the last
        ' column keeps its extra 25 pixels.
        If e.Column.Index = dgDatos.Columns.Count - 1 Then
            dgFiltros.Columns(e.Column.Index).Width = e.Column.Width + 25
        Else
            dgFiltros.Columns(e.Column.Index).Width = e.Column.Width
        End If
    End Sub

    Private Sub dgFiltro_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgFiltros.ColumnWidthChanged
        ' The reverse copy skips the last filter column, so its extra width is never pushed onto
        ' the data grid.
        If e.Column.Index <> dgFiltros.Columns.Count - 1 Then
            dgDatos.Columns(e.Column.Index).Width = e.Column.Width
        End If
    End Sub

    Private Sub dgDatos_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles dgDatos.Scroll
        ' Only horizontal scrolling is mirrored. The filter grid has a single row, so vertical
        ' scrolling stays independent.
        If e.ScrollOrientation = ScrollOrientation.HorizontalScroll Then
            dgFiltros.HorizontalScrollingOffset = e.NewValue
        End If
    End Sub

    Private Sub dgFiltros_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles dgFiltros.Scroll
        If e.ScrollOrientation = ScrollOrientation.HorizontalScroll Then
            dgDatos.HorizontalScrollingOffset = e.NewValue
        End If
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim dr As DataGridViewRow
        Try

            ' The row comes from the first selected cell. With nothing selected, SelectedCells(0)
            ' throws and dr ends up Nothing, so Imprimir handlers must accept Nothing.
            dr = dgDatos.Rows(dgDatos.SelectedCells(0).RowIndex)
        Catch ex As Exception
            dr = Nothing
        End Try
        RaiseEvent Imprimir(dr)
    End Sub

    Private Sub btnEditar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditar.Click
        Dim dr As DataGridViewRow
        Try
            ' As in btnImprimir_Click, an empty selection yields Nothing instead of a row.
            dr = dgDatos.Rows(dgDatos.SelectedCells(0).RowIndex)
        Catch ex As Exception
            dr = Nothing
        End Try
        RaiseEvent Editar(dr)
    End Sub

    Private Sub TableLayoutPanel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel1.Paint

    End Sub

End Class
