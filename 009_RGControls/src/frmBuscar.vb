''' <summary>
''' Search dialog. The caller gives the filters (one per searchable column) and the column whose
''' value is returned; on Buscar it loads Datos (Cargando while it works). With FiltroActivos the
''' rows already in Datos are also filtered as the user types. OK returns the chosen row's
''' Campo_Retorno in Valor.
''' </summary>
Public Class frmBuscar
    Inherits Form

    ''' <summary>
    ''' Tipo is the position of the chosen filter in Filtros.
    ''' </summary>
    Public Event Buscar(ByVal Filtro As String, ByVal Tipo As Integer)

    ''' <summary>
    ''' When True, typing in the text box filters the rows already loaded without waiting for
    ''' Buscar.
    ''' </summary>
    Public Property FiltroActivos As Boolean
    ''' <summary>
    ''' Names the column whose value in the current row becomes Valor. It must exist in Datos, or
    ''' Seleccionar fails when it reads the cell.
    ''' </summary>
    Public Property Campo_Retorno As String = ""
    ''' <summary>
    ''' The column is hidden in the grid but stays in Datos, so it can still serve as Campo_Retorno.
    ''' It must be set before Datos, because hiding happens in the Datos setter.
    ''' </summary>
    Public Property Columna_Esconder As String = ""
    ''' <summary>
    ''' This property is read-only to callers. Seleccionar writes its backing field _Valor.
    ''' </summary>
    Public ReadOnly Property Valor As String

    Private _Filtros As New List(Of String)
    Private _Datos As DataTable
    Private cmbFiltro As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 150}
    Private WithEvents txtFiltro As New TextBox With {.Width = 300}
    Private WithEvents btnBuscar As New Button With {.Text = "Buscar", .AutoSize = True}
    Private lblCargando As New Label With {.Text = "Cargando...", .AutoSize = True, .Visible = False}
    Private WithEvents dgDatos As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Private WithEvents btnAceptar As New Button With {.Text = "Aceptar", .AutoSize = True}
    ''' <summary>
    ''' Because this button carries DialogResult Cancel, it closes the modal dialog without a
    ''' handler. Being the CancelButton also maps Esc to it.
    ''' </summary>
    Private btnCancelar As New Button With {.Text = "Cancelar", .AutoSize = True, .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Buscar"
        Size = New Size(700, 450)
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
        Dim arriba As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        arriba.Controls.AddRange({cmbFiltro, txtFiltro, btnBuscar, lblCargando})
        Dim abajo As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
        abajo.Controls.AddRange({btnCancelar, btnAceptar})
        Controls.Add(dgDatos)
        Controls.Add(arriba)
        Controls.Add(abajo)
        ' Enter starts a search rather than accepting a row.
        AcceptButton = btnBuscar
        CancelButton = btnCancelar
    End Sub

    Public Property Filtros As List(Of String)
        Get
            Return _Filtros
        End Get
        Set(value As List(Of String))
            ' Assigning a list replaces the combo's items and selects the first filter, so Buscar
            ' sends Tipo 0 rather than -1. An empty list leaves nothing selected, and Tipo is then
            ' -1.
            _Filtros = value
            cmbFiltro.Items.Clear()
            For Each f As String In value
                cmbFiltro.Items.Add(f)
            Next
            If cmbFiltro.Items.Count > 0 Then cmbFiltro.SelectedIndex = 0
        End Set
    End Property

    Public Property Datos As DataTable
        Get
            Return _Datos
        End Get
        Set(value As DataTable)
            _Datos = value
            dgDatos.DataSource = value
            ' Hiding must follow the DataSource assignment, because binding creates the columns.
            ' Setting Nothing simply unbinds the grid.
            If value IsNot Nothing AndAlso Columna_Esconder <> "" AndAlso dgDatos.Columns.Contains(Columna_Esconder) Then
                dgDatos.Columns(Columna_Esconder).Visible = False
            End If
        End Set
    End Property

    Public Property Cargando As Boolean
        Get
            Return lblCargando.Visible
        End Get
        Set(value As Boolean)
            ' While loading, Buscar is disabled so a second search cannot be started from this
            ' dialog, and the wait cursor shows.
            lblCargando.Visible = value
            btnBuscar.Enabled = Not value
            UseWaitCursor = value
        End Set
    End Property

    Private Sub btnBuscar_Click(sender As Object, e As EventArgs) Handles btnBuscar.Click
        RaiseEvent Buscar(txtFiltro.Text, cmbFiltro.SelectedIndex)
    End Sub

    Private Sub txtFiltro_TextChanged(sender As Object, e As EventArgs) Handles txtFiltro.TextChanged
        ' The combo text is used as a column name, so live filtering only works when the filter
        ' names match columns of Datos. Otherwise typing does nothing.
        If Not FiltroActivos OrElse _Datos Is Nothing OrElse Not _Datos.Columns.Contains(cmbFiltro.Text) Then Exit Sub
        ' Example: for column NOMBRE and text O'Ro, the filter becomes Convert([NOMBRE],
        ' 'System.String') like '%O''Ro%'. Quotes are doubled and [, % and * are bracketed so they
        ' match literally. The bound grid follows DefaultView at once.
        _Datos.DefaultView.RowFilter = "Convert([" & cmbFiltro.Text & "], 'System.String') like '%" & txtFiltro.Text.Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]") & "%'"
    End Sub

    Private Sub Seleccionar(sender As Object, e As EventArgs) Handles btnAceptar.Click, dgDatos.DoubleClick
        ' With no current row, the dialog stays open and Valor keeps its previous value.
        If dgDatos.CurrentRow Is Nothing Then Exit Sub
        _Valor = CStr(dgDatos.CurrentRow.Cells(Campo_Retorno).Value)
        ' Setting DialogResult closes the modal dialog with OK, so the caller reads Valor after
        ' ShowDialog returns.
        DialogResult = DialogResult.OK
    End Sub
End Class
