''' <summary>
''' A user control that shows a copy of a DataTable in a DataGridView through a DataView, with a
''' hidden Index column holding each row's position in that table so callers can map selected grid
''' rows back to their own data. Assigning DataSource rebuilds everything in a fixed order: the
''' combo box of column names, the Index column, an optional image column, the view binding, the
''' counter labels and the disabling of sorting. A toggleable search panel filters the view by text
''' contained in one chosen column. The add, remove and grid click handlers only raise argument-less
''' events, so the host reads IndexSeleccionado or IndexSeleccionados to learn which rows are meant.
''' </summary>
Public Class ctrGrid

    Dim busqueda As Boolean = False
    ''' <summary>
    ''' Created in AsignarDatos; the filter and clear handlers use it, so DataSource must be
    ''' assigned before they run.
    ''' </summary>
    Dim dv As Data.DataView
    Dim tem As Tema = Tema.Normal
    ''' <summary>
    ''' Keeps the header visibility chosen by the caller, so leaving search mode hides the headers
    ''' again only when they were hidden before.
    ''' </summary>
    Dim TitulosColumna As Boolean = True

    Enum Tema
        Normal
        ConImagen
    End Enum

    Public Event Agregar()
    Public Event Quitar()
    Public Event Seleccionar()
    Public Event Seleccionar1Click()

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Button2.AutoSize = False
        Button4.AutoSize = False
        Button3.AutoSize = False
        Button1.AutoSize = False
        Button2.Height = 25
        Button4.Height = 30
        Button3.Height = 30
        Button1.Height = 30

    End Sub

    ''' <summary>
    ''' Entering search mode shows headers so the user can see column names; leaving it hides the
    ''' controls but keeps any RowFilter already applied to the view.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If busqueda = True Then
            Button1.FlatStyle = FlatStyle.Standard
            busqueda = False
            ComboBox1.Visible = False
            TextBox1.Visible = False
            Button2.Visible = False
            If TitulosColumna = False Then
                dgDir.ColumnHeadersVisible = False
            End If
        Else
            Button1.FlatStyle = FlatStyle.Flat
            busqueda = True
            ComboBox1.Visible = True
            TextBox1.Visible = True
            Button2.Visible = True
            If TitulosColumna = False Then
                dgDir.ColumnHeadersVisible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Define los colores de las lineas del grid
    ''' </summary>
    Private Sub AsignarTema()
        If tem = Tema.Normal Then
            dgDir.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgDir.GridColor = Color.Gray
        End If
        If tem = Tema.ConImagen Then
            dgDir.CellBorderStyle = DataGridViewCellBorderStyle.None
            dgDir.GridColor = Color.White
        End If
    End Sub

    Private _Titulo As String
    Public Property Titulo() As String
        Get
            Return _Titulo
        End Get
        Set(ByVal Value As String)
            _Titulo = Value
            GroupBox2.Text = _Titulo
        End Set
    End Property

    Private _DataSource As Data.DataTable
    ''' <summary>
    ''' When img is given, an image column showing that same picture on every row is added, e.g.
    ''' grid.DataSource(icon) = tabla.
    ''' </summary>
    Public Property DataSource(Optional ByVal img As Drawing.Image = Nothing) As Data.DataTable
        Get
            Return _DataSource
        End Get
        Set(ByVal Value As Data.DataTable)
            Try
                _DataSource = New Data.DataTable

                ' The table is copied so that adding the Index column does not change the caller's
                ' table. Nothing clears the grid (an empty table).
                _DataSource = If(Value Is Nothing, New Data.DataTable, Value.Copy)

                ' Unbinding and clearing columns first stops the previous image column and
                ' generated columns from piling up across assignments.
                dgDir.DataSource = Nothing
                dgDir.Columns.Clear()

                ' Listing columns before adding Index keeps Index out of the search combo box.
                ObtenerColumnas()
                AgregarColumnaIndex()
                AsignarDatos(img)
                lblRegistros.Text = "Total de Registros: " & _DataSource.Rows.Count
                lblregistrosM.Text = "Registros Mostrados: " & _DataSource.Rows.Count
                lblFiltro.Text = "Filtro: Ninguno"
                ' Runs last because the grid only has its generated columns after binding.
                NoSorteableDir()
            Catch ex As Exception
                Throw
            End Try
        End Set
    End Property

    ReadOnly Property IndexSeleccionado() As Integer
        Get
            If dgDir.Rows.Count > 0 Then
                ' The value comes from the Index column, so it is the row's position in the
                ' assigned table even while a filter hides rows.
                Return dgDir.SelectedRows(0).Cells("Index").Value
            Else
                Return -1
            End If
        End Get
    End Property

    ReadOnly Property IndexSeleccionados() As ArrayList
        Get

            Dim Indexes As New ArrayList
            If dgDir.Rows.Count > 0 Then

                For Each fila As DataGridViewRow In dgDir.SelectedRows
                    ' Index was added without a type, so it is a String column and these entries
                    ' are strings such as "3".
                    Indexes.Add(fila.Cells("Index").Value)
                Next

            End If
            Return Indexes

        End Get
    End Property

    WriteOnly Property MultiSelect() As Boolean
        Set(ByVal value As Boolean)
            dgDir.MultiSelect = value
        End Set
    End Property

    WriteOnly Property MostrarBotonAgregar() As Boolean
        Set(ByVal value As Boolean)
            Button4.Visible = value
        End Set
    End Property

    WriteOnly Property MostrarBotonQuitar() As Boolean
        Set(ByVal value As Boolean)
            Button3.Visible = value
        End Set
    End Property

    WriteOnly Property MostrarBotonBuscar() As Boolean
        Set(ByVal value As Boolean)
            Button1.Visible = value
        End Set
    End Property

    WriteOnly Property TitulosdeColumnaVisibles() As Boolean
        Set(ByVal value As Boolean)
            TitulosColumna = value
            dgDir.ColumnHeadersVisible = value
        End Set
    End Property

    Private Sub ObtenerColumnas()
        Try
            ComboBox1.Items.Clear()

            For Each Columna As Data.DataColumn In _DataSource.Columns
                ComboBox1.Items.Add(Columna.ColumnName)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub AgregarColumnaIndex()
        ' Rows are numbered in table order at assignment: the first row gets "0", the second "1".
        _DataSource.Columns.Add("Index")
        Dim Contador As Integer = 0
        For Each Fila As Data.DataRow In _DataSource.Rows
            Fila.Item("Index") = Contador
            Contador += 1
        Next
    End Sub

    Private Sub AsignarDatos(ByVal img As Drawing.Image)
        Dim ImagenCol As New DataGridViewImageColumn

        ImagenCol.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        ImagenCol.Image = img

        ' Added before binding, so the image column sits to the left of the generated data
        ' columns.
        If img IsNot Nothing Then
            dgDir.Columns.Add(ImagenCol)
        End If


        _DataSource.TableName = "Datos"
        dv = New Data.DataView
        dv.Table = _DataSource

        dgDir.DataSource = dv
        ' Hidden rather than removed so the selection properties can still read it.
        dgDir.Columns("Index").Visible = False
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Dim valor As String = ""
        ' Wraps [, ], * and % in brackets so DataView LIKE treats them literally, and doubles
        ' quotes to keep the string literal closed; "50%" becomes "50[%]".
        For Each c As Char In TextBox1.Text
            If c = "["c OrElse c = "]"c OrElse c = "*"c OrElse c = "%"c Then
                valor &= "[" & c & "]"
            ElseIf c = "'"c Then
                valor &= "''"
            Else
                valor &= c
            End If
        Next
        ' With no matching column selected the previous filter is left unchanged.
        If Not _DataSource.Columns.Contains(ComboBox1.Text) Then Exit Sub
        ' Brackets the name and escapes backslash and ] as DataColumn expressions require.
        Dim columna As String = "[" & ComboBox1.Text.Replace("\", "\\").Replace("]", "\]") & "]"
        ' Converting to String lets numeric or date columns match by text, e.g. column Nombre and
        ' text "an" give Convert([Nombre], 'System.String') like '%an%'.
        dv.RowFilter = "Convert(" & columna & ", 'System.String') like '%" & valor & "%'"
        lblregistrosM.Text = "Registros Mostrados: " & dv.Count
        lblFiltro.Text = "Filtro: " & ComboBox1.Text & " Contenga " & TextBox1.Text
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Clearing the text fires TextChanged, which sets a '%%' filter; the empty RowFilter below
        ' runs afterwards and overrides it.
        TextBox1.Text = ""
        lblFiltro.Text = "Filtro: Ninguno"
        dv.RowFilter = ""
        lblregistrosM.Text = "Registros Mostrados: " & dv.Count
    End Sub

    Private Sub dgDir_Click(sender As Object, e As EventArgs) Handles dgDir.Click
        RaiseEvent Seleccionar1Click()
    End Sub

    Private Sub dgDir_DoubleClick(sender As Object, e As EventArgs) Handles dgDir.DoubleClick
        RaiseEvent Seleccionar()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        RaiseEvent Agregar()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        RaiseEvent Quitar()
    End Sub


    ''' <summary>
    ''' Affects only columns present at the time of the call, so it must follow binding.
    ''' </summary>
    Private Sub NoSorteableDir()
        For Each cola As DataGridViewColumn In dgDir.Columns
            cola.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    WriteOnly Property TemaGrid() As Tema
        Set(ByVal Value As Tema)
            ' The new theme is applied to the grid immediately.
            tem = Value
            AsignarTema()
        End Set
    End Property
    End Class
