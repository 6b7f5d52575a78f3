<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConsola
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConsola))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dgErrores = New System.Windows.Forms.DataGridView()
        Me.colErrorDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colErrorObjeto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colErrorProcedimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colErrorFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.dgAlertas = New System.Windows.Forms.DataGridView()
        Me.colAlertaDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAlertaObjeto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAlertaProcedimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAlertaFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dgInformacion = New System.Windows.Forms.DataGridView()
        Me.colInfoDescripcion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colInfoObjeto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colInfoProcedimiento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colInfoFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblstatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.colImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgErrores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgAlertas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgInformacion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TableLayoutPanel1.SetColumnSpan(Me.TabControl1, 3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(3, 54)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(657, 210)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.dgErrores)
        Me.TabPage1.ImageIndex = 0
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(649, 178)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Errores"
        '
        'dgErrores
        '
        Me.dgErrores.AllowUserToAddRows = False
        Me.dgErrores.AllowUserToDeleteRows = False
        Me.dgErrores.BackgroundColor = System.Drawing.Color.White
        Me.dgErrores.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgErrores.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgErrores.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgErrores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgErrores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colErrorDescripcion, Me.colErrorObjeto, Me.colErrorProcedimiento, Me.colErrorFecha})
        Me.dgErrores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgErrores.Location = New System.Drawing.Point(3, 3)
        Me.dgErrores.Name = "dgErrores"
        Me.dgErrores.ReadOnly = True
        Me.dgErrores.RowHeadersVisible = False
        Me.dgErrores.RowTemplate.Height = 24
        Me.dgErrores.RowTemplate.ReadOnly = True
        Me.dgErrores.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgErrores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgErrores.Size = New System.Drawing.Size(643, 172)
        Me.dgErrores.TabIndex = 0
        '
        'colErrorDescripcion
        '
        Me.colErrorDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colErrorDescripcion.FillWeight = 300.0!
        Me.colErrorDescripcion.HeaderText = "Descripcion"
        Me.colErrorDescripcion.Name = "colErrorDescripcion"
        Me.colErrorDescripcion.ReadOnly = True
        '
        'colErrorObjeto
        '
        Me.colErrorObjeto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colErrorObjeto.HeaderText = "Objeto"
        Me.colErrorObjeto.Name = "colErrorObjeto"
        Me.colErrorObjeto.ReadOnly = True
        '
        'colErrorProcedimiento
        '
        Me.colErrorProcedimiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colErrorProcedimiento.HeaderText = "Procedimiento"
        Me.colErrorProcedimiento.Name = "colErrorProcedimiento"
        Me.colErrorProcedimiento.ReadOnly = True
        '
        'colErrorFecha
        '
        Me.colErrorFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colErrorFecha.HeaderText = "Fecha"
        Me.colErrorFecha.Name = "colErrorFecha"
        Me.colErrorFecha.ReadOnly = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.dgAlertas)
        Me.TabPage2.ImageIndex = 2
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(649, 178)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Alertas"
        '
        'dgAlertas
        '
        Me.dgAlertas.AllowUserToAddRows = False
        Me.dgAlertas.AllowUserToDeleteRows = False
        Me.dgAlertas.BackgroundColor = System.Drawing.Color.White
        Me.dgAlertas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgAlertas.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgAlertas.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgAlertas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAlertas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colAlertaDescripcion, Me.colAlertaObjeto, Me.colAlertaProcedimiento, Me.colAlertaFecha})
        Me.dgAlertas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgAlertas.Location = New System.Drawing.Point(3, 3)
        Me.dgAlertas.Name = "dgAlertas"
        Me.dgAlertas.ReadOnly = True
        Me.dgAlertas.RowHeadersVisible = False
        Me.dgAlertas.RowTemplate.Height = 24
        Me.dgAlertas.RowTemplate.ReadOnly = True
        Me.dgAlertas.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgAlertas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAlertas.Size = New System.Drawing.Size(643, 172)
        Me.dgAlertas.TabIndex = 1
        '
        'colAlertaDescripcion
        '
        Me.colAlertaDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colAlertaDescripcion.FillWeight = 300.0!
        Me.colAlertaDescripcion.HeaderText = "Descripcion"
        Me.colAlertaDescripcion.Name = "colAlertaDescripcion"
        Me.colAlertaDescripcion.ReadOnly = True
        '
        'colAlertaObjeto
        '
        Me.colAlertaObjeto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colAlertaObjeto.HeaderText = "Objeto"
        Me.colAlertaObjeto.Name = "colAlertaObjeto"
        Me.colAlertaObjeto.ReadOnly = True
        '
        'colAlertaProcedimiento
        '
        Me.colAlertaProcedimiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colAlertaProcedimiento.HeaderText = "Procedimiento"
        Me.colAlertaProcedimiento.Name = "colAlertaProcedimiento"
        Me.colAlertaProcedimiento.ReadOnly = True
        '
        'colAlertaFecha
        '
        Me.colAlertaFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colAlertaFecha.HeaderText = "Fecha"
        Me.colAlertaFecha.Name = "colAlertaFecha"
        Me.colAlertaFecha.ReadOnly = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.dgInformacion)
        Me.TabPage3.ImageIndex = 1
        Me.TabPage3.Location = New System.Drawing.Point(4, 28)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(649, 178)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Informacion"
        '
        'dgInformacion
        '
        Me.dgInformacion.AllowUserToAddRows = False
        Me.dgInformacion.AllowUserToDeleteRows = False
        Me.dgInformacion.BackgroundColor = System.Drawing.Color.White
        Me.dgInformacion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgInformacion.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgInformacion.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgInformacion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgInformacion.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colInfoDescripcion, Me.colInfoObjeto, Me.colInfoProcedimiento, Me.colInfoFecha})
        Me.dgInformacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgInformacion.Location = New System.Drawing.Point(3, 3)
        Me.dgInformacion.Name = "dgInformacion"
        Me.dgInformacion.ReadOnly = True
        Me.dgInformacion.RowHeadersVisible = False
        Me.dgInformacion.RowTemplate.Height = 24
        Me.dgInformacion.RowTemplate.ReadOnly = True
        Me.dgInformacion.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgInformacion.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgInformacion.Size = New System.Drawing.Size(643, 172)
        Me.dgInformacion.TabIndex = 1
        '
        'colInfoDescripcion
        '
        Me.colInfoDescripcion.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colInfoDescripcion.FillWeight = 300.0!
        Me.colInfoDescripcion.HeaderText = "Descripcion"
        Me.colInfoDescripcion.Name = "colInfoDescripcion"
        Me.colInfoDescripcion.ReadOnly = True
        '
        'colInfoObjeto
        '
        Me.colInfoObjeto.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colInfoObjeto.HeaderText = "Objeto"
        Me.colInfoObjeto.Name = "colInfoObjeto"
        Me.colInfoObjeto.ReadOnly = True
        '
        'colInfoProcedimiento
        '
        Me.colInfoProcedimiento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colInfoProcedimiento.HeaderText = "Procedimiento"
        Me.colInfoProcedimiento.Name = "colInfoProcedimiento"
        Me.colInfoProcedimiento.ReadOnly = True
        '
        'colInfoFecha
        '
        Me.colInfoFecha.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colInfoFecha.HeaderText = "Fecha"
        Me.colInfoFecha.Name = "colInfoFecha"
        Me.colInfoFecha.ReadOnly = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.DataGridView1)
        Me.TabPage4.ImageIndex = 3
        Me.TabPage4.Location = New System.Drawing.Point(4, 28)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(649, 178)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "General"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colImage, Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(643, 172)
        Me.DataGridView1.TabIndex = 2
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Error.png")
        Me.ImageList1.Images.SetKeyName(1, "Info.png")
        Me.ImageList1.Images.SetKeyName(2, "Warning.png")
        Me.ImageList1.Images.SetKeyName(3, "List.png")
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 117.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TabControl1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button1, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 11.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(663, 267)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Aplicacion:"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(104, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 23)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nombre Aplicacion"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblstatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 267)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(663, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblstatus
        '
        Me.lblstatus.BackColor = System.Drawing.SystemColors.Control
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(0, 17)
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(549, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(102, 34)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Limpiar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'colImage
        '
        Me.colImage.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colImage.FillWeight = 50.0!
        Me.colImage.Frozen = True
        Me.colImage.HeaderText = ""
        Me.colImage.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.colImage.MinimumWidth = 24
        Me.colImage.Name = "colImage"
        Me.colImage.ReadOnly = True
        Me.colImage.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colImage.Width = 24
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.FillWeight = 300.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Descripcion"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "Objeto"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "Procedimiento"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'frmConsola
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(663, 289)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmConsola"
        Me.Text = "Consola"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgErrores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dgAlertas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgInformacion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents dgErrores As System.Windows.Forms.DataGridView
    Friend WithEvents colErrorDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colErrorObjeto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colErrorProcedimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colErrorFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents dgAlertas As System.Windows.Forms.DataGridView
    Friend WithEvents colAlertaDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAlertaObjeto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAlertaProcedimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAlertaFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents dgInformacion As System.Windows.Forms.DataGridView
    Friend WithEvents colInfoDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colInfoObjeto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colInfoProcedimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colInfoFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblstatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button1 As Button
    Friend WithEvents colImage As DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
End Class
