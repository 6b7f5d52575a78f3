<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrClientes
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.UsrDataGrid1 = New SIO8Fidelidad.usrDataGrid()
        Me.cmbZona = New System.Windows.Forms.ComboBox()
        Me.txtNoTarjeta = New System.Windows.Forms.TextBox()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.dtFI = New System.Windows.Forms.DateTimePicker()
        Me.dtFF = New System.Windows.Forms.DateTimePicker()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.UsrDataGrid1, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbZona, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNoTarjeta, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNombre, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.dtFI, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.dtFF, 4, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(686, 493)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(78, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Zona:"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "No. Tarjeta:"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(59, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Nombre:"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Fecha Alta De:"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(272, 124)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "A:"
        '
        'UsrDataGrid1
        '
        Me.UsrDataGrid1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UsrDataGrid1.BotonBorrarVisible = False
        Me.UsrDataGrid1.BotonEditarVisible = False
        Me.UsrDataGrid1.BotonExportarVisible = False
        Me.UsrDataGrid1.BotonImprimirVisible = False
        Me.UsrDataGrid1.BotonNuevoVisible = False
        Me.TableLayoutPanel1.SetColumnSpan(Me.UsrDataGrid1, 5)
        Me.UsrDataGrid1.DataSource = Nothing
        Me.UsrDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UsrDataGrid1.Location = New System.Drawing.Point(24, 155)
        Me.UsrDataGrid1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UsrDataGrid1.Name = "UsrDataGrid1"
        Me.UsrDataGrid1.Size = New System.Drawing.Size(633, 313)
        Me.UsrDataGrid1.TabIndex = 5
        '
        'cmbZona
        '
        Me.cmbZona.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbZona.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbZona.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbZona, 4)
        Me.cmbZona.FormattingEnabled = True
        Me.cmbZona.Location = New System.Drawing.Point(127, 23)
        Me.cmbZona.Name = "cmbZona"
        Me.cmbZona.Size = New System.Drawing.Size(531, 28)
        Me.cmbZona.TabIndex = 6
        '
        'txtNoTarjeta
        '
        Me.txtNoTarjeta.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtNoTarjeta, 4)
        Me.txtNoTarjeta.Location = New System.Drawing.Point(127, 57)
        Me.txtNoTarjeta.Name = "txtNoTarjeta"
        Me.txtNoTarjeta.Size = New System.Drawing.Size(531, 26)
        Me.txtNoTarjeta.TabIndex = 7
        '
        'txtNombre
        '
        Me.txtNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtNombre, 4)
        Me.txtNombre.Location = New System.Drawing.Point(127, 89)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(531, 26)
        Me.txtNombre.TabIndex = 8
        '
        'dtFI
        '
        Me.dtFI.CustomFormat = "dd/MM/yyyy"
        Me.dtFI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtFI.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFI.Location = New System.Drawing.Point(127, 121)
        Me.dtFI.Name = "dtFI"
        Me.dtFI.Size = New System.Drawing.Size(139, 26)
        Me.dtFI.TabIndex = 9
        '
        'dtFF
        '
        Me.dtFF.CustomFormat = "dd/MM/yyyy"
        Me.dtFF.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtFF.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtFF.Location = New System.Drawing.Point(300, 121)
        Me.dtFF.Name = "dtFF"
        Me.dtFF.Size = New System.Drawing.Size(139, 26)
        Me.dtFF.TabIndex = 10
        '
        'usrClientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "usrClientes"
        Me.Size = New System.Drawing.Size(686, 493)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents UsrDataGrid1 As SIO8Fidelidad.usrDataGrid
    Friend WithEvents cmbZona As System.Windows.Forms.ComboBox
    Friend WithEvents txtNoTarjeta As System.Windows.Forms.TextBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents dtFI As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFF As System.Windows.Forms.DateTimePicker
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
