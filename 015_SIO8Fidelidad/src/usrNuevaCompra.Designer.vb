<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrNuevaCompra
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtRFCProveedor = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbZona = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbAllmacen = New System.Windows.Forms.ComboBox()
        Me.txtProveedor = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtReferencia = New System.Windows.Forms.TextBox()
        Me.dtFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbProducto = New System.Windows.Forms.ComboBox()
        Me.dgResultados = New System.Windows.Forms.DataGridView()
        Me.txtPrecio = New System.Windows.Forms.TextBox()
        Me.txtCantidad = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblTotalProductos = New System.Windows.Forms.Label()
        Me.btnAgregar = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtComentarios = New System.Windows.Forms.TextBox()
        Me.dgFactura = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnXML = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblTotalXML = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblTotalProductosXML = New System.Windows.Forms.Label()
        Me.btnQuitarXML = New System.Windows.Forms.Button()
        Me.lblRFC = New System.Windows.Forms.Label()
        Me.btnProveedor = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ArchivoXML = New System.Windows.Forms.OpenFileDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgResultados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgFactura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 111.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 113.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtRFCProveedor, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbZona, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbAllmacen, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtProveedor, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtReferencia, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.dtFecha, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbProducto, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.dgResultados, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPrecio, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtCantidad, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotal, 4, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalProductos, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAgregar, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtComentarios, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.dgFactura, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.btnXML, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalXML, 4, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotalProductosXML, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.btnQuitarXML, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRFC, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.btnProveedor, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 12
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(636, 621)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'txtRFCProveedor
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtRFCProveedor, 2)
        Me.txtRFCProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRFCProveedor.Enabled = False
        Me.txtRFCProveedor.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtRFCProveedor.Location = New System.Drawing.Point(395, 65)
        Me.txtRFCProveedor.MaxLength = 13
        Me.txtRFCProveedor.Name = "txtRFCProveedor"
        Me.txtRFCProveedor.Size = New System.Drawing.Size(238, 26)
        Me.txtRFCProveedor.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(3, 589)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 32)
        Me.Label13.TabIndex = 43
        Me.Label13.Text = "Productos:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.Location = New System.Drawing.Point(52, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 20)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Zona:"
        '
        'cmbZona
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbZona, 4)
        Me.cmbZona.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbZona.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZona.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmbZona.FormattingEnabled = True
        Me.cmbZona.Location = New System.Drawing.Point(101, 3)
        Me.cmbZona.Name = "cmbZona"
        Me.cmbZona.Size = New System.Drawing.Size(532, 28)
        Me.cmbZona.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(28, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 20)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Almacen:"
        '
        'cmbAllmacen
        '
        Me.cmbAllmacen.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbAllmacen.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbAllmacen, 4)
        Me.cmbAllmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAllmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAllmacen.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmbAllmacen.FormattingEnabled = True
        Me.cmbAllmacen.Location = New System.Drawing.Point(101, 34)
        Me.cmbAllmacen.Name = "cmbAllmacen"
        Me.cmbAllmacen.Size = New System.Drawing.Size(532, 28)
        Me.cmbAllmacen.TabIndex = 2
        '
        'txtProveedor
        '
        Me.txtProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProveedor.Enabled = False
        Me.txtProveedor.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtProveedor.Location = New System.Drawing.Point(101, 65)
        Me.txtProveedor.MaxLength = 200
        Me.txtProveedor.Name = "txtProveedor"
        Me.txtProveedor.Size = New System.Drawing.Size(177, 26)
        Me.txtProveedor.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(17, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 20)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "Referencia:"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(339, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 20)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Fecha:"
        '
        'txtReferencia
        '
        Me.txtReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtReferencia.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtReferencia.Location = New System.Drawing.Point(101, 96)
        Me.txtReferencia.MaxLength = 200
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(177, 26)
        Me.txtReferencia.TabIndex = 6
        '
        'dtFecha
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.dtFecha, 2)
        Me.dtFecha.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtFecha.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.dtFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha.Location = New System.Drawing.Point(395, 96)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Size = New System.Drawing.Size(238, 26)
        Me.dtFecha.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label7, 2)
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(3, 155)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(275, 31)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Producto"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbProducto
        '
        Me.cmbProducto.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbProducto, 2)
        Me.cmbProducto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProducto.FormattingEnabled = True
        Me.cmbProducto.Location = New System.Drawing.Point(3, 191)
        Me.cmbProducto.Name = "cmbProducto"
        Me.cmbProducto.Size = New System.Drawing.Size(275, 21)
        Me.cmbProducto.TabIndex = 9
        '
        'dgResultados
        '
        Me.dgResultados.AllowUserToAddRows = False
        Me.dgResultados.AllowUserToDeleteRows = False
        Me.dgResultados.AllowUserToResizeColumns = False
        Me.dgResultados.AllowUserToResizeRows = False
        Me.dgResultados.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgResultados.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgResultados.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgResultados, 5)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgResultados.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgResultados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgResultados.Location = New System.Drawing.Point(3, 220)
        Me.dgResultados.Name = "dgResultados"
        Me.dgResultados.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgResultados.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgResultados.RowHeadersVisible = False
        Me.dgResultados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgResultados.Size = New System.Drawing.Size(630, 149)
        Me.dgResultados.TabIndex = 35
        '
        'txtPrecio
        '
        Me.txtPrecio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPrecio.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtPrecio.Location = New System.Drawing.Point(395, 189)
        Me.txtPrecio.MaxLength = 6
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Size = New System.Drawing.Size(107, 26)
        Me.txtPrecio.TabIndex = 11
        '
        'txtCantidad
        '
        Me.txtCantidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCantidad.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtCantidad.Location = New System.Drawing.Point(284, 189)
        Me.txtCantidad.MaxLength = 6
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(105, 26)
        Me.txtCantidad.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(395, 155)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 31)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Precio Unitario"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(284, 155)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 31)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Cantidad"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(395, 372)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 31)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Total:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotal.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotal.Location = New System.Drawing.Point(508, 372)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(125, 31)
        Me.lblTotal.TabIndex = 37
        Me.lblTotal.Text = "0.00"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalProductos
        '
        Me.lblTotalProductos.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalProductos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalProductos.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalProductos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotalProductos.Location = New System.Drawing.Point(101, 372)
        Me.lblTotalProductos.Name = "lblTotalProductos"
        Me.lblTotalProductos.Size = New System.Drawing.Size(177, 31)
        Me.lblTotalProductos.TabIndex = 38
        Me.lblTotalProductos.Text = "0.00"
        Me.lblTotalProductos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAgregar
        '
        Me.btnAgregar.BackColor = System.Drawing.SystemColors.Control
        Me.btnAgregar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAgregar.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAgregar.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnAgregar.ForeColor = System.Drawing.Color.White
        Me.btnAgregar.Location = New System.Drawing.Point(508, 158)
        Me.btnAgregar.Name = "btnAgregar"
        Me.TableLayoutPanel1.SetRowSpan(Me.btnAgregar, 2)
        Me.btnAgregar.Size = New System.Drawing.Size(125, 56)
        Me.btnAgregar.TabIndex = 12
        Me.btnAgregar.Text = "Agregar"
        Me.btnAgregar.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(3, 129)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 20)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Comentarios:"
        '
        'txtComentarios
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.txtComentarios, 4)
        Me.txtComentarios.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComentarios.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtComentarios.Location = New System.Drawing.Point(101, 127)
        Me.txtComentarios.MaxLength = 150
        Me.txtComentarios.Name = "txtComentarios"
        Me.txtComentarios.Size = New System.Drawing.Size(532, 26)
        Me.txtComentarios.TabIndex = 8
        '
        'dgFactura
        '
        Me.dgFactura.AllowUserToAddRows = False
        Me.dgFactura.AllowUserToDeleteRows = False
        Me.dgFactura.AllowUserToResizeColumns = False
        Me.dgFactura.AllowUserToResizeRows = False
        Me.dgFactura.BackgroundColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgFactura.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgFactura.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgFactura, 5)
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgFactura.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgFactura.Enabled = False
        Me.dgFactura.GridColor = System.Drawing.Color.LightSkyBlue
        Me.dgFactura.Location = New System.Drawing.Point(3, 437)
        Me.dgFactura.MultiSelect = False
        Me.dgFactura.Name = "dgFactura"
        Me.dgFactura.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgFactura.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgFactura.RowHeadersVisible = False
        Me.dgFactura.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgFactura.Size = New System.Drawing.Size(630, 149)
        Me.dgFactura.TabIndex = 42
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label10.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.Location = New System.Drawing.Point(3, 403)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 31)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Factura XML:"
        '
        'btnXML
        '
        Me.btnXML.BackColor = System.Drawing.Color.SteelBlue
        Me.btnXML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnXML.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnXML.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnXML.ForeColor = System.Drawing.Color.White
        Me.btnXML.Location = New System.Drawing.Point(98, 403)
        Me.btnXML.Margin = New System.Windows.Forms.Padding(0)
        Me.btnXML.Name = "btnXML"
        Me.btnXML.Size = New System.Drawing.Size(183, 31)
        Me.btnXML.TabIndex = 13
        Me.btnXML.Text = "XML"
        Me.btnXML.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(3, 372)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 31)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Productos:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalXML
        '
        Me.lblTotalXML.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalXML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalXML.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalXML.Location = New System.Drawing.Point(508, 589)
        Me.lblTotalXML.Name = "lblTotalXML"
        Me.lblTotalXML.Size = New System.Drawing.Size(125, 32)
        Me.lblTotalXML.TabIndex = 46
        Me.lblTotalXML.Text = "0.00"
        Me.lblTotalXML.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(395, 589)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(107, 32)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Total:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalProductosXML
        '
        Me.lblTotalProductosXML.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalProductosXML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTotalProductosXML.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTotalProductosXML.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotalProductosXML.Location = New System.Drawing.Point(101, 589)
        Me.lblTotalProductosXML.Name = "lblTotalProductosXML"
        Me.lblTotalProductosXML.Size = New System.Drawing.Size(177, 32)
        Me.lblTotalProductosXML.TabIndex = 44
        Me.lblTotalProductosXML.Text = "0.00"
        Me.lblTotalProductosXML.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnQuitarXML
        '
        Me.btnQuitarXML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnQuitarXML.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnQuitarXML.Location = New System.Drawing.Point(281, 403)
        Me.btnQuitarXML.Margin = New System.Windows.Forms.Padding(0)
        Me.btnQuitarXML.Name = "btnQuitarXML"
        Me.btnQuitarXML.Size = New System.Drawing.Size(111, 31)
        Me.btnQuitarXML.TabIndex = 14
        Me.btnQuitarXML.Text = "Quitar"
        Me.btnQuitarXML.UseVisualStyleBackColor = True
        '
        'lblRFC
        '
        Me.lblRFC.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRFC.AutoSize = True
        Me.lblRFC.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRFC.Location = New System.Drawing.Point(350, 67)
        Me.lblRFC.Name = "lblRFC"
        Me.lblRFC.Size = New System.Drawing.Size(39, 20)
        Me.lblRFC.TabIndex = 48
        Me.lblRFC.Text = "RFC:"
        '
        'btnProveedor
        '
        Me.btnProveedor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnProveedor.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.btnProveedor.Location = New System.Drawing.Point(0, 62)
        Me.btnProveedor.Margin = New System.Windows.Forms.Padding(0)
        Me.btnProveedor.Name = "btnProveedor"
        Me.btnProveedor.Size = New System.Drawing.Size(98, 31)
        Me.btnProveedor.TabIndex = 3
        Me.btnProveedor.Text = "Proveedor:"
        Me.btnProveedor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnProveedor.UseVisualStyleBackColor = True
        '
        'BackgroundWorker1
        '
        '
        'ArchivoXML
        '
        Me.ArchivoXML.FileName = "OpenFileDialog1"
        '
        'usrNuevaCompra
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "usrNuevaCompra"
        Me.Size = New System.Drawing.Size(636, 621)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgResultados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgFactura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbZona As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbAllmacen As System.Windows.Forms.ComboBox
    Friend WithEvents txtProveedor As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbProducto As System.Windows.Forms.ComboBox
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents txtPrecio As System.Windows.Forms.TextBox
    Friend WithEvents dgResultados As System.Windows.Forms.DataGridView
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnAgregar As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblTotalProductos As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtComentarios As System.Windows.Forms.TextBox
    Friend WithEvents btnXML As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ArchivoXML As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dgFactura As System.Windows.Forms.DataGridView
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblTotalXML As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblTotalProductosXML As System.Windows.Forms.Label
    Friend WithEvents btnQuitarXML As System.Windows.Forms.Button
    Friend WithEvents txtRFCProveedor As System.Windows.Forms.TextBox
    Friend WithEvents lblRFC As System.Windows.Forms.Label
    Friend WithEvents btnProveedor As System.Windows.Forms.Button

End Class
