' Shows one labelled input field whose editor changes with Tipo: 0 is free text, 1 a date picker,
' 2 a text box that takes only digits, 3 a fixed NO/SI list and 4 a typeable list bound to Datos.
' Setting Tipo calls AgregarControl, which puts the matching editor in cell (1,1) of the panel,
' spanning two columns. Valor reads and writes whichever editor is active, always as a string. Set
' Datos before Tipo = 4, because the list is bound at that moment. Set Valor after Tipo, because
' AsignaValor chooses its editor by _Tipo.
Imports System.ComponentModel
Public Class Campo
#Region "Propiedades"
    Private _Nombre As String
    Private _Descripcion As String
    Private _Valor As String
    Private _Tipo As Integer
    Private _Id As Integer
    ''' <summary>
    ''' The four editors are created once and reused. AgregarControl keeps only the one that matches
    ''' _Tipo in the panel.
    ''' </summary>
    Private txt As New TextBox
    ''' <summary>
    ''' WithEvents is what lets txtN_KeyPress attach through its Handles clause.
    ''' </summary>
    Private WithEvents txtN As New TextBox
    Private cmb As New ComboBox
    Private Dte As New DateTimePicker
    Private _obliga As Boolean
    ''' <summary>
    ''' Set only by cmb_LostFocus, which is attached only for Tipo 4, so for other types it keeps
    ''' its last value.
    ''' </summary>
    Private _HayError As Boolean

    Private _TipoAnt As Integer
    Private _Datos As DataTable

    Public ReadOnly Property HayError As Boolean
        Get
            Return _HayError
        End Get

    End Property

    Public Property ID() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            _Id = value
        End Set
    End Property
    Public WriteOnly Property Nombre() As String
        Set(ByVal value As String)
            ' Surrounding spaces are trimmed and a colon is added, so " Cliente " is shown as
            ' "Cliente:".
            _Nombre = Trim(value)
            Me.Label1.Text = _Nombre & ":"
        End Set
    End Property
    Public WriteOnly Property Descripcion() As String
        Set(ByVal value As String)
            _Descripcion = value
            ' The tooltip goes on all four editors, so it still shows after Tipo switches the
            ' visible editor.
            Me.ToolTip1.SetToolTip(Me.txt, _Descripcion)
            Me.ToolTip1.SetToolTip(Me.txtN, _Descripcion)
            Me.ToolTip1.SetToolTip(Me.Dte, _Descripcion)
            Me.ToolTip1.SetToolTip(Me.cmb, _Descripcion)
        End Set
    End Property


    Public Property TipoAnt() As Integer
        Get
            Return _TipoAnt
        End Get
        Set(ByVal value As Integer)
            _TipoAnt = value
        End Set
    End Property
    Public Property Tipo() As Integer
        Get
            Return _Tipo
        End Get
        Set(ByVal value As Integer)
            _Tipo = value
            ' Each set rebuilds the editor, even when the value is unchanged. For type 4 this
            ' rebinds the list from _Datos.
            AgregarControl()
        End Set
    End Property

    Public Property Valor() As String
        Get
            ' The getter refreshes _Valor from the active editor each time, so edits the user
            ' makes show up without any extra call.
            _Valor = RegresaValor()
            Return _Valor
        End Get
        Set(ByVal value As String)
            _Valor = value
            AsignaValor()
        End Set
    End Property
    Public WriteOnly Property Longitud() As Integer
        Set(ByVal value As Integer)
            ' Only the two text boxes take the limit; the date picker and the list are not
            ' affected.
            txt.MaxLength = value
            txtN.MaxLength = value
        End Set
    End Property

    Public Property Obligatorio() As Boolean
        Get
            Return _obliga
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                ' Only the lock image changes here; nothing shown in this class checks the flag.
                Me.PictureBox1.Image = My.Resources.Lock
            Else
                Me.PictureBox1.Image = Nothing
            End If
            _obliga = value
        End Set
    End Property

    ''' <summary>
    ''' For Tipo 4 the table is read through columns named ID (the value) and VALOR (the text
    ''' shown).
    ''' </summary>
    Public Property Datos() As DataTable
        Get
            Return _Datos
        End Get
        Set(ByVal value As DataTable)
            _Datos = value
        End Set
    End Property
#End Region

#Region "Funciones"
    Private Sub AsignaValor()
        Select Case _Tipo
            Case 0 'Texto
                txt.Text = _Valor
            Case 1 'Fecha
                ' An empty string selects the current date and time. Any other string is converted
                ' to a Date by late binding, and text that cannot be parsed throws.
                Dte.Value = IIf(_Valor = "", Now, _Valor)
            Case 2 'Numerico
                txtN.Text = _Valor
            Case 3 'Logico
                ' The NO/SI table built in AgregarControl has string ID columns, so "1" selects SI
                ' and "0" selects NO.
                cmb.SelectedValue = _Valor
            Case 4 'Combo
                cmb.SelectedValue = _Valor
        End Select
    End Sub

    Private Function RegresaValor() As String
        Select Case _Tipo
            Case 0 'Texto
                Return txt.Text
            Case 1 'Fecha
                ' The Date is turned into a string in the current culture's format.
                Return Dte.Value
            Case 2 'Numerico
                Return txtN.Text
            Case 3 'Logico
                ' Returns "1" only when SI is selected; NO or no selection both give "0". These
                ' are the same values AsignaValor accepts.
                If Me.cmb.Text = "SI" Then
                    Return 1
                Else
                    Return 0
                End If

            Case 4 'Combo
                ' When the typed text matches no item, SelectedValue is Nothing and so is the
                ' result.
                Return cmb.SelectedValue
            Case Else
                Return ""
        End Select
    End Function
    Private Sub AgregarControl()
        Try
            ' All four editors are removed first, so switching types leaves exactly one editor in
            ' the panel.
            Me.TableLayoutPanel1.Controls.Remove(Me.txt)
            Me.TableLayoutPanel1.Controls.Remove(Me.txtN)
            Me.TableLayoutPanel1.Controls.Remove(Me.Dte)
            Me.TableLayoutPanel1.Controls.Remove(Me.cmb)
        Catch ex As Exception

        End Try
        Select Case _Tipo
            Case 0 'Texto
                txt.Margin = New Padding(0)
                txt.Anchor = AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right
                Me.TableLayoutPanel1.Controls.Add(txt, 1, 1)
                Me.TableLayoutPanel1.SetColumnSpan(Me.txt, 2)
            Case 1 'Fecha
                Me.Dte.Margin = New Padding(0)
                Me.Dte.Anchor = AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right
                Me.TableLayoutPanel1.Controls.Add(Me.Dte, 1, 1)
                TableLayoutPanel1.SetColumnSpan(Me.Dte, 2)
            Case 2 'Numerico
                Me.txtN.Margin = New Padding(0)
                Me.txtN.Anchor = AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right
                Me.TableLayoutPanel1.Controls.Add(Me.txtN, 1, 1)
                TableLayoutPanel1.SetColumnSpan(Me.txtN, 2)
            Case 3 'Logico
                ' Detached so that a list that was type 4 earlier stops updating HayError once it
                ' is the NO/SI list.
                RemoveHandler Me.cmb.LostFocus, AddressOf Me.cmb_LostFocus
                Me.cmb.Margin = New Padding(0)
                Me.cmb.Anchor = AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right
                ' DropDownList stops typing, so the value can only be one of the two rows.
                Me.cmb.DropDownStyle = ComboBoxStyle.DropDownList
                Me.TableLayoutPanel1.Controls.Add(Me.cmb, 1, 1)
                TableLayoutPanel1.SetColumnSpan(Me.cmb, 2)
                Dim dt As New DataTable
                dt.Columns.Add("ID")
                dt.Columns.Add("VALOR")
                Dim dr As DataRow
                dr = dt.NewRow
                dr(0) = 0
                dr(1) = "NO"
                dt.Rows.Add(dr)
                dr = dt.NewRow
                dr(0) = 1
                dr(1) = "SI"
                dt.Rows.Add(dr)

                Me.cmb.DataSource = dt
                Me.cmb.DisplayMember = "VALOR"
                Me.cmb.ValueMember = "ID"
            Case 4 'Combo
                AddHandler Me.cmb.LostFocus, AddressOf Me.cmb_LostFocus
                ' Unlike the other types, this keeps a 10-pixel bottom margin.
                Me.cmb.Margin = New Padding(0, 0, 0, 10)
                Me.cmb.Anchor = AnchorStyles.Top + AnchorStyles.Left + AnchorStyles.Right
                Me.cmb.DropDownStyle = ComboBoxStyle.DropDown
                ' Typing filters and completes from the bound items, while free text that matches
                ' nothing is still allowed; cmb_LostFocus catches that case.
                Me.cmb.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                Me.cmb.AutoCompleteSource = AutoCompleteSource.ListItems

                Me.TableLayoutPanel1.Controls.Add(Me.cmb, 1, 1)
                TableLayoutPanel1.SetColumnSpan(Me.cmb, 2)

                Dim dt As New DataTable
                ' The list binds to the caller's own table. If Datos is Nothing, the list is left
                ' empty.
                dt = _Datos
                Me.cmb.DataSource = dt
                Me.cmb.DisplayMember = "VALOR"
                Me.cmb.ValueMember = "ID"
        End Select


        For Each row As RowStyle In Me.TableLayoutPanel1.RowStyles
            ' Every row is set to AutoSize so the panel fits the height of whichever editor is
            ' active.
            row.SizeType = SizeType.AutoSize
        Next
    End Sub

    Private Sub txtN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtN.KeyPress
        ' Only digits and control keys such as Backspace get through, so signs and decimal
        ' separators cannot be typed.
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub cmb_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' A null SelectedValue means the typed text matched no item, and HayError reports that.
        If Me.cmb.SelectedValue Is Nothing Then
            _HayError = True
        Else
            _HayError = False
        End If
    End Sub
#End Region

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Private Sub Campo_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

End Class
