<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrCompras
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbAlmacenes = New System.Windows.Forms.ComboBox()
        Me.cmbZonas = New System.Windows.Forms.ComboBox()
        Me.txtProveedor = New System.Windows.Forms.TextBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.dtFF = New System.Windows.Forms.DateTimePicker()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtFI = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnProveedor = New System.Windows.Forms.Button()
        Me.UsrDataGrid1 = New SIO8Fidelidad.usrDataGrid()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label6, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.cmbAlmacenes, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.cmbZonas, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.UsrDataGrid1, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label9, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.dtFI, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label10, 2, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.dtFF, 3, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.txtProveedor, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.btnProveedor, 0, 2)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 6
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(981, 502)
        Me.TableLayoutPanel4.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(63, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Zona:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(39, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 20)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Almacen:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbAlmacenes
        '
        Me.cmbAlmacenes.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAlmacenes.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbAlmacenes.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TableLayoutPanel4.SetColumnSpan(Me.cmbAlmacenes, 4)
        Me.cmbAlmacenes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlmacenes.FormattingEnabled = True
        Me.cmbAlmacenes.Location = New System.Drawing.Point(112, 37)
        Me.cmbAlmacenes.Name = "cmbAlmacenes"
        Me.cmbAlmacenes.Size = New System.Drawing.Size(866, 28)
        Me.cmbAlmacenes.TabIndex = 10
        '
        'cmbZonas
        '
        Me.cmbZonas.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbZonas.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbZonas.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TableLayoutPanel4.SetColumnSpan(Me.cmbZonas, 4)
        Me.cmbZonas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZonas.FormattingEnabled = True
        Me.cmbZonas.Location = New System.Drawing.Point(112, 3)
        Me.cmbZonas.Name = "cmbZonas"
        Me.cmbZonas.Size = New System.Drawing.Size(866, 28)
        Me.cmbZonas.TabIndex = 11
        '
        'txtProveedor
        '
        Me.txtProveedor.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel4.SetColumnSpan(Me.txtProveedor, 4)
        Me.txtProveedor.Enabled = False
        Me.txtProveedor.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtProveedor.Location = New System.Drawing.Point(112, 71)
        Me.txtProveedor.MaxLength = 200
        Me.txtProveedor.Name = "txtProveedor"
        Me.txtProveedor.Size = New System.Drawing.Size(866, 26)
        Me.txtProveedor.TabIndex = 18
        '
        'BackgroundWorker1
        '
        '
        'dtFF
        '
        Me.dtFF.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtFF.CustomFormat = "dd/MM/yyyy"
        Me.dtFF.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFF.Location = New System.Drawing.Point(267, 103)
        Me.dtFF.Name = "dtFF"
        Me.dtFF.Size = New System.Drawing.Size(121, 26)
        Me.dtFF.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(239, 106)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 20)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "A:"
        '
        'dtFI
        '
        Me.dtFI.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtFI.CustomFormat = "dd/MM/yyyy"
        Me.dtFI.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFI.Location = New System.Drawing.Point(112, 103)
        Me.dtFI.Name = "dtFI"
        Me.dtFI.Size = New System.Drawing.Size(121, 26)
        Me.dtFI.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 20)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Fecha Compra:"
        '
        'btnProveedor
        '
        Me.btnProveedor.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnProveedor.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnProveedor.Location = New System.Drawing.Point(8, 71)
        Me.btnProveedor.Margin = New System.Windows.Forms.Padding(0)
        Me.btnProveedor.Name = "btnProveedor"
        Me.btnProveedor.Size = New System.Drawing.Size(101, 26)
        Me.btnProveedor.TabIndex = 19
        Me.btnProveedor.Text = "Proveedor:"
        Me.btnProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnProveedor.UseVisualStyleBackColor = True
        '
        'UsrDataGrid1
        '
        Me.UsrDataGrid1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UsrDataGrid1.BotonBorrarVisible = False
        Me.UsrDataGrid1.BotonEditarVisible = False
        Me.UsrDataGrid1.BotonExportarVisible = False
        Me.UsrDataGrid1.BotonImprimirVisible = False
        Me.UsrDataGrid1.BotonNuevoVisible = False
        Me.TableLayoutPanel4.SetColumnSpan(Me.UsrDataGrid1, 5)
        Me.UsrDataGrid1.DataSource = Nothing
        Me.UsrDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UsrDataGrid1.Location = New System.Drawing.Point(5, 140)
        Me.UsrDataGrid1.Margin = New System.Windows.Forms.Padding(5, 8, 5, 8)
        Me.UsrDataGrid1.Name = "UsrDataGrid1"
        Me.UsrDataGrid1.Size = New System.Drawing.Size(971, 354)
        Me.UsrDataGrid1.TabIndex = 12
        '
        'usrCompras
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.Name = "usrCompras"
        Me.Size = New System.Drawing.Size(981, 502)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbAlmacenes As System.Windows.Forms.ComboBox
    Friend WithEvents cmbZonas As ComboBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents txtProveedor As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents dtFI As DateTimePicker
    Friend WithEvents Label10 As Label
    Friend WithEvents dtFF As DateTimePicker
    Friend WithEvents btnProveedor As Button
    Friend WithEvents UsrDataGrid1 As usrDataGrid
End Class
