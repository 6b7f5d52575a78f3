Partial Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasE))
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuD = New RG.Controls.ctrBarraMenusDesplegable()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblCantTotal = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CtrGrid1 = New RG.Controls.ctrGrid()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.GBFiltros = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.RFolio = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbRFCB = New System.Windows.Forms.TextBox()
        Me.txtFacturaB = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLetraB = New System.Windows.Forms.TextBox()
        Me.RCliente = New System.Windows.Forms.RadioButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtRFCB = New System.Windows.Forms.TextBox()
        Me.dtpFF = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtpFI = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.RFolios = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtNFF = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtNFI = New System.Windows.Forms.TextBox()
        Me.txtLF = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgHistorial = New System.Windows.Forms.DataGridView()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.lblDireccion = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblNombre = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblRFC = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblEmpresa = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblEstacion = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblFactura = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblFolio = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtyear = New System.Windows.Forms.TextBox()
        Me.cmbzona = New System.Windows.Forms.ComboBox()
        Me.cmbmes = New System.Windows.Forms.ComboBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtVale = New System.Windows.Forms.TextBox()
        Me.txtMonto = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cmbConfEst = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel25 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkReemite = New System.Windows.Forms.CheckBox()
        Me.chkRVales = New System.Windows.Forms.CheckBox()
        Me.chkCapturaVales = New System.Windows.Forms.CheckBox()
        Me.chkGenerales = New System.Windows.Forms.CheckBox()
        Me.chkClVales = New System.Windows.Forms.CheckBox()
        Me.chkConfig = New System.Windows.Forms.CheckBox()
        Me.chkfacGas = New System.Windows.Forms.CheckBox()
        Me.chkcrearcli = New System.Windows.Forms.CheckBox()
        Me.chkfacadi = New System.Windows.Forms.CheckBox()
        Me.chkmodcli = New System.Windows.Forms.CheckBox()
        Me.chkfacval = New System.Windows.Forms.CheckBox()
        Me.chkbuscli = New System.Windows.Forms.CheckBox()
        Me.chkbusfac = New System.Windows.Forms.CheckBox()
        Me.chkimpfac = New System.Windows.Forms.CheckBox()
        Me.chkcanfac = New System.Windows.Forms.CheckBox()
        Me.chkreefac = New System.Windows.Forms.CheckBox()
        Me.chkManual = New System.Windows.Forms.CheckBox()
        Me.chkReportes = New System.Windows.Forms.CheckBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.tvEstaciones = New System.Windows.Forms.TreeView()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtUsuarioConfig = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTotalL = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.dgLubricantes = New System.Windows.Forms.DataGridView()
        Me.colNumero = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTipo = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colUnidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMontoIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgVales = New System.Windows.Forms.DataGridView()
        Me.FechaVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecioReal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantidadVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescripcionVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnidadVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IVAVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MontoVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubTotalVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioGasolina = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIEPS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txtFI = New System.Windows.Forms.TextBox()
        Me.txtFF = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblComision = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lblTotalComision = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblTotalV = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.lblMensaje = New System.Windows.Forms.Label()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.cmbzonaRFC = New System.Windows.Forms.ComboBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dgManual = New System.Windows.Forms.DataGridView()
        Me.colNumero1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFecha1 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.colDescripcion1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colUnidad1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCantidad1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecio1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIVA1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMonto1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubtotal1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotal1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecio2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbEstaciones = New System.Windows.Forms.ComboBox()
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.txtCodigoVale = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel21 = New System.Windows.Forms.TableLayoutPanel()
        Me.picIcono = New System.Windows.Forms.PictureBox()
        Me.lblAviso = New System.Windows.Forms.Label()
        Me.lblServidor = New System.Windows.Forms.Label()
        Me.lblping = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.sfd = New System.Windows.Forms.SaveFileDialog()
        Me.backConsultaFacturas = New System.ComponentModel.BackgroundWorker()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CtrDatos1 = New GARRIDOR.ctrDatos()
        Me.CtrDatos2 = New GARRIDOR.ctrDatos()
        Me.CtrDatos3 = New GARRIDOR.ctrDatos()
        Me.RgGrid1 = New GARRIDOR.RGGrid(Me.components)
        Me.CtrDatos4 = New GARRIDOR.ctrDatos()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgValesManual = New System.Windows.Forms.DataGridView()
        Me.FechaValesManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecioRealManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantidadValesManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroValesManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescripcionValesManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnidadValesManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioValesManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IVAValesManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MontoValesManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubTotalValesManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalValesManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioGasolinaManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIEPSManual = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtFIManual = New System.Windows.Forms.TextBox()
        Me.txtFFManual = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblComisionManual = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblTotalComisionManual = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lblTotalVManual = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.CtrDatos5 = New GARRIDOR.ctrDatos()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.GBFiltros.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.dgHistorial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.TableLayoutPanel25.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        CType(Me.dgLubricantes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.TableLayoutPanel19.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        CType(Me.dgVales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.dgManual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        Me.TableLayoutPanel21.SuspendLayout()
        CType(Me.picIcono, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RgGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage14.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        CType(Me.dgValesManual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33334!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.SplitContainer1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblServidor, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblping, 1, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 67)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1132, 673)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1024, 657)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Version 14.2.1"
        '
        'SplitContainer1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.SplitContainer1, 3)
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel10)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1126, 644)
        Me.SplitContainer1.SplitterDistance = 58
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 3
        Me.SplitContainer1.TabStop = False
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.MenuD, 0, 1)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 3
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 1.086957!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 97.82608!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 1.086956!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(58, 644)
        Me.TableLayoutPanel10.TabIndex = 1
        '
        'MenuD
        '
        Me.MenuD.AutoScroll = True
        Me.MenuD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuD.Location = New System.Drawing.Point(0, 7)
        Me.MenuD.Margin = New System.Windows.Forms.Padding(0)
        Me.MenuD.Name = "MenuD"
        Me.MenuD.Size = New System.Drawing.Size(58, 629)
        Me.MenuD.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Controls.Add(Me.TabPage14)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(96, 25)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1067, 644)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Factura"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel9, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.CtrDatos1, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1053, 605)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 4
        Me.TableLayoutPanel3.SetColumnSpan(Me.TableLayoutPanel9, 2)
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel9.Controls.Add(Me.lblCantTotal, 3, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.Label15, 2, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.CtrGrid1, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.Label14, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TextBox1, 1, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 274)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 2
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(1047, 328)
        Me.TableLayoutPanel9.TabIndex = 3
        '
        'lblCantTotal
        '
        Me.lblCantTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCantTotal.AutoSize = True
        Me.lblCantTotal.Location = New System.Drawing.Point(1010, 6)
        Me.lblCantTotal.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblCantTotal.Name = "lblCantTotal"
        Me.lblCantTotal.Size = New System.Drawing.Size(34, 20)
        Me.lblCantTotal.TabIndex = 107
        Me.lblCantTotal.Text = "0.00"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(905, 6)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(105, 20)
        Me.Label15.TabIndex = 106
        Me.Label15.Text = "Total Factura: $"
        '
        'CtrGrid1
        '
        Me.TableLayoutPanel9.SetColumnSpan(Me.CtrGrid1, 4)
        Me.CtrGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrGrid1.Location = New System.Drawing.Point(3, 35)
        Me.CtrGrid1.Name = "CtrGrid1"
        Me.CtrGrid1.Size = New System.Drawing.Size(1041, 290)
        Me.CtrGrid1.TabIndex = 2
        Me.CtrGrid1.TabStop = False
        Me.CtrGrid1.Titulo = "Tickets"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(103, 20)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Agregar Ticket:"
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TextBox1.Location = New System.Drawing.Point(112, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(162, 26)
        Me.TextBox1.TabIndex = 105
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Clientes"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.SplitContainer3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Busqueda"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.IsSplitterFixed = True
        Me.SplitContainer3.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer3.Name = "SplitContainer3"
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.GBFiltros)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.TableLayoutPanel5)
        Me.SplitContainer3.Size = New System.Drawing.Size(1053, 605)
        Me.SplitContainer3.SplitterDistance = 230
        Me.SplitContainer3.TabIndex = 0
        Me.SplitContainer3.TabStop = False
        '
        'GBFiltros
        '
        Me.GBFiltros.Controls.Add(Me.TableLayoutPanel4)
        Me.GBFiltros.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBFiltros.Location = New System.Drawing.Point(0, 0)
        Me.GBFiltros.Name = "GBFiltros"
        Me.GBFiltros.Size = New System.Drawing.Size(230, 605)
        Me.GBFiltros.TabIndex = 0
        Me.GBFiltros.TabStop = False
        Me.GBFiltros.Text = "Filtros"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.RFolio, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.RCliente, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel2, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.RFolios, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Panel3, 0, 5)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 22)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 7
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(224, 580)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'RFolio
        '
        Me.RFolio.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.RFolio.AutoSize = True
        Me.RFolio.Checked = True
        Me.RFolio.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RFolio.Location = New System.Drawing.Point(3, 3)
        Me.RFolio.Name = "RFolio"
        Me.RFolio.Size = New System.Drawing.Size(174, 29)
        Me.RFolio.TabIndex = 0
        Me.RFolio.TabStop = True
        Me.RFolio.Text = "Factura y Cliente"
        Me.RFolio.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.cmbRFCB)
        Me.Panel1.Controls.Add(Me.txtFacturaB)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtLetraB)
        Me.Panel1.Location = New System.Drawing.Point(3, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(222, 100)
        Me.Panel1.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "RFC Cliente:"
        '
        'cmbRFCB
        '
        Me.cmbRFCB.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbRFCB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cmbRFCB.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRFCB.Location = New System.Drawing.Point(76, 6)
        Me.cmbRFCB.Name = "cmbRFCB"
        Me.cmbRFCB.Size = New System.Drawing.Size(142, 22)
        Me.cmbRFCB.TabIndex = 14
        '
        'txtFacturaB
        '
        Me.txtFacturaB.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFacturaB.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFacturaB.Location = New System.Drawing.Point(76, 62)
        Me.txtFacturaB.Name = "txtFacturaB"
        Me.txtFacturaB.Size = New System.Drawing.Size(142, 22)
        Me.txtFacturaB.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "No Factura:"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 16)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Letra Folio:"
        '
        'txtLetraB
        '
        Me.txtLetraB.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLetraB.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLetraB.Location = New System.Drawing.Point(76, 34)
        Me.txtLetraB.Name = "txtLetraB"
        Me.txtLetraB.Size = New System.Drawing.Size(142, 22)
        Me.txtLetraB.TabIndex = 9
        '
        'RCliente
        '
        Me.RCliente.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.RCliente.AutoSize = True
        Me.RCliente.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RCliente.Location = New System.Drawing.Point(3, 144)
        Me.RCliente.Name = "RCliente"
        Me.RCliente.Size = New System.Drawing.Size(171, 29)
        Me.RCliente.TabIndex = 1
        Me.RCliente.Text = "Fechas y Cliente"
        Me.RCliente.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtRFCB)
        Me.Panel2.Controls.Add(Me.dtpFF)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.dtpFI)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(3, 179)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(222, 100)
        Me.Panel2.TabIndex = 24
        Me.Panel2.Visible = False
        '
        'txtRFCB
        '
        Me.txtRFCB.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRFCB.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRFCB.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRFCB.Location = New System.Drawing.Point(76, 11)
        Me.txtRFCB.Name = "txtRFCB"
        Me.txtRFCB.Size = New System.Drawing.Size(142, 22)
        Me.txtRFCB.TabIndex = 11
        '
        'dtpFF
        '
        Me.dtpFF.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFF.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFF.Location = New System.Drawing.Point(76, 67)
        Me.dtpFF.Name = "dtpFF"
        Me.dtpFF.Size = New System.Drawing.Size(142, 22)
        Me.dtpFF.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(11, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Fecha Fin:"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(-2, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Fecha Inicio:"
        '
        'dtpFI
        '
        Me.dtpFI.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFI.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFI.Location = New System.Drawing.Point(76, 39)
        Me.dtpFI.Name = "dtpFI"
        Me.dtpFI.Size = New System.Drawing.Size(142, 22)
        Me.dtpFI.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(0, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "RFC Cliente:"
        '
        'RFolios
        '
        Me.RFolios.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.RFolios.AutoSize = True
        Me.RFolios.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RFolios.Location = New System.Drawing.Point(3, 285)
        Me.RFolios.Name = "RFolios"
        Me.RFolios.Size = New System.Drawing.Size(83, 29)
        Me.RFolios.TabIndex = 15
        Me.RFolios.Text = "Folios"
        Me.RFolios.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtNFF)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.txtNFI)
        Me.Panel3.Controls.Add(Me.txtLF)
        Me.Panel3.Controls.Add(Me.Label42)
        Me.Panel3.Location = New System.Drawing.Point(3, 320)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(222, 100)
        Me.Panel3.TabIndex = 22
        Me.Panel3.Visible = False
        '
        'txtNFF
        '
        Me.txtNFF.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNFF.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFF.Location = New System.Drawing.Point(97, 70)
        Me.txtNFF.Name = "txtNFF"
        Me.txtNFF.Size = New System.Drawing.Size(121, 22)
        Me.txtNFF.TabIndex = 21
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(9, 72)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 16)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Numero Final:"
        '
        'Label24
        '
        Me.Label24.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(3, 43)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(88, 16)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "Numero Inicial:"
        '
        'txtNFI
        '
        Me.txtNFI.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNFI.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNFI.Location = New System.Drawing.Point(97, 40)
        Me.txtNFI.Name = "txtNFI"
        Me.txtNFI.Size = New System.Drawing.Size(121, 22)
        Me.txtNFI.TabIndex = 20
        '
        'txtLF
        '
        Me.txtLF.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLF.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLF.Location = New System.Drawing.Point(97, 14)
        Me.txtLF.Name = "txtLF"
        Me.txtLF.Size = New System.Drawing.Size(121, 22)
        Me.txtLF.TabIndex = 19
        '
        'Label42
        '
        Me.Label42.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(22, 17)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(69, 16)
        Me.Label42.TabIndex = 18
        Me.Label42.Text = "Letra Folio:"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.dgHistorial, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox9, 0, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(819, 605)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'dgHistorial
        '
        Me.dgHistorial.AllowUserToAddRows = False
        Me.dgHistorial.AllowUserToDeleteRows = False
        Me.dgHistorial.AllowUserToResizeColumns = False
        Me.dgHistorial.AllowUserToResizeRows = False
        Me.dgHistorial.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgHistorial.BackgroundColor = System.Drawing.Color.White
        Me.dgHistorial.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel5.SetColumnSpan(Me.dgHistorial, 2)
        Me.dgHistorial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgHistorial.Location = New System.Drawing.Point(3, 3)
        Me.dgHistorial.MultiSelect = False
        Me.dgHistorial.Name = "dgHistorial"
        Me.dgHistorial.ReadOnly = True
        Me.dgHistorial.RowHeadersVisible = False
        Me.dgHistorial.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgHistorial.Size = New System.Drawing.Size(813, 175)
        Me.dgHistorial.TabIndex = 0
        '
        'GroupBox9
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.GroupBox9, 2)
        Me.GroupBox9.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Location = New System.Drawing.Point(3, 184)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(813, 418)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Resumen"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.AutoScroll = True
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.GroupBox10, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.GroupBox11, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 22)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 48.81657!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 51.18343!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(807, 393)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'GroupBox10
        '
        Me.GroupBox10.AutoSize = True
        Me.TableLayoutPanel6.SetColumnSpan(Me.GroupBox10, 2)
        Me.GroupBox10.Controls.Add(Me.lblDireccion)
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Controls.Add(Me.lblNombre)
        Me.GroupBox10.Controls.Add(Me.Label16)
        Me.GroupBox10.Controls.Add(Me.lblRFC)
        Me.GroupBox10.Controls.Add(Me.Label13)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox10.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(801, 185)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Datos Clientes"
        '
        'lblDireccion
        '
        Me.lblDireccion.AutoSize = True
        Me.lblDireccion.Location = New System.Drawing.Point(36, 120)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Size = New System.Drawing.Size(0, 20)
        Me.lblDireccion.TabIndex = 5
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(18, 100)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(72, 20)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Direccion:"
        '
        'lblNombre
        '
        Me.lblNombre.AutoSize = True
        Me.lblNombre.Location = New System.Drawing.Point(36, 80)
        Me.lblNombre.Name = "lblNombre"
        Me.lblNombre.Size = New System.Drawing.Size(0, 20)
        Me.lblNombre.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(18, 60)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 20)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Nombre:"
        '
        'lblRFC
        '
        Me.lblRFC.AutoSize = True
        Me.lblRFC.Location = New System.Drawing.Point(36, 40)
        Me.lblRFC.Name = "lblRFC"
        Me.lblRFC.Size = New System.Drawing.Size(0, 20)
        Me.lblRFC.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 20)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "RFC:"
        '
        'GroupBox11
        '
        Me.TableLayoutPanel6.SetColumnSpan(Me.GroupBox11, 2)
        Me.GroupBox11.Controls.Add(Me.SplitContainer4)
        Me.GroupBox11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox11.Location = New System.Drawing.Point(3, 194)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(801, 196)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Datos Factura"
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 22)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label20)
        Me.SplitContainer4.Panel1.Controls.Add(Me.lblEmpresa)
        Me.SplitContainer4.Panel1.Controls.Add(Me.lblTotal)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label26)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label27)
        Me.SplitContainer4.Panel1.Controls.Add(Me.lblEstacion)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label28)
        Me.SplitContainer4.Panel1.Controls.Add(Me.lblFactura)
        Me.SplitContainer4.Panel1.Controls.Add(Me.Label29)
        Me.SplitContainer4.Panel1.Controls.Add(Me.lblFolio)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.ListBox1)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label39)
        Me.SplitContainer4.Size = New System.Drawing.Size(795, 171)
        Me.SplitContainer4.SplitterDistance = 552
        Me.SplitContainer4.TabIndex = 12
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(15, 10)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(68, 20)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Empresa:"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.AutoSize = True
        Me.lblEmpresa.Location = New System.Drawing.Point(89, 10)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(0, 20)
        Me.lblEmpresa.TabIndex = 1
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Location = New System.Drawing.Point(78, 105)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(34, 20)
        Me.lblTotal.TabIndex = 10
        Me.lblTotal.Text = "0.00"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(38, 30)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 20)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Folio:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 50)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(80, 20)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "No Factura:"
        '
        'lblEstacion
        '
        Me.lblEstacion.AutoSize = True
        Me.lblEstacion.Location = New System.Drawing.Point(89, 70)
        Me.lblEstacion.Name = "lblEstacion"
        Me.lblEstacion.Size = New System.Drawing.Size(0, 20)
        Me.lblEstacion.TabIndex = 8
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(16, 70)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 20)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "Estacion:"
        '
        'lblFactura
        '
        Me.lblFactura.AutoSize = True
        Me.lblFactura.Location = New System.Drawing.Point(89, 50)
        Me.lblFactura.Name = "lblFactura"
        Me.lblFactura.Size = New System.Drawing.Size(16, 20)
        Me.lblFactura.TabIndex = 7
        Me.lblFactura.Text = "0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(22, 105)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(44, 20)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = "Total:"
        '
        'lblFolio
        '
        Me.lblFolio.AutoSize = True
        Me.lblFolio.Location = New System.Drawing.Point(89, 30)
        Me.lblFolio.Name = "lblFolio"
        Me.lblFolio.Size = New System.Drawing.Size(0, 20)
        Me.lblFolio.TabIndex = 6
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 20
        Me.ListBox1.Location = New System.Drawing.Point(0, 20)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(239, 151)
        Me.ListBox1.TabIndex = 11
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label39.Location = New System.Drawing.Point(0, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(57, 20)
        Me.Label39.TabIndex = 9
        Me.Label39.Text = "Tickets:"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.TabControl2)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Reportes"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 3)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1053, 605)
        Me.TabControl2.TabIndex = 0
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.TableLayoutPanel14)
        Me.TabPage9.Location = New System.Drawing.Point(4, 29)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(1045, 572)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "Reporte Vales"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 3
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.Label36, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label37, 0, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.Label38, 0, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.txtyear, 1, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.cmbzona, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.cmbmes, 1, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.Button9, 1, 3)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 5
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(1039, 566)
        Me.TableLayoutPanel14.TabIndex = 0
        '
        'Label36
        '
        Me.Label36.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(3, 7)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(43, 20)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Zona:"
        '
        'Label37
        '
        Me.Label37.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(8, 40)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(38, 20)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "Año:"
        '
        'Label38
        '
        Me.Label38.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 73)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(38, 20)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "Mes:"
        '
        'txtyear
        '
        Me.txtyear.Location = New System.Drawing.Point(52, 37)
        Me.txtyear.Name = "txtyear"
        Me.txtyear.Size = New System.Drawing.Size(121, 26)
        Me.txtyear.TabIndex = 3
        '
        'cmbzona
        '
        Me.cmbzona.FormattingEnabled = True
        Me.cmbzona.Items.AddRange(New Object() {"Norte", "Golfo", "Centro", "Peninsular"})
        Me.cmbzona.Location = New System.Drawing.Point(52, 3)
        Me.cmbzona.Name = "cmbzona"
        Me.cmbzona.Size = New System.Drawing.Size(249, 28)
        Me.cmbzona.TabIndex = 4
        '
        'cmbmes
        '
        Me.cmbmes.FormattingEnabled = True
        Me.cmbmes.Items.AddRange(New Object() {"Enero", "Febrero", "Marzo", "Abril", "Mayo", "Junio", "Julio", "Agosto", "Septiembre", "Octubre", "Noviembre", "Diciembre"})
        Me.cmbmes.Location = New System.Drawing.Point(52, 69)
        Me.cmbmes.Name = "cmbmes"
        Me.cmbmes.Size = New System.Drawing.Size(249, 28)
        Me.cmbmes.TabIndex = 5
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.Location = New System.Drawing.Point(180, 103)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(121, 32)
        Me.Button9.TabIndex = 6
        Me.Button9.Text = "Generar"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel13)
        Me.TabPage5.Location = New System.Drawing.Point(4, 29)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Configuracion"
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 2
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 73.48485!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.51515!))
        Me.TableLayoutPanel13.Controls.Add(Me.GroupBox20, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.GroupBox21, 0, 1)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 2
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(1053, 605)
        Me.TableLayoutPanel13.TabIndex = 0
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.TableLayoutPanel23)
        Me.GroupBox20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox20.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(767, 148)
        Me.GroupBox20.TabIndex = 0
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Estacion"
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.ColumnCount = 2
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.txtVale, 1, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.txtMonto, 1, 2)
        Me.TableLayoutPanel23.Controls.Add(Me.Label35, 0, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.cmbConfEst, 1, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.Label33, 0, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.Label34, 0, 2)
        Me.TableLayoutPanel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(3, 22)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 4
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(761, 123)
        Me.TableLayoutPanel23.TabIndex = 103
        '
        'txtVale
        '
        Me.txtVale.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtVale.Location = New System.Drawing.Point(112, 37)
        Me.txtVale.Name = "txtVale"
        Me.txtVale.Size = New System.Drawing.Size(117, 26)
        Me.txtVale.TabIndex = 104
        '
        'txtMonto
        '
        Me.txtMonto.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtMonto.Location = New System.Drawing.Point(112, 69)
        Me.txtMonto.Name = "txtMonto"
        Me.txtMonto.Size = New System.Drawing.Size(117, 26)
        Me.txtMonto.TabIndex = 105
        '
        'Label35
        '
        Me.Label35.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(39, 7)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(67, 20)
        Me.Label35.TabIndex = 102
        Me.Label35.Text = "Estacion:"
        '
        'cmbConfEst
        '
        Me.cmbConfEst.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbConfEst.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbConfEst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbConfEst.FormattingEnabled = True
        Me.cmbConfEst.Location = New System.Drawing.Point(112, 3)
        Me.cmbConfEst.Name = "cmbConfEst"
        Me.cmbConfEst.Size = New System.Drawing.Size(646, 28)
        Me.cmbConfEst.TabIndex = 101
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(23, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(83, 20)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "Vale Actual:"
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 72)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(103, 20)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "Monto Minimo:"
        '
        'GroupBox21
        '
        Me.TableLayoutPanel13.SetColumnSpan(Me.GroupBox21, 2)
        Me.GroupBox21.Controls.Add(Me.TableLayoutPanel25)
        Me.GroupBox21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox21.Location = New System.Drawing.Point(3, 157)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(1047, 445)
        Me.GroupBox21.TabIndex = 1
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Permisos"
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.ColumnCount = 2
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.76642!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 64.23357!))
        Me.TableLayoutPanel25.Controls.Add(Me.GroupBox23, 1, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.GroupBox22, 0, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.Label53, 0, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.txtUsuarioConfig, 1, 0)
        Me.TableLayoutPanel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(3, 22)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 2
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(1041, 420)
        Me.TableLayoutPanel25.TabIndex = 2
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.TableLayoutPanel24)
        Me.GroupBox23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox23.Location = New System.Drawing.Point(375, 35)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(663, 382)
        Me.GroupBox23.TabIndex = 1
        Me.GroupBox23.TabStop = False
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.AutoScroll = True
        Me.TableLayoutPanel24.ColumnCount = 2
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel24.Controls.Add(Me.chkReemite, 0, 8)
        Me.TableLayoutPanel24.Controls.Add(Me.chkRVales, 0, 8)
        Me.TableLayoutPanel24.Controls.Add(Me.chkCapturaVales, 0, 7)
        Me.TableLayoutPanel24.Controls.Add(Me.chkGenerales, 0, 7)
        Me.TableLayoutPanel24.Controls.Add(Me.chkClVales, 0, 5)
        Me.TableLayoutPanel24.Controls.Add(Me.chkConfig, 0, 5)
        Me.TableLayoutPanel24.Controls.Add(Me.chkfacGas, 0, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.chkcrearcli, 1, 4)
        Me.TableLayoutPanel24.Controls.Add(Me.chkfacadi, 0, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.chkmodcli, 1, 3)
        Me.TableLayoutPanel24.Controls.Add(Me.chkfacval, 0, 2)
        Me.TableLayoutPanel24.Controls.Add(Me.chkbuscli, 1, 2)
        Me.TableLayoutPanel24.Controls.Add(Me.chkbusfac, 0, 3)
        Me.TableLayoutPanel24.Controls.Add(Me.chkimpfac, 1, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.chkcanfac, 0, 4)
        Me.TableLayoutPanel24.Controls.Add(Me.chkreefac, 1, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.chkManual, 0, 6)
        Me.TableLayoutPanel24.Controls.Add(Me.chkReportes, 1, 6)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(3, 22)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 9
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(657, 357)
        Me.TableLayoutPanel24.TabIndex = 10
        '
        'chkReemite
        '
        Me.chkReemite.AutoSize = True
        Me.chkReemite.Location = New System.Drawing.Point(3, 243)
        Me.chkReemite.Name = "chkReemite"
        Me.chkReemite.Size = New System.Drawing.Size(139, 24)
        Me.chkReemite.TabIndex = 17
        Me.chkReemite.Text = "ReEmitir Facturas"
        Me.chkReemite.UseVisualStyleBackColor = True
        '
        'chkRVales
        '
        Me.chkRVales.AutoSize = True
        Me.chkRVales.Location = New System.Drawing.Point(188, 243)
        Me.chkRVales.Name = "chkRVales"
        Me.chkRVales.Size = New System.Drawing.Size(238, 24)
        Me.chkRVales.TabIndex = 16
        Me.chkRVales.Text = "Reimprimir Vales (Solo Sistemas)"
        Me.chkRVales.UseVisualStyleBackColor = True
        '
        'chkCapturaVales
        '
        Me.chkCapturaVales.AutoSize = True
        Me.chkCapturaVales.Location = New System.Drawing.Point(3, 213)
        Me.chkCapturaVales.Name = "chkCapturaVales"
        Me.chkCapturaVales.Size = New System.Drawing.Size(114, 24)
        Me.chkCapturaVales.TabIndex = 15
        Me.chkCapturaVales.Text = "Captura Vales"
        Me.chkCapturaVales.UseVisualStyleBackColor = True
        '
        'chkGenerales
        '
        Me.chkGenerales.AutoSize = True
        Me.chkGenerales.Location = New System.Drawing.Point(188, 213)
        Me.chkGenerales.Name = "chkGenerales"
        Me.chkGenerales.Size = New System.Drawing.Size(149, 24)
        Me.chkGenerales.TabIndex = 14
        Me.chkGenerales.Text = "Reportes Generales"
        Me.chkGenerales.UseVisualStyleBackColor = True
        '
        'chkClVales
        '
        Me.chkClVales.AutoSize = True
        Me.chkClVales.Location = New System.Drawing.Point(188, 153)
        Me.chkClVales.Name = "chkClVales"
        Me.chkClVales.Size = New System.Drawing.Size(162, 24)
        Me.chkClVales.TabIndex = 11
        Me.chkClVales.Text = "Marcar Clientes Vales"
        Me.chkClVales.UseVisualStyleBackColor = True
        '
        'chkConfig
        '
        Me.chkConfig.AutoSize = True
        Me.chkConfig.Location = New System.Drawing.Point(3, 153)
        Me.chkConfig.Name = "chkConfig"
        Me.chkConfig.Size = New System.Drawing.Size(179, 24)
        Me.chkConfig.TabIndex = 10
        Me.chkConfig.Text = "Configuracion Permisos"
        Me.chkConfig.UseVisualStyleBackColor = True
        '
        'chkfacGas
        '
        Me.chkfacGas.AutoSize = True
        Me.chkfacGas.Location = New System.Drawing.Point(3, 3)
        Me.chkfacGas.Name = "chkfacGas"
        Me.chkfacGas.Size = New System.Drawing.Size(177, 24)
        Me.chkfacGas.TabIndex = 0
        Me.chkfacGas.Text = "Crear Facturas Gasolina"
        Me.chkfacGas.UseVisualStyleBackColor = True
        '
        'chkcrearcli
        '
        Me.chkcrearcli.AutoSize = True
        Me.chkcrearcli.Location = New System.Drawing.Point(188, 123)
        Me.chkcrearcli.Name = "chkcrearcli"
        Me.chkcrearcli.Size = New System.Drawing.Size(115, 24)
        Me.chkcrearcli.TabIndex = 9
        Me.chkcrearcli.Text = "Crear Clientes"
        Me.chkcrearcli.UseVisualStyleBackColor = True
        '
        'chkfacadi
        '
        Me.chkfacadi.AutoSize = True
        Me.chkfacadi.Location = New System.Drawing.Point(3, 33)
        Me.chkfacadi.Name = "chkfacadi"
        Me.chkfacadi.Size = New System.Drawing.Size(173, 24)
        Me.chkfacadi.TabIndex = 1
        Me.chkfacadi.Text = "Crear Facturas Aditivos"
        Me.chkfacadi.UseVisualStyleBackColor = True
        '
        'chkmodcli
        '
        Me.chkmodcli.AutoSize = True
        Me.chkmodcli.Location = New System.Drawing.Point(188, 93)
        Me.chkmodcli.Name = "chkmodcli"
        Me.chkmodcli.Size = New System.Drawing.Size(140, 24)
        Me.chkmodcli.TabIndex = 8
        Me.chkmodcli.Text = "Modificar Clientes"
        Me.chkmodcli.UseVisualStyleBackColor = True
        '
        'chkfacval
        '
        Me.chkfacval.AutoSize = True
        Me.chkfacval.Location = New System.Drawing.Point(3, 63)
        Me.chkfacval.Name = "chkfacval"
        Me.chkfacval.Size = New System.Drawing.Size(156, 24)
        Me.chkfacval.TabIndex = 2
        Me.chkfacval.Text = "Crear Facturas Vales"
        Me.chkfacval.UseVisualStyleBackColor = True
        '
        'chkbuscli
        '
        Me.chkbuscli.AutoSize = True
        Me.chkbuscli.Location = New System.Drawing.Point(188, 63)
        Me.chkbuscli.Name = "chkbuscli"
        Me.chkbuscli.Size = New System.Drawing.Size(125, 24)
        Me.chkbuscli.TabIndex = 7
        Me.chkbuscli.Text = "Buscar Clientes"
        Me.chkbuscli.UseVisualStyleBackColor = True
        '
        'chkbusfac
        '
        Me.chkbusfac.AutoSize = True
        Me.chkbusfac.Location = New System.Drawing.Point(3, 93)
        Me.chkbusfac.Name = "chkbusfac"
        Me.chkbusfac.Size = New System.Drawing.Size(128, 24)
        Me.chkbusfac.TabIndex = 3
        Me.chkbusfac.Text = "Buscar Facturas"
        Me.chkbusfac.UseVisualStyleBackColor = True
        '
        'chkimpfac
        '
        Me.chkimpfac.AutoSize = True
        Me.chkimpfac.Location = New System.Drawing.Point(188, 33)
        Me.chkimpfac.Name = "chkimpfac"
        Me.chkimpfac.Size = New System.Drawing.Size(139, 24)
        Me.chkimpfac.TabIndex = 6
        Me.chkimpfac.Text = "Imprimir Facturas"
        Me.chkimpfac.UseVisualStyleBackColor = True
        '
        'chkcanfac
        '
        Me.chkcanfac.AutoSize = True
        Me.chkcanfac.Location = New System.Drawing.Point(3, 123)
        Me.chkcanfac.Name = "chkcanfac"
        Me.chkcanfac.Size = New System.Drawing.Size(139, 24)
        Me.chkcanfac.TabIndex = 4
        Me.chkcanfac.Text = "Cancelar Facturas"
        Me.chkcanfac.UseVisualStyleBackColor = True
        '
        'chkreefac
        '
        Me.chkreefac.AutoSize = True
        Me.chkreefac.Location = New System.Drawing.Point(188, 3)
        Me.chkreefac.Name = "chkreefac"
        Me.chkreefac.Size = New System.Drawing.Size(139, 24)
        Me.chkreefac.TabIndex = 5
        Me.chkreefac.Text = "Reenviar Facturas"
        Me.chkreefac.UseVisualStyleBackColor = True
        '
        'chkManual
        '
        Me.chkManual.AutoSize = True
        Me.chkManual.Location = New System.Drawing.Point(3, 183)
        Me.chkManual.Name = "chkManual"
        Me.chkManual.Size = New System.Drawing.Size(167, 24)
        Me.chkManual.TabIndex = 13
        Me.chkManual.Text = "Crear Facturas Manual"
        Me.chkManual.UseVisualStyleBackColor = True
        '
        'chkReportes
        '
        Me.chkReportes.AutoSize = True
        Me.chkReportes.Location = New System.Drawing.Point(188, 183)
        Me.chkReportes.Name = "chkReportes"
        Me.chkReportes.Size = New System.Drawing.Size(83, 24)
        Me.chkReportes.TabIndex = 12
        Me.chkReportes.Text = "Reportes"
        Me.chkReportes.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.tvEstaciones)
        Me.GroupBox22.Controls.Add(Me.Button4)
        Me.GroupBox22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox22.Location = New System.Drawing.Point(3, 35)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(366, 382)
        Me.GroupBox22.TabIndex = 0
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Estaciones Permitidas"
        '
        'tvEstaciones
        '
        Me.tvEstaciones.CheckBoxes = True
        Me.tvEstaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvEstaciones.Location = New System.Drawing.Point(3, 22)
        Me.tvEstaciones.Name = "tvEstaciones"
        Me.tvEstaciones.Size = New System.Drawing.Size(360, 330)
        Me.tvEstaciones.TabIndex = 0
        '
        'Button4
        '
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button4.Location = New System.Drawing.Point(3, 352)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(360, 27)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Marcar/Desmarcar Todo"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(308, 6)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(61, 20)
        Me.Label53.TabIndex = 2
        Me.Label53.Text = "Usuario:"
        '
        'txtUsuarioConfig
        '
        Me.txtUsuarioConfig.Location = New System.Drawing.Point(375, 3)
        Me.txtUsuarioConfig.Name = "txtUsuarioConfig"
        Me.txtUsuarioConfig.Size = New System.Drawing.Size(256, 26)
        Me.txtUsuarioConfig.TabIndex = 3
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel15)
        Me.TabPage6.Location = New System.Drawing.Point(4, 29)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Aditivos"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel15.ColumnCount = 2
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.TableLayoutPanel16, 0, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.CtrDatos2, 0, 0)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 2
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(1053, 605)
        Me.TableLayoutPanel15.TabIndex = 1
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 4
        Me.TableLayoutPanel15.SetColumnSpan(Me.TableLayoutPanel16, 2)
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.90323!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 87.09677!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel16.Controls.Add(Me.lblTotalL, 3, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Label19, 2, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.dgLubricantes, 0, 1)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(3, 273)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 2
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(1047, 329)
        Me.TableLayoutPanel16.TabIndex = 3
        '
        'lblTotalL
        '
        Me.lblTotalL.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotalL.AutoSize = True
        Me.lblTotalL.Location = New System.Drawing.Point(1009, 0)
        Me.lblTotalL.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTotalL.Name = "lblTotalL"
        Me.lblTotalL.Size = New System.Drawing.Size(34, 20)
        Me.lblTotalL.TabIndex = 107
        Me.lblTotalL.Text = "0.00"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(904, 0)
        Me.Label19.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(105, 20)
        Me.Label19.TabIndex = 106
        Me.Label19.Text = "Total Factura: $"
        '
        'dgLubricantes
        '
        Me.dgLubricantes.BackgroundColor = System.Drawing.Color.White
        Me.dgLubricantes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgLubricantes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNumero, Me.colFecha, Me.colTipo, Me.colUnidad, Me.colCantidad, Me.colPrecio, Me.colIva, Me.colMontoIva, Me.colSubTotal, Me.colTotal})
        Me.TableLayoutPanel16.SetColumnSpan(Me.dgLubricantes, 4)
        Me.dgLubricantes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgLubricantes.Location = New System.Drawing.Point(3, 23)
        Me.dgLubricantes.Name = "dgLubricantes"
        Me.dgLubricantes.Size = New System.Drawing.Size(1041, 303)
        Me.dgLubricantes.TabIndex = 108
        '
        'colNumero
        '
        Me.colNumero.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colNumero.DefaultCellStyle = DataGridViewCellStyle1
        Me.colNumero.HeaderText = "Numero"
        Me.colNumero.Name = "colNumero"
        Me.colNumero.ReadOnly = True
        Me.colNumero.Width = 83
        '
        'colFecha
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colFecha.DefaultCellStyle = DataGridViewCellStyle2
        Me.colFecha.HeaderText = "Fecha"
        Me.colFecha.Name = "colFecha"
        Me.colFecha.ReadOnly = True
        '
        'colTipo
        '
        Me.colTipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colTipo.HeaderText = "Descripcion"
        Me.colTipo.Items.AddRange(New Object() {"Aditivos", "Lubricantes"})
        Me.colTipo.Name = "colTipo"
        Me.colTipo.Width = 120
        '
        'colUnidad
        '
        Me.colUnidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colUnidad.DefaultCellStyle = DataGridViewCellStyle3
        Me.colUnidad.HeaderText = "Unidad"
        Me.colUnidad.Name = "colUnidad"
        Me.colUnidad.ReadOnly = True
        Me.colUnidad.Width = 78
        '
        'colCantidad
        '
        Me.colCantidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colCantidad.HeaderText = "Cantidad"
        Me.colCantidad.Name = "colCantidad"
        Me.colCantidad.Width = 89
        '
        'colPrecio
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colPrecio.DefaultCellStyle = DataGridViewCellStyle4
        Me.colPrecio.HeaderText = "Precio U."
        Me.colPrecio.Name = "colPrecio"
        Me.colPrecio.ReadOnly = True
        '
        'colIva
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colIva.DefaultCellStyle = DataGridViewCellStyle5
        Me.colIva.HeaderText = "IVA"
        Me.colIva.Name = "colIva"
        Me.colIva.ReadOnly = True
        '
        'colMontoIva
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colMontoIva.DefaultCellStyle = DataGridViewCellStyle6
        Me.colMontoIva.HeaderText = "Monto IVA"
        Me.colMontoIva.Name = "colMontoIva"
        Me.colMontoIva.ReadOnly = True
        '
        'colSubTotal
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colSubTotal.DefaultCellStyle = DataGridViewCellStyle7
        Me.colSubTotal.HeaderText = "SubTotal"
        Me.colSubTotal.Name = "colSubTotal"
        Me.colSubTotal.ReadOnly = True
        '
        'colTotal
        '
        Me.colTotal.HeaderText = "Total"
        Me.colTotal.Name = "colTotal"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.TableLayoutPanel19)
        Me.TabPage7.Location = New System.Drawing.Point(4, 29)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Vales"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel19.ColumnCount = 2
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.TableLayoutPanel17, 0, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.CtrDatos3, 0, 0)
        Me.TableLayoutPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RowCount = 2
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(1053, 605)
        Me.TableLayoutPanel19.TabIndex = 2
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 10
        Me.TableLayoutPanel19.SetColumnSpan(Me.TableLayoutPanel17, 2)
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel17.Controls.Add(Me.dgVales, 0, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.Label44, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.txtFI, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.txtFF, 3, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label51, 2, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label10, 3, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.lblComision, 2, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.Label45, 1, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.lblTotalComision, 4, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.Label12, 5, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.lblTotalV, 6, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.Label31, 4, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.ComboBox1, 5, 0)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(3, 281)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 3
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(1047, 321)
        Me.TableLayoutPanel17.TabIndex = 7
        '
        'dgVales
        '
        Me.dgVales.AllowUserToAddRows = False
        Me.dgVales.AllowUserToDeleteRows = False
        Me.dgVales.BackgroundColor = System.Drawing.Color.White
        Me.dgVales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FechaVales, Me.colPrecioReal, Me.CantidadVales, Me.NumeroVales, Me.DescripcionVales, Me.UnidadVales, Me.PrecioVales, Me.IVAVales, Me.MontoVales, Me.SubTotalVales, Me.TotalVales, Me.PrecioGasolina, Me.colIEPS})
        Me.TableLayoutPanel17.SetColumnSpan(Me.dgVales, 10)
        Me.dgVales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgVales.Location = New System.Drawing.Point(3, 57)
        Me.dgVales.MultiSelect = False
        Me.dgVales.Name = "dgVales"
        Me.dgVales.RowHeadersVisible = False
        Me.dgVales.Size = New System.Drawing.Size(1041, 261)
        Me.dgVales.TabIndex = 108
        '
        'FechaVales
        '
        Me.FechaVales.HeaderText = "Fecha"
        Me.FechaVales.Name = "FechaVales"
        Me.FechaVales.ReadOnly = True
        Me.FechaVales.Visible = False
        '
        'colPrecioReal
        '
        Me.colPrecioReal.HeaderText = "Precio R"
        Me.colPrecioReal.Name = "colPrecioReal"
        Me.colPrecioReal.ReadOnly = True
        Me.colPrecioReal.Visible = False
        '
        'CantidadVales
        '
        Me.CantidadVales.HeaderText = "Cantidad"
        Me.CantidadVales.Name = "CantidadVales"
        '
        'NumeroVales
        '
        Me.NumeroVales.HeaderText = "Numero"
        Me.NumeroVales.Name = "NumeroVales"
        Me.NumeroVales.ReadOnly = True
        Me.NumeroVales.Visible = False
        '
        'DescripcionVales
        '
        Me.DescripcionVales.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DescripcionVales.HeaderText = "Descripcion"
        Me.DescripcionVales.Name = "DescripcionVales"
        Me.DescripcionVales.ReadOnly = True
        Me.DescripcionVales.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DescripcionVales.Width = 350
        '
        'UnidadVales
        '
        Me.UnidadVales.HeaderText = "Unidad"
        Me.UnidadVales.Name = "UnidadVales"
        Me.UnidadVales.ReadOnly = True
        Me.UnidadVales.Visible = False
        '
        'PrecioVales
        '
        Me.PrecioVales.HeaderText = "Precio U."
        Me.PrecioVales.Name = "PrecioVales"
        Me.PrecioVales.ReadOnly = True
        Me.PrecioVales.Visible = False
        '
        'IVAVales
        '
        Me.IVAVales.HeaderText = "IVA"
        Me.IVAVales.Name = "IVAVales"
        Me.IVAVales.ReadOnly = True
        Me.IVAVales.Visible = False
        '
        'MontoVales
        '
        Me.MontoVales.HeaderText = "Monto IVA"
        Me.MontoVales.Name = "MontoVales"
        Me.MontoVales.ReadOnly = True
        Me.MontoVales.Visible = False
        '
        'SubTotalVales
        '
        Me.SubTotalVales.HeaderText = "SubTotal"
        Me.SubTotalVales.Name = "SubTotalVales"
        Me.SubTotalVales.ReadOnly = True
        Me.SubTotalVales.Visible = False
        '
        'TotalVales
        '
        Me.TotalVales.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.TotalVales.HeaderText = "Total"
        Me.TotalVales.Name = "TotalVales"
        Me.TotalVales.ReadOnly = True
        Me.TotalVales.Width = 65
        '
        'PrecioGasolina
        '
        Me.PrecioGasolina.HeaderText = "Precio Gas"
        Me.PrecioGasolina.Name = "PrecioGasolina"
        Me.PrecioGasolina.ReadOnly = True
        Me.PrecioGasolina.Visible = False
        '
        'colIEPS
        '
        Me.colIEPS.HeaderText = "IEPS"
        Me.colIEPS.Name = "colIEPS"
        Me.colIEPS.ReadOnly = True
        Me.colIEPS.Visible = False
        '
        'Label44
        '
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(3, 7)
        Me.Label44.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(67, 20)
        Me.Label44.TabIndex = 109
        Me.Label44.Text = "F. Inicial:"
        '
        'txtFI
        '
        Me.txtFI.Enabled = False
        Me.txtFI.Location = New System.Drawing.Point(73, 3)
        Me.txtFI.Name = "txtFI"
        Me.txtFI.Size = New System.Drawing.Size(92, 26)
        Me.txtFI.TabIndex = 111
        Me.ToolTip1.SetToolTip(Me.txtFI, "Folio Fisico Inicial")
        '
        'txtFF
        '
        Me.txtFF.Enabled = False
        Me.txtFF.Location = New System.Drawing.Point(236, 3)
        Me.txtFF.Name = "txtFF"
        Me.txtFF.Size = New System.Drawing.Size(92, 26)
        Me.txtFF.TabIndex = 112
        Me.ToolTip1.SetToolTip(Me.txtFF, "Folio Fisico Final")
        '
        'Label51
        '
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(173, 7)
        Me.Label51.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(60, 20)
        Me.Label51.TabIndex = 110
        Me.Label51.Text = "F. Final:"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(247, 34)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 20)
        Me.Label10.TabIndex = 113
        Me.Label10.Text = "Comision: $"
        '
        'lblComision
        '
        Me.lblComision.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblComision.AutoSize = True
        Me.lblComision.Location = New System.Drawing.Point(170, 34)
        Me.lblComision.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblComision.Name = "lblComision"
        Me.lblComision.Size = New System.Drawing.Size(34, 20)
        Me.lblComision.TabIndex = 116
        Me.lblComision.Text = "0.00"
        '
        'Label45
        '
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(73, 34)
        Me.Label45.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(97, 20)
        Me.Label45.TabIndex = 106
        Me.Label45.Text = "Comision Cte:"
        '
        'lblTotalComision
        '
        Me.lblTotalComision.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotalComision.AutoSize = True
        Me.lblTotalComision.Location = New System.Drawing.Point(331, 34)
        Me.lblTotalComision.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTotalComision.Name = "lblTotalComision"
        Me.lblTotalComision.Size = New System.Drawing.Size(34, 20)
        Me.lblTotalComision.TabIndex = 114
        Me.lblTotalComision.Text = "0.00"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(512, 34)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 20)
        Me.Label12.TabIndex = 115
        Me.Label12.Text = "Total: $"
        '
        'lblTotalV
        '
        Me.lblTotalV.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotalV.AutoSize = True
        Me.lblTotalV.Location = New System.Drawing.Point(567, 34)
        Me.lblTotalV.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTotalV.Name = "lblTotalV"
        Me.lblTotalV.Size = New System.Drawing.Size(34, 20)
        Me.lblTotalV.TabIndex = 107
        Me.lblTotalV.Text = "0.00"
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(334, 7)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 20)
        Me.Label31.TabIndex = 117
        Me.Label31.Text = "Producto:"
        Me.Label31.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"PREMIUM", "MAGNA", "DIESEL"})
        Me.ComboBox1.Location = New System.Drawing.Point(410, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(154, 28)
        Me.ComboBox1.TabIndex = 118
        Me.ComboBox1.Text = "MAGNA"
        Me.ComboBox1.Visible = False
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.lblMensaje)
        Me.TabPage8.Location = New System.Drawing.Point(4, 29)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Inicio"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'lblMensaje
        '
        Me.lblMensaje.BackColor = System.Drawing.Color.White
        Me.lblMensaje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMensaje.Font = New System.Drawing.Font("Arial Narrow", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMensaje.Location = New System.Drawing.Point(3, 3)
        Me.lblMensaje.Name = "lblMensaje"
        Me.lblMensaje.Size = New System.Drawing.Size(1053, 605)
        Me.lblMensaje.TabIndex = 0
        Me.lblMensaje.Text = "Usted no cuenta con permisos para ver ninguna pantalla de este modulo, Por favor " & _
    "contacte con un administrador para revisar sus permisos."
        Me.lblMensaje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.TableLayoutPanel22)
        Me.TabPage10.Location = New System.Drawing.Point(4, 29)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage10.TabIndex = 8
        Me.TabPage10.Text = "Reportes Generales"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel22.ColumnCount = 4
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel22.Controls.Add(Me.Label61, 1, 1)
        Me.TableLayoutPanel22.Controls.Add(Me.cmbzonaRFC, 2, 1)
        Me.TableLayoutPanel22.Controls.Add(Me.RgGrid1, 1, 2)
        Me.TableLayoutPanel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 3
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(1059, 611)
        Me.TableLayoutPanel22.TabIndex = 0
        '
        'Label61
        '
        Me.Label61.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(23, 27)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(140, 20)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "Zona (RFC Empresa):"
        '
        'cmbzonaRFC
        '
        Me.cmbzonaRFC.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbzonaRFC.FormattingEnabled = True
        Me.cmbzonaRFC.Items.AddRange(New Object() {"TODAS", "ONO9507278T4", "ESA930602UV1", "ESE930624B79", "ESP0612185S9"})
        Me.cmbzonaRFC.Location = New System.Drawing.Point(169, 23)
        Me.cmbzonaRFC.Name = "cmbzonaRFC"
        Me.cmbzonaRFC.Size = New System.Drawing.Size(310, 28)
        Me.cmbzonaRFC.TabIndex = 1
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage11.Location = New System.Drawing.Point(4, 29)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage11.TabIndex = 9
        Me.TabPage11.Text = "Manual"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel8, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.CtrDatos4, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 2
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(1059, 611)
        Me.TableLayoutPanel7.TabIndex = 2
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel7.SetColumnSpan(Me.TableLayoutPanel8, 2)
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.90323!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 87.09677!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.Controls.Add(Me.Label2, 3, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label9, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.dgManual, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 281)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(1053, 327)
        Me.TableLayoutPanel8.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(1015, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 20)
        Me.Label2.TabIndex = 107
        Me.Label2.Text = "0.00"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(910, 0)
        Me.Label9.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 20)
        Me.Label9.TabIndex = 106
        Me.Label9.Text = "Total Factura: $"
        '
        'dgManual
        '
        Me.dgManual.BackgroundColor = System.Drawing.Color.White
        Me.dgManual.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgManual.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNumero1, Me.colFecha1, Me.colDescripcion1, Me.colUnidad1, Me.colCantidad1, Me.colPrecio1, Me.colIVA1, Me.colMonto1, Me.colSubtotal1, Me.colTotal1, Me.colPrecio2})
        Me.TableLayoutPanel8.SetColumnSpan(Me.dgManual, 4)
        Me.dgManual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgManual.Location = New System.Drawing.Point(3, 23)
        Me.dgManual.Name = "dgManual"
        Me.dgManual.Size = New System.Drawing.Size(1047, 301)
        Me.dgManual.TabIndex = 108
        '
        'colNumero1
        '
        Me.colNumero1.HeaderText = "Transaccion"
        Me.colNumero1.Name = "colNumero1"
        '
        'colFecha1
        '
        DataGridViewCellStyle8.Format = "yyyy-MM-dd"
        DataGridViewCellStyle8.NullValue = "1990-01-01"
        Me.colFecha1.DefaultCellStyle = DataGridViewCellStyle8
        Me.colFecha1.HeaderText = "Fecha"
        Me.colFecha1.Name = "colFecha1"
        Me.colFecha1.ReadOnly = True
        Me.colFecha1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colFecha1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colFecha1.ToolTipText = "Capture la Fecha con Formato Siguiente Año - Mes - Dia"
        '
        'colDescripcion1
        '
        Me.colDescripcion1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colDescripcion1.HeaderText = "Producto"
        Me.colDescripcion1.Items.AddRange(New Object() {"32012 - PREMIUM", "32011 - MAGNA", "34006 - DIESEL"})
        Me.colDescripcion1.Name = "colDescripcion1"
        Me.colDescripcion1.Width = 150
        '
        'colUnidad1
        '
        Me.colUnidad1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colUnidad1.DefaultCellStyle = DataGridViewCellStyle9
        Me.colUnidad1.HeaderText = "Unidad"
        Me.colUnidad1.Name = "colUnidad1"
        Me.colUnidad1.ReadOnly = True
        Me.colUnidad1.Width = 78
        '
        'colCantidad1
        '
        Me.colCantidad1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colCantidad1.HeaderText = "Cantidad"
        Me.colCantidad1.Name = "colCantidad1"
        Me.colCantidad1.Width = 89
        '
        'colPrecio1
        '
        Me.colPrecio1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colPrecio1.DefaultCellStyle = DataGridViewCellStyle10
        Me.colPrecio1.HeaderText = "Precio U."
        Me.colPrecio1.Name = "colPrecio1"
        Me.colPrecio1.ReadOnly = True
        Me.colPrecio1.Width = 91
        '
        'colIVA1
        '
        Me.colIVA1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colIVA1.DefaultCellStyle = DataGridViewCellStyle11
        Me.colIVA1.HeaderText = "IVA"
        Me.colIVA1.Name = "colIVA1"
        Me.colIVA1.ReadOnly = True
        Me.colIVA1.Width = 56
        '
        'colMonto1
        '
        Me.colMonto1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colMonto1.DefaultCellStyle = DataGridViewCellStyle12
        Me.colMonto1.HeaderText = "Monto IVA"
        Me.colMonto1.Name = "colMonto1"
        Me.colMonto1.ReadOnly = True
        Me.colMonto1.Width = 99
        '
        'colSubtotal1
        '
        Me.colSubtotal1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colSubtotal1.DefaultCellStyle = DataGridViewCellStyle13
        Me.colSubtotal1.HeaderText = "SubTotal"
        Me.colSubtotal1.Name = "colSubtotal1"
        Me.colSubtotal1.ReadOnly = True
        Me.colSubtotal1.Width = 90
        '
        'colTotal1
        '
        Me.colTotal1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colTotal1.DefaultCellStyle = DataGridViewCellStyle14
        Me.colTotal1.HeaderText = "Total"
        Me.colTotal1.Name = "colTotal1"
        Me.colTotal1.ReadOnly = True
        Me.colTotal1.Width = 65
        '
        'colPrecio2
        '
        Me.colPrecio2.HeaderText = "Precio"
        Me.colPrecio2.Name = "colPrecio2"
        Me.colPrecio2.ReadOnly = True
        Me.colPrecio2.Visible = False
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.White
        Me.TabPage12.Controls.Add(Me.TableLayoutPanel18)
        Me.TabPage12.Location = New System.Drawing.Point(4, 29)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage12.TabIndex = 10
        Me.TabPage12.Text = "CapturaVales"
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.ColumnCount = 3
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.dtpFecha, 1, 1)
        Me.TableLayoutPanel18.Controls.Add(Me.txtCodigoVale, 1, 2)
        Me.TableLayoutPanel18.Controls.Add(Me.Label11, 0, 2)
        Me.TableLayoutPanel18.Controls.Add(Me.Label30, 0, 1)
        Me.TableLayoutPanel18.Controls.Add(Me.Button1, 0, 3)
        Me.TableLayoutPanel18.Controls.Add(Me.GroupBox1, 1, 3)
        Me.TableLayoutPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 4
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(1053, 605)
        Me.TableLayoutPanel18.TabIndex = 1
        '
        'GroupBox2
        '
        Me.TableLayoutPanel18.SetColumnSpan(Me.GroupBox2, 2)
        Me.GroupBox2.Controls.Add(Me.cmbEstaciones)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.GroupBox2.Size = New System.Drawing.Size(850, 56)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Estacion"
        '
        'cmbEstaciones
        '
        Me.cmbEstaciones.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbEstaciones.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbEstaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbEstaciones.FormattingEnabled = True
        Me.cmbEstaciones.Location = New System.Drawing.Point(4, 25)
        Me.cmbEstaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbEstaciones.Name = "cmbEstaciones"
        Me.cmbEstaciones.Size = New System.Drawing.Size(842, 28)
        Me.cmbEstaciones.TabIndex = 100
        '
        'dtpFecha
        '
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(130, 59)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dtpFecha.Size = New System.Drawing.Size(270, 26)
        Me.dtpFecha.TabIndex = 8
        '
        'txtCodigoVale
        '
        Me.txtCodigoVale.Location = New System.Drawing.Point(130, 91)
        Me.txtCodigoVale.Name = "txtCodigoVale"
        Me.txtCodigoVale.Size = New System.Drawing.Size(270, 26)
        Me.txtCodigoVale.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(35, 94)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 20)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Codigo Vale:"
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(74, 62)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(50, 20)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Fecha:"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(3, 123)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(121, 32)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Consumir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ListBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(130, 123)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(270, 220)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vales Consumidos"
        '
        'ListBox2
        '
        Me.ListBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 20
        Me.ListBox2.Location = New System.Drawing.Point(3, 22)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(264, 195)
        Me.ListBox2.TabIndex = 0
        '
        'TabPage13
        '
        Me.TabPage13.BackColor = System.Drawing.Color.White
        Me.TabPage13.Controls.Add(Me.TableLayoutPanel20)
        Me.TabPage13.Location = New System.Drawing.Point(4, 29)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage13.TabIndex = 11
        Me.TabPage13.Text = "AVISO"
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.ColumnCount = 3
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.TableLayoutPanel21, 1, 1)
        Me.TableLayoutPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RowCount = 3
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(1053, 605)
        Me.TableLayoutPanel20.TabIndex = 0
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.ColumnCount = 2
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 191.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel21.Controls.Add(Me.picIcono, 0, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.lblAviso, 1, 0)
        Me.TableLayoutPanel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(38, 38)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RowCount = 1
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(977, 529)
        Me.TableLayoutPanel21.TabIndex = 0
        '
        'picIcono
        '
        Me.picIcono.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.picIcono.Location = New System.Drawing.Point(0, 175)
        Me.picIcono.Margin = New System.Windows.Forms.Padding(0)
        Me.picIcono.Name = "picIcono"
        Me.picIcono.Size = New System.Drawing.Size(191, 178)
        Me.picIcono.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIcono.TabIndex = 0
        Me.picIcono.TabStop = False
        '
        'lblAviso
        '
        Me.lblAviso.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAviso.AutoSize = True
        Me.lblAviso.Location = New System.Drawing.Point(194, 254)
        Me.lblAviso.Name = "lblAviso"
        Me.lblAviso.Size = New System.Drawing.Size(13, 20)
        Me.lblAviso.TabIndex = 1
        Me.lblAviso.Text = "."
        '
        'lblServidor
        '
        Me.lblServidor.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblServidor.AutoSize = True
        Me.lblServidor.Location = New System.Drawing.Point(330, 655)
        Me.lblServidor.Name = "lblServidor"
        Me.lblServidor.Size = New System.Drawing.Size(44, 13)
        Me.lblServidor.TabIndex = 4
        Me.lblServidor.Text = "servidor"
        '
        'lblping
        '
        Me.lblping.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblping.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblping.ImageIndex = 0
        Me.lblping.ImageList = Me.ImageList1
        Me.lblping.Location = New System.Drawing.Point(380, 650)
        Me.lblping.Name = "lblping"
        Me.lblping.Size = New System.Drawing.Size(78, 23)
        Me.lblping.TabIndex = 5
        Me.lblping.Text = "0 ms"
        Me.lblping.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "bullet_green.png")
        Me.ImageList1.Images.SetKeyName(1, "bullet_orange.png")
        Me.ImageList1.Images.SetKeyName(2, "bullet_red.png")
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 300000
        '
        'sfd
        '
        Me.sfd.DefaultExt = "CSV"
        Me.sfd.FileName = "Reporte.CSV"
        Me.sfd.Filter = "Archivos CSV|*.CSV"
        Me.sfd.RestoreDirectory = True
        Me.sfd.Title = "Exportar a..."
        '
        'backConsultaFacturas
        '
        Me.backConsultaFacturas.WorkerReportsProgress = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 5000
        '
        'CtrDatos1
        '
        Me.CtrDatos1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel3.SetColumnSpan(Me.CtrDatos1, 2)
        Me.CtrDatos1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtrDatos1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CtrDatos1.Location = New System.Drawing.Point(0, 0)
        Me.CtrDatos1.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrDatos1.Name = "CtrDatos1"
        Me.CtrDatos1.PermisoAgregarFactura = False
        Me.CtrDatos1.Size = New System.Drawing.Size(1053, 271)
        Me.CtrDatos1.TabIndex = 4
        '
        'CtrDatos2
        '
        Me.CtrDatos2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel15.SetColumnSpan(Me.CtrDatos2, 2)
        Me.CtrDatos2.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtrDatos2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CtrDatos2.Location = New System.Drawing.Point(0, 0)
        Me.CtrDatos2.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrDatos2.Name = "CtrDatos2"
        Me.CtrDatos2.PermisoAgregarFactura = False
        Me.CtrDatos2.Size = New System.Drawing.Size(1053, 270)
        Me.CtrDatos2.TabIndex = 4
        '
        'CtrDatos3
        '
        Me.CtrDatos3.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel19.SetColumnSpan(Me.CtrDatos3, 2)
        Me.CtrDatos3.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtrDatos3.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CtrDatos3.Location = New System.Drawing.Point(0, 0)
        Me.CtrDatos3.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrDatos3.Name = "CtrDatos3"
        Me.CtrDatos3.PermisoAgregarFactura = False
        Me.CtrDatos3.Size = New System.Drawing.Size(1053, 278)
        Me.CtrDatos3.TabIndex = 4
        '
        'RgGrid1
        '
        Me.RgGrid1.CollapseIcon = Nothing
        Me.RgGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel22.SetColumnSpan(Me.RgGrid1, 3)
        Me.RgGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RgGrid1.ExpandIcon = Nothing
        Me.RgGrid1.Location = New System.Drawing.Point(23, 57)
        Me.RgGrid1.Name = "RgGrid1"
        Me.RgGrid1.Size = New System.Drawing.Size(1033, 551)
        Me.RgGrid1.TabIndex = 2
        '
        'CtrDatos4
        '
        Me.CtrDatos4.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel7.SetColumnSpan(Me.CtrDatos4, 2)
        Me.CtrDatos4.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtrDatos4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CtrDatos4.Location = New System.Drawing.Point(0, 0)
        Me.CtrDatos4.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrDatos4.Name = "CtrDatos4"
        Me.CtrDatos4.PermisoAgregarFactura = False
        Me.CtrDatos4.Size = New System.Drawing.Size(1059, 278)
        Me.CtrDatos4.TabIndex = 4
        '
        'TabPage14
        '
        Me.TabPage14.BackColor = System.Drawing.Color.White
        Me.TabPage14.Controls.Add(Me.TableLayoutPanel11)
        Me.TabPage14.Location = New System.Drawing.Point(4, 29)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(1059, 611)
        Me.TabPage14.TabIndex = 12
        Me.TabPage14.Text = "ValesManual"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.TableLayoutPanel12, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.CtrDatos5, 0, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(1053, 605)
        Me.TableLayoutPanel11.TabIndex = 3
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 10
        Me.TableLayoutPanel11.SetColumnSpan(Me.TableLayoutPanel12, 2)
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.Controls.Add(Me.dgValesManual, 0, 2)
        Me.TableLayoutPanel12.Controls.Add(Me.Label21, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.txtFIManual, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.txtFFManual, 3, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label22, 2, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label23, 3, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.lblComisionManual, 2, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label32, 1, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.lblTotalComisionManual, 4, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label41, 5, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.lblTotalVManual, 6, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label46, 4, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.ComboBox2, 5, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(3, 281)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 3
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(1047, 321)
        Me.TableLayoutPanel12.TabIndex = 7
        '
        'dgValesManual
        '
        Me.dgValesManual.AllowUserToAddRows = False
        Me.dgValesManual.AllowUserToDeleteRows = False
        Me.dgValesManual.BackgroundColor = System.Drawing.Color.White
        Me.dgValesManual.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgValesManual.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FechaValesManual, Me.colPrecioRealManual, Me.CantidadValesManual, Me.NumeroValesManual, Me.DescripcionValesManual, Me.UnidadValesManual, Me.PrecioValesManual, Me.IVAValesManual, Me.MontoValesManual, Me.SubTotalValesManual, Me.TotalValesManual, Me.PrecioGasolinaManual, Me.colIEPSManual})
        Me.TableLayoutPanel12.SetColumnSpan(Me.dgValesManual, 10)
        Me.dgValesManual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgValesManual.Location = New System.Drawing.Point(3, 57)
        Me.dgValesManual.MultiSelect = False
        Me.dgValesManual.Name = "dgValesManual"
        Me.dgValesManual.RowHeadersVisible = False
        Me.dgValesManual.Size = New System.Drawing.Size(1041, 261)
        Me.dgValesManual.TabIndex = 108
        '
        'FechaValesManual
        '
        Me.FechaValesManual.HeaderText = "Fecha"
        Me.FechaValesManual.Name = "FechaValesManual"
        Me.FechaValesManual.ReadOnly = True
        Me.FechaValesManual.Visible = False
        '
        'colPrecioRealManual
        '
        Me.colPrecioRealManual.HeaderText = "Precio R"
        Me.colPrecioRealManual.Name = "colPrecioRealManual"
        Me.colPrecioRealManual.ReadOnly = True
        Me.colPrecioRealManual.Visible = False
        '
        'CantidadValesManual
        '
        Me.CantidadValesManual.HeaderText = "Cantidad"
        Me.CantidadValesManual.Name = "CantidadValesManual"
        '
        'NumeroValesManual
        '
        Me.NumeroValesManual.HeaderText = "Numero"
        Me.NumeroValesManual.Name = "NumeroValesManual"
        Me.NumeroValesManual.ReadOnly = True
        Me.NumeroValesManual.Visible = False
        '
        'DescripcionValesManual
        '
        Me.DescripcionValesManual.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DescripcionValesManual.HeaderText = "Descripcion"
        Me.DescripcionValesManual.Name = "DescripcionValesManual"
        Me.DescripcionValesManual.ReadOnly = True
        Me.DescripcionValesManual.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DescripcionValesManual.Width = 350
        '
        'UnidadValesManual
        '
        Me.UnidadValesManual.HeaderText = "Unidad"
        Me.UnidadValesManual.Name = "UnidadValesManual"
        Me.UnidadValesManual.ReadOnly = True
        Me.UnidadValesManual.Visible = False
        '
        'PrecioValesManual
        '
        Me.PrecioValesManual.HeaderText = "Precio U."
        Me.PrecioValesManual.Name = "PrecioValesManual"
        Me.PrecioValesManual.ReadOnly = True
        Me.PrecioValesManual.Visible = False
        '
        'IVAValesManual
        '
        Me.IVAValesManual.HeaderText = "IVA"
        Me.IVAValesManual.Name = "IVAValesManual"
        Me.IVAValesManual.ReadOnly = True
        Me.IVAValesManual.Visible = False
        '
        'MontoValesManual
        '
        Me.MontoValesManual.HeaderText = "Monto IVA"
        Me.MontoValesManual.Name = "MontoValesManual"
        Me.MontoValesManual.ReadOnly = True
        Me.MontoValesManual.Visible = False
        '
        'SubTotalValesManual
        '
        Me.SubTotalValesManual.HeaderText = "SubTotal"
        Me.SubTotalValesManual.Name = "SubTotalValesManual"
        Me.SubTotalValesManual.ReadOnly = True
        Me.SubTotalValesManual.Visible = False
        '
        'TotalValesManual
        '
        Me.TotalValesManual.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.TotalValesManual.HeaderText = "Total"
        Me.TotalValesManual.Name = "TotalValesManual"
        Me.TotalValesManual.ReadOnly = True
        Me.TotalValesManual.Width = 65
        '
        'PrecioGasolinaManual
        '
        Me.PrecioGasolinaManual.HeaderText = "Precio Gas"
        Me.PrecioGasolinaManual.Name = "PrecioGasolinaManual"
        Me.PrecioGasolinaManual.ReadOnly = True
        Me.PrecioGasolinaManual.Visible = False
        '
        'colIEPSManual
        '
        Me.colIEPSManual.HeaderText = "IEPS"
        Me.colIEPSManual.Name = "colIEPSManual"
        Me.colIEPSManual.ReadOnly = True
        Me.colIEPSManual.Visible = False
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(3, 7)
        Me.Label21.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(67, 20)
        Me.Label21.TabIndex = 109
        Me.Label21.Text = "F. Inicial:"
        '
        'txtFIManual
        '
        Me.txtFIManual.Enabled = False
        Me.txtFIManual.Location = New System.Drawing.Point(73, 3)
        Me.txtFIManual.Name = "txtFIManual"
        Me.txtFIManual.Size = New System.Drawing.Size(92, 26)
        Me.txtFIManual.TabIndex = 111
        Me.ToolTip1.SetToolTip(Me.txtFIManual, "Folio Fisico Inicial")
        '
        'txtFFManual
        '
        Me.txtFFManual.Enabled = False
        Me.txtFFManual.Location = New System.Drawing.Point(236, 3)
        Me.txtFFManual.Name = "txtFFManual"
        Me.txtFFManual.Size = New System.Drawing.Size(92, 26)
        Me.txtFFManual.TabIndex = 112
        Me.ToolTip1.SetToolTip(Me.txtFFManual, "Folio Fisico Final")
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(173, 7)
        Me.Label22.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 20)
        Me.Label22.TabIndex = 110
        Me.Label22.Text = "F. Final:"
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(247, 34)
        Me.Label23.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 20)
        Me.Label23.TabIndex = 113
        Me.Label23.Text = "Comision: $"
        '
        'lblComisionManual
        '
        Me.lblComisionManual.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblComisionManual.AutoSize = True
        Me.lblComisionManual.Location = New System.Drawing.Point(170, 34)
        Me.lblComisionManual.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblComisionManual.Name = "lblComisionManual"
        Me.lblComisionManual.Size = New System.Drawing.Size(34, 20)
        Me.lblComisionManual.TabIndex = 116
        Me.lblComisionManual.Text = "0.00"
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(73, 34)
        Me.Label32.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(97, 20)
        Me.Label32.TabIndex = 106
        Me.Label32.Text = "Comision Cte:"
        '
        'lblTotalComisionManual
        '
        Me.lblTotalComisionManual.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotalComisionManual.AutoSize = True
        Me.lblTotalComisionManual.Location = New System.Drawing.Point(331, 34)
        Me.lblTotalComisionManual.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTotalComisionManual.Name = "lblTotalComisionManual"
        Me.lblTotalComisionManual.Size = New System.Drawing.Size(34, 20)
        Me.lblTotalComisionManual.TabIndex = 114
        Me.lblTotalComisionManual.Text = "0.00"
        '
        'Label41
        '
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(512, 34)
        Me.Label41.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(55, 20)
        Me.Label41.TabIndex = 115
        Me.Label41.Text = "Total: $"
        '
        'lblTotalVManual
        '
        Me.lblTotalVManual.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotalVManual.AutoSize = True
        Me.lblTotalVManual.Location = New System.Drawing.Point(567, 34)
        Me.lblTotalVManual.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTotalVManual.Name = "lblTotalVManual"
        Me.lblTotalVManual.Size = New System.Drawing.Size(34, 20)
        Me.lblTotalVManual.TabIndex = 107
        Me.lblTotalVManual.Text = "0.00"
        '
        'Label46
        '
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(334, 7)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(70, 20)
        Me.Label46.TabIndex = 117
        Me.Label46.Text = "Producto:"
        Me.Label46.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"PREMIUM", "MAGNA", "DIESEL"})
        Me.ComboBox2.Location = New System.Drawing.Point(410, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(154, 28)
        Me.ComboBox2.TabIndex = 118
        Me.ComboBox2.Text = "MAGNA"
        Me.ComboBox2.Visible = False
        '
        'CtrDatos5
        '
        Me.CtrDatos5.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel11.SetColumnSpan(Me.CtrDatos5, 2)
        Me.CtrDatos5.Dock = System.Windows.Forms.DockStyle.Top
        Me.CtrDatos5.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CtrDatos5.Location = New System.Drawing.Point(0, 0)
        Me.CtrDatos5.Margin = New System.Windows.Forms.Padding(0)
        Me.CtrDatos5.Name = "CtrDatos5"
        Me.CtrDatos5.PermisoAgregarFactura = False
        Me.CtrDatos5.Size = New System.Drawing.Size(1053, 278)
        Me.CtrDatos5.TabIndex = 4
        '
        'frmFacturasE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1132, 740)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Name = "frmFacturasE"
        Me.Text = "Form1"
        Me.Controls.SetChildIndex(Me.TableLayoutPanel2, 0)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.GBFiltros.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.dgHistorial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.TableLayoutPanel23.ResumeLayout(False)
        Me.TableLayoutPanel23.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.TableLayoutPanel25.ResumeLayout(False)
        Me.TableLayoutPanel25.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.TableLayoutPanel24.ResumeLayout(False)
        Me.TableLayoutPanel24.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        CType(Me.dgLubricantes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TableLayoutPanel19.ResumeLayout(False)
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        CType(Me.dgVales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TableLayoutPanel22.ResumeLayout(False)
        Me.TableLayoutPanel22.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        CType(Me.dgManual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TableLayoutPanel18.ResumeLayout(False)
        Me.TableLayoutPanel18.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
        Me.TableLayoutPanel20.ResumeLayout(False)
        Me.TableLayoutPanel21.ResumeLayout(False)
        Me.TableLayoutPanel21.PerformLayout()
        CType(Me.picIcono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RgGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        CType(Me.dgValesManual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
