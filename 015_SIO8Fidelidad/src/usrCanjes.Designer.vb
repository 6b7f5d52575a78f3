<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrCanjes
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtFI = New System.Windows.Forms.DateTimePicker()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.txtTarjeta = New System.Windows.Forms.TextBox()
        Me.cmbAlmacenes = New System.Windows.Forms.ComboBox()
        Me.cmbZonas = New System.Windows.Forms.ComboBox()
        Me.UsrDataGrid1 = New SIO8Fidelidad.usrDataGrid()
        Me.dtFF = New System.Windows.Forms.DateTimePicker()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 7
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label5, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Label6, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Label7, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Label8, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Label9, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Label10, 3, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.dtFI, 2, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.txtNombre, 2, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.txtTarjeta, 2, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.cmbAlmacenes, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.cmbZonas, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.UsrDataGrid1, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.dtFF, 4, 5)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 8
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(736, 424)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(73, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 20)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Zona:"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(49, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 20)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Almacen:"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(36, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 20)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "No. Tarjeta:"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(54, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 20)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Nombre:"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 158)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 20)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Fecha Alta De:"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(249, 158)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(22, 20)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "A:"
        '
        'dtFI
        '
        Me.dtFI.CustomFormat = "dd/MM/yyyy"
        Me.dtFI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtFI.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFI.Location = New System.Drawing.Point(122, 155)
        Me.dtFI.Name = "dtFI"
        Me.dtFI.Size = New System.Drawing.Size(121, 26)
        Me.dtFI.TabIndex = 6
        '
        'txtNombre
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.txtNombre, 4)
        Me.txtNombre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNombre.Location = New System.Drawing.Point(122, 123)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(579, 26)
        Me.txtNombre.TabIndex = 8
        '
        'txtTarjeta
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.txtTarjeta, 4)
        Me.txtTarjeta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTarjeta.Location = New System.Drawing.Point(122, 91)
        Me.txtTarjeta.Name = "txtTarjeta"
        Me.txtTarjeta.Size = New System.Drawing.Size(579, 26)
        Me.txtTarjeta.TabIndex = 9
        '
        'cmbAlmacenes
        '
        Me.cmbAlmacenes.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbAlmacenes.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TableLayoutPanel4.SetColumnSpan(Me.cmbAlmacenes, 4)
        Me.cmbAlmacenes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlmacenes.FormattingEnabled = True
        Me.cmbAlmacenes.Location = New System.Drawing.Point(122, 57)
        Me.cmbAlmacenes.Name = "cmbAlmacenes"
        Me.cmbAlmacenes.Size = New System.Drawing.Size(579, 28)
        Me.cmbAlmacenes.TabIndex = 10
        '
        'cmbZonas
        '
        Me.cmbZonas.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbZonas.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TableLayoutPanel4.SetColumnSpan(Me.cmbZonas, 4)
        Me.cmbZonas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbZonas.FormattingEnabled = True
        Me.cmbZonas.Location = New System.Drawing.Point(122, 23)
        Me.cmbZonas.Name = "cmbZonas"
        Me.cmbZonas.Size = New System.Drawing.Size(579, 28)
        Me.cmbZonas.TabIndex = 11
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
        Me.UsrDataGrid1.Location = New System.Drawing.Point(19, 189)
        Me.UsrDataGrid1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UsrDataGrid1.Name = "UsrDataGrid1"
        Me.UsrDataGrid1.Size = New System.Drawing.Size(681, 230)
        Me.UsrDataGrid1.TabIndex = 12
        '
        'dtFF
        '
        Me.dtFF.CustomFormat = "dd/MM/yyyy"
        Me.dtFF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtFF.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFF.Location = New System.Drawing.Point(277, 155)
        Me.dtFF.Name = "dtFF"
        Me.dtFF.Size = New System.Drawing.Size(121, 26)
        Me.dtFF.TabIndex = 7
        '
        'usrCanjes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.Name = "usrCanjes"
        Me.Size = New System.Drawing.Size(736, 424)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtFI As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFF As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtTarjeta As System.Windows.Forms.TextBox
    Friend WithEvents cmbAlmacenes As System.Windows.Forms.ComboBox
    Friend WithEvents cmbZonas As System.Windows.Forms.ComboBox
    Friend WithEvents UsrDataGrid1 As SIO8Fidelidad.usrDataGrid
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker

End Class
