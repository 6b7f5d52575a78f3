Partial Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.MenuD = New RG.Controls.ctrBarraMenusDesplegable()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblEstacion = New System.Windows.Forms.Label()
        Me.lblFechaInicial = New System.Windows.Forms.Label()
        Me.lblFechaFinal = New System.Windows.Forms.Label()
        Me.lblFacturainicial = New System.Windows.Forms.Label()
        Me.lblFacturaFinal = New System.Windows.Forms.Label()
        Me.dtFecha_inicial = New System.Windows.Forms.DateTimePicker()
        Me.dtFecha_final = New System.Windows.Forms.DateTimePicker()
        Me.txtFolio_inicial = New System.Windows.Forms.TextBox()
        Me.txtFolio_final = New System.Windows.Forms.TextBox()
        Me.cboEstacion = New System.Windows.Forms.ComboBox()
        Me.btnSeleccionaTodos = New System.Windows.Forms.Button()
        Me.lblSerie = New System.Windows.Forms.Label()
        Me.txtSerie = New System.Windows.Forms.TextBox()
        Me.dgListaFacturaCreditos = New System.Windows.Forms.DataGridView()
        Me.lblCC = New System.Windows.Forms.Label()
        Me.lblRFC = New System.Windows.Forms.Label()
        Me.txtCC = New System.Windows.Forms.TextBox()
        Me.txtEnviosRFC = New System.Windows.Forms.TextBox()
        Me.btnPrintAll = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbEstacionesCM = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtNumeroCta = New System.Windows.Forms.TextBox()
        Me.txtTipo = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.gbDatosCliente = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblCorreo = New System.Windows.Forms.Label()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtRFC = New System.Windows.Forms.TextBox()
        Me.txtNombreCliente = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCURP = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtNoCliente = New System.Windows.Forms.TextBox()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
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
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtCuenta_Renta = New System.Windows.Forms.TextBox()
        Me.txtTipo_Rentas = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.dgrentas = New System.Windows.Forms.DataGridView()
        Me.colTransaccion_Rentas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFecha_Rentas = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.colProducto_Rentas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUnidad_Rentas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCantidad_Rentas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPrecio_Rentas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIVA_Rentas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMontoIVA_Rentas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubtotal_Rentas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotal_Rentas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPrecio_Rentas2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPredial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker4 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker5 = New System.ComponentModel.BackgroundWorker()
        Me.ctrDireccion = New GARRIDOR.ctrDireccion()
        Me.CtrDatos1 = New GARRIDOR.ctrDatos()
        Me.CtrPoliza1 = New DalmeVel.ctrPoliza()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.dgListaFacturaCreditos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbDatosCliente.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.dgManual, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        CType(Me.dgrentas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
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
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 67)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1119, 599)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1017, 586)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Version 2014.11.25"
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
        Me.SplitContainer1.Size = New System.Drawing.Size(1113, 580)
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
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(58, 580)
        Me.TableLayoutPanel10.TabIndex = 1
        '
        'MenuD
        '
        Me.MenuD.AutoScroll = True
        Me.MenuD.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MenuD.Location = New System.Drawing.Point(0, 6)
        Me.MenuD.Margin = New System.Windows.Forms.Padding(0)
        Me.MenuD.Name = "MenuD"
        Me.MenuD.Size = New System.Drawing.Size(58, 567)
        Me.MenuD.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(96, 25)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1054, 580)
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
        Me.TabPage1.Size = New System.Drawing.Size(1046, 547)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Envios"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.lblEstacion, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblFechaInicial, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblFechaFinal, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.lblFacturainicial, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblFacturaFinal, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.dtFecha_inicial, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.dtFecha_final, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtFolio_inicial, 3, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtFolio_final, 3, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.cboEstacion, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnSeleccionaTodos, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.lblSerie, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.txtSerie, 1, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.dgListaFacturaCreditos, 0, 5)
        Me.TableLayoutPanel3.Controls.Add(Me.lblCC, 2, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.lblRFC, 2, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.txtCC, 3, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.txtEnviosRFC, 3, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.btnPrintAll, 1, 4)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 6
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1040, 541)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'lblEstacion
        '
        Me.lblEstacion.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblEstacion.AutoSize = True
        Me.lblEstacion.Location = New System.Drawing.Point(91, 7)
        Me.lblEstacion.Name = "lblEstacion"
        Me.lblEstacion.Size = New System.Drawing.Size(67, 20)
        Me.lblEstacion.TabIndex = 1
        Me.lblEstacion.Text = "Estacion:"
        '
        'lblFechaInicial
        '
        Me.lblFechaInicial.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFechaInicial.AutoSize = True
        Me.lblFechaInicial.Location = New System.Drawing.Point(66, 40)
        Me.lblFechaInicial.Name = "lblFechaInicial"
        Me.lblFechaInicial.Size = New System.Drawing.Size(92, 20)
        Me.lblFechaInicial.TabIndex = 2
        Me.lblFechaInicial.Text = "Fecha Inicial:"
        '
        'lblFechaFinal
        '
        Me.lblFechaFinal.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFechaFinal.AutoSize = True
        Me.lblFechaFinal.Location = New System.Drawing.Point(73, 72)
        Me.lblFechaFinal.Name = "lblFechaFinal"
        Me.lblFechaFinal.Size = New System.Drawing.Size(85, 20)
        Me.lblFechaFinal.TabIndex = 3
        Me.lblFechaFinal.Text = "Fecha Final:"
        '
        'lblFacturainicial
        '
        Me.lblFacturainicial.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFacturainicial.AutoSize = True
        Me.lblFacturainicial.Location = New System.Drawing.Point(533, 40)
        Me.lblFacturainicial.Name = "lblFacturainicial"
        Me.lblFacturainicial.Size = New System.Drawing.Size(101, 20)
        Me.lblFacturainicial.TabIndex = 4
        Me.lblFacturainicial.Text = "Factura Inicial:"
        '
        'lblFacturaFinal
        '
        Me.lblFacturaFinal.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFacturaFinal.AutoSize = True
        Me.lblFacturaFinal.Location = New System.Drawing.Point(540, 72)
        Me.lblFacturaFinal.Name = "lblFacturaFinal"
        Me.lblFacturaFinal.Size = New System.Drawing.Size(94, 20)
        Me.lblFacturaFinal.TabIndex = 5
        Me.lblFacturaFinal.Text = "Factura Final:"
        '
        'dtFecha_inicial
        '
        Me.dtFecha_inicial.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtFecha_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha_inicial.Location = New System.Drawing.Point(164, 37)
        Me.dtFecha_inicial.Name = "dtFecha_inicial"
        Me.dtFecha_inicial.Size = New System.Drawing.Size(122, 26)
        Me.dtFecha_inicial.TabIndex = 2
        '
        'dtFecha_final
        '
        Me.dtFecha_final.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtFecha_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFecha_final.Location = New System.Drawing.Point(164, 69)
        Me.dtFecha_final.Name = "dtFecha_final"
        Me.dtFecha_final.Size = New System.Drawing.Size(122, 26)
        Me.dtFecha_final.TabIndex = 4
        '
        'txtFolio_inicial
        '
        Me.txtFolio_inicial.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtFolio_inicial.Location = New System.Drawing.Point(640, 37)
        Me.txtFolio_inicial.MaxLength = 8
        Me.txtFolio_inicial.Name = "txtFolio_inicial"
        Me.txtFolio_inicial.Size = New System.Drawing.Size(131, 26)
        Me.txtFolio_inicial.TabIndex = 3
        '
        'txtFolio_final
        '
        Me.txtFolio_final.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtFolio_final.Location = New System.Drawing.Point(640, 69)
        Me.txtFolio_final.MaxLength = 8
        Me.txtFolio_final.Name = "txtFolio_final"
        Me.txtFolio_final.Size = New System.Drawing.Size(131, 26)
        Me.txtFolio_final.TabIndex = 5
        '
        'cboEstacion
        '
        Me.cboEstacion.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cboEstacion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboEstacion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TableLayoutPanel3.SetColumnSpan(Me.cboEstacion, 2)
        Me.cboEstacion.FormattingEnabled = True
        Me.cboEstacion.Location = New System.Drawing.Point(164, 3)
        Me.cboEstacion.Name = "cboEstacion"
        Me.cboEstacion.Size = New System.Drawing.Size(470, 28)
        Me.cboEstacion.TabIndex = 1
        '
        'btnSeleccionaTodos
        '
        Me.btnSeleccionaTodos.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSeleccionaTodos.Location = New System.Drawing.Point(3, 133)
        Me.btnSeleccionaTodos.Name = "btnSeleccionaTodos"
        Me.btnSeleccionaTodos.Size = New System.Drawing.Size(155, 30)
        Me.btnSeleccionaTodos.TabIndex = 9
        Me.btnSeleccionaTodos.Text = "Selecciona todos"
        Me.btnSeleccionaTodos.UseVisualStyleBackColor = True
        '
        'lblSerie
        '
        Me.lblSerie.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSerie.AutoSize = True
        Me.lblSerie.Location = New System.Drawing.Point(113, 104)
        Me.lblSerie.Name = "lblSerie"
        Me.lblSerie.Size = New System.Drawing.Size(45, 20)
        Me.lblSerie.TabIndex = 12
        Me.lblSerie.Text = "Serie:"
        '
        'txtSerie
        '
        Me.txtSerie.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtSerie.Location = New System.Drawing.Point(164, 101)
        Me.txtSerie.MaxLength = 5
        Me.txtSerie.Name = "txtSerie"
        Me.txtSerie.Size = New System.Drawing.Size(122, 26)
        Me.txtSerie.TabIndex = 6
        '
        'dgListaFacturaCreditos
        '
        Me.dgListaFacturaCreditos.AllowUserToAddRows = False
        Me.dgListaFacturaCreditos.AllowUserToDeleteRows = False
        Me.dgListaFacturaCreditos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgListaFacturaCreditos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel3.SetColumnSpan(Me.dgListaFacturaCreditos, 4)
        Me.dgListaFacturaCreditos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgListaFacturaCreditos.Location = New System.Drawing.Point(3, 169)
        Me.dgListaFacturaCreditos.MultiSelect = False
        Me.dgListaFacturaCreditos.Name = "dgListaFacturaCreditos"
        Me.dgListaFacturaCreditos.RowHeadersVisible = False
        Me.dgListaFacturaCreditos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgListaFacturaCreditos.Size = New System.Drawing.Size(1034, 369)
        Me.dgListaFacturaCreditos.TabIndex = 0
        '
        'lblCC
        '
        Me.lblCC.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblCC.AutoSize = True
        Me.lblCC.Location = New System.Drawing.Point(501, 138)
        Me.lblCC.Name = "lblCC"
        Me.lblCC.Size = New System.Drawing.Size(133, 20)
        Me.lblCC.TabIndex = 13
        Me.lblCC.Text = "Enviar Copia Email:"
        '
        'lblRFC
        '
        Me.lblRFC.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRFC.AutoSize = True
        Me.lblRFC.Location = New System.Drawing.Point(548, 104)
        Me.lblRFC.Name = "lblRFC"
        Me.lblRFC.Size = New System.Drawing.Size(86, 20)
        Me.lblRFC.TabIndex = 16
        Me.lblRFC.Text = "RFC Cliente:"
        '
        'txtCC
        '
        Me.txtCC.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtCC.Location = New System.Drawing.Point(640, 135)
        Me.txtCC.MaxLength = 50
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Size = New System.Drawing.Size(281, 26)
        Me.txtCC.TabIndex = 8
        '
        'txtEnviosRFC
        '
        Me.txtEnviosRFC.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtEnviosRFC.Location = New System.Drawing.Point(640, 101)
        Me.txtEnviosRFC.MaxLength = 15
        Me.txtEnviosRFC.Name = "txtEnviosRFC"
        Me.txtEnviosRFC.Size = New System.Drawing.Size(131, 26)
        Me.txtEnviosRFC.TabIndex = 7
        '
        'btnPrintAll
        '
        Me.btnPrintAll.Location = New System.Drawing.Point(164, 133)
        Me.btnPrintAll.Name = "btnPrintAll"
        Me.btnPrintAll.Size = New System.Drawing.Size(158, 30)
        Me.btnPrintAll.TabIndex = 17
        Me.btnPrintAll.Text = "Imprimir selección"
        Me.btnPrintAll.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1046, 547)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "FletesNorteManual"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel8, 0, 2)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 3
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(1040, 541)
        Me.TableLayoutPanel7.TabIndex = 3
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel7.SetColumnSpan(Me.TableLayoutPanel4, 2)
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox3, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.gbDatosCliente, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(4, 6)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel7.SetRowSpan(Me.TableLayoutPanel4, 2)
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(1032, 348)
        Me.TableLayoutPanel4.TabIndex = 4
        '
        'GroupBox2
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.GroupBox2, 2)
        Me.GroupBox2.Controls.Add(Me.cmbEstacionesCM)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.GroupBox2.Size = New System.Drawing.Size(824, 62)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Estacion"
        '
        'cmbEstacionesCM
        '
        Me.cmbEstacionesCM.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbEstacionesCM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbEstacionesCM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbEstacionesCM.FormattingEnabled = True
        Me.cmbEstacionesCM.Location = New System.Drawing.Point(4, 25)
        Me.cmbEstacionesCM.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbEstacionesCM.Name = "cmbEstacionesCM"
        Me.cmbEstacionesCM.Size = New System.Drawing.Size(816, 28)
        Me.cmbEstacionesCM.TabIndex = 100
        '
        'GroupBox3
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.GroupBox3, 3)
        Me.GroupBox3.Controls.Add(Me.ctrDireccion)
        Me.GroupBox3.Controls.Add(Me.txtNumeroCta)
        Me.GroupBox3.Controls.Add(Me.txtTipo)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(4, 167)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.GroupBox3.Size = New System.Drawing.Size(1024, 184)
        Me.GroupBox3.TabIndex = 101
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Direccion Fiscal"
        '
        'txtNumeroCta
        '
        Me.txtNumeroCta.BackColor = System.Drawing.Color.White
        Me.txtNumeroCta.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNumeroCta.Location = New System.Drawing.Point(582, 122)
        Me.txtNumeroCta.Name = "txtNumeroCta"
        Me.txtNumeroCta.ReadOnly = True
        Me.txtNumeroCta.Size = New System.Drawing.Size(124, 19)
        Me.txtNumeroCta.TabIndex = 4
        '
        'txtTipo
        '
        Me.txtTipo.BackColor = System.Drawing.Color.White
        Me.txtTipo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTipo.Location = New System.Drawing.Point(102, 125)
        Me.txtTipo.Name = "txtTipo"
        Me.txtTipo.ReadOnly = True
        Me.txtTipo.Size = New System.Drawing.Size(360, 19)
        Me.txtTipo.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(19, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 20)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Tipo Pago:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(484, 124)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 20)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Cuenta Pago:"
        '
        'gbDatosCliente
        '
        Me.TableLayoutPanel4.SetColumnSpan(Me.gbDatosCliente, 3)
        Me.gbDatosCliente.Controls.Add(Me.TableLayoutPanel5)
        Me.gbDatosCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbDatosCliente.Location = New System.Drawing.Point(0, 62)
        Me.gbDatosCliente.Margin = New System.Windows.Forms.Padding(0)
        Me.gbDatosCliente.Name = "gbDatosCliente"
        Me.gbDatosCliente.Padding = New System.Windows.Forms.Padding(0)
        Me.gbDatosCliente.Size = New System.Drawing.Size(1032, 99)
        Me.gbDatosCliente.TabIndex = 1
        Me.gbDatosCliente.TabStop = False
        Me.gbDatosCliente.Text = "Cliente"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.55718!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.44282!))
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox5, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel6, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 19)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(1032, 75)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblCorreo)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(635, 0)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.Size = New System.Drawing.Size(397, 75)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Correo"
        '
        'lblCorreo
        '
        Me.lblCorreo.AutoSize = True
        Me.lblCorreo.Location = New System.Drawing.Point(29, 29)
        Me.lblCorreo.Name = "lblCorreo"
        Me.lblCorreo.Size = New System.Drawing.Size(0, 20)
        Me.lblCorreo.TabIndex = 0
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 6
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33223!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.59259!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.69136!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtRFC, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtNombreCliente, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.Label11, 3, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtCURP, 4, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.Label10, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.txtNoCliente, 1, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.txtTelefono, 4, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label12, 3, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.Label13, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 4
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(635, 75)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(73, 4)
        Me.Label8.Margin = New System.Windows.Forms.Padding(1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "RFC:"
        '
        'txtRFC
        '
        Me.txtRFC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel6.SetColumnSpan(Me.txtRFC, 2)
        Me.txtRFC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRFC.Location = New System.Drawing.Point(121, 1)
        Me.txtRFC.Margin = New System.Windows.Forms.Padding(1)
        Me.txtRFC.Name = "txtRFC"
        Me.txtRFC.Size = New System.Drawing.Size(158, 26)
        Me.txtRFC.TabIndex = 101
        Me.ToolTip1.SetToolTip(Me.txtRFC, "Capture el RFC del Cliente o Presione F4 para busqueda Avanzada")
        '
        'txtNombreCliente
        '
        Me.txtNombreCliente.BackColor = System.Drawing.Color.White
        Me.txtNombreCliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TableLayoutPanel6.SetColumnSpan(Me.txtNombreCliente, 5)
        Me.txtNombreCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNombreCliente.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreCliente.Location = New System.Drawing.Point(121, 29)
        Me.txtNombreCliente.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNombreCliente.Name = "txtNombreCliente"
        Me.txtNombreCliente.ReadOnly = True
        Me.txtNombreCliente.Size = New System.Drawing.Size(513, 19)
        Me.txtNombreCliente.TabIndex = 10
        Me.txtNombreCliente.TabStop = False
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(385, 4)
        Me.Label11.Margin = New System.Windows.Forms.Padding(1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 20)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "CURP:"
        '
        'txtCURP
        '
        Me.txtCURP.BackColor = System.Drawing.Color.White
        Me.txtCURP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TableLayoutPanel6.SetColumnSpan(Me.txtCURP, 2)
        Me.txtCURP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCURP.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCURP.Location = New System.Drawing.Point(445, 1)
        Me.txtCURP.Margin = New System.Windows.Forms.Padding(1)
        Me.txtCURP.Name = "txtCURP"
        Me.txtCURP.ReadOnly = True
        Me.txtCURP.Size = New System.Drawing.Size(189, 19)
        Me.txtCURP.TabIndex = 7
        Me.txtCURP.TabStop = False
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 50)
        Me.Label10.Margin = New System.Windows.Forms.Padding(1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 20)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "# ClienteUnico:"
        '
        'txtNoCliente
        '
        Me.txtNoCliente.BackColor = System.Drawing.Color.White
        Me.txtNoCliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNoCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNoCliente.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoCliente.Location = New System.Drawing.Point(121, 50)
        Me.txtNoCliente.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNoCliente.Name = "txtNoCliente"
        Me.txtNoCliente.ReadOnly = True
        Me.txtNoCliente.Size = New System.Drawing.Size(126, 19)
        Me.txtNoCliente.TabIndex = 9
        Me.txtNoCliente.TabStop = False
        '
        'txtTelefono
        '
        Me.txtTelefono.BackColor = System.Drawing.Color.White
        Me.txtTelefono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TableLayoutPanel6.SetColumnSpan(Me.txtTelefono, 2)
        Me.txtTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTelefono.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelefono.Location = New System.Drawing.Point(445, 50)
        Me.txtTelefono.Margin = New System.Windows.Forms.Padding(1)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.ReadOnly = True
        Me.txtTelefono.Size = New System.Drawing.Size(189, 19)
        Me.txtTelefono.TabIndex = 8
        Me.txtTelefono.TabStop = False
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(368, 50)
        Me.Label12.Margin = New System.Windows.Forms.Padding(1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 20)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Telefono:"
        '
        'Label13
        '
        Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label13.Location = New System.Drawing.Point(3, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 20)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "Nombre Fiscal:"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel7.SetColumnSpan(Me.TableLayoutPanel8, 2)
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.90323!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 87.09677!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.Controls.Add(Me.Label7, 3, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label9, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.dgManual, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 363)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(1034, 175)
        Me.TableLayoutPanel8.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(996, 0)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 20)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "0.00"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(891, 0)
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
        Me.dgManual.Size = New System.Drawing.Size(1028, 149)
        Me.dgManual.TabIndex = 108
        '
        'colNumero1
        '
        Me.colNumero1.HeaderText = "Transaccion"
        Me.colNumero1.Name = "colNumero1"
        '
        'colFecha1
        '
        DataGridViewCellStyle36.Format = "yyyy-MM-dd"
        DataGridViewCellStyle36.NullValue = "1990-01-01"
        Me.colFecha1.DefaultCellStyle = DataGridViewCellStyle36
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
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colUnidad1.DefaultCellStyle = DataGridViewCellStyle30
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
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colPrecio1.DefaultCellStyle = DataGridViewCellStyle31
        Me.colPrecio1.HeaderText = "Precio U."
        Me.colPrecio1.Name = "colPrecio1"
        Me.colPrecio1.ReadOnly = True
        Me.colPrecio1.Width = 91
        '
        'colIVA1
        '
        Me.colIVA1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colIVA1.DefaultCellStyle = DataGridViewCellStyle32
        Me.colIVA1.HeaderText = "IVA"
        Me.colIVA1.Name = "colIVA1"
        Me.colIVA1.ReadOnly = True
        Me.colIVA1.Width = 56
        '
        'colMonto1
        '
        Me.colMonto1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colMonto1.DefaultCellStyle = DataGridViewCellStyle33
        Me.colMonto1.HeaderText = "Monto IVA"
        Me.colMonto1.Name = "colMonto1"
        Me.colMonto1.ReadOnly = True
        Me.colMonto1.Width = 99
        '
        'colSubtotal1
        '
        Me.colSubtotal1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colSubtotal1.DefaultCellStyle = DataGridViewCellStyle34
        Me.colSubtotal1.HeaderText = "SubTotal"
        Me.colSubtotal1.Name = "colSubtotal1"
        Me.colSubtotal1.ReadOnly = True
        Me.colSubtotal1.Width = 90
        '
        'colTotal1
        '
        Me.colTotal1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colTotal1.DefaultCellStyle = DataGridViewCellStyle35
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
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel9)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1046, 547)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Rentas"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel11, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel14, 0, 2)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 3
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(1040, 541)
        Me.TableLayoutPanel9.TabIndex = 4
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 3
        Me.TableLayoutPanel9.SetColumnSpan(Me.TableLayoutPanel11, 2)
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.GroupBox4, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.CtrDatos1, 0, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(4, 6)
        Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 3
        Me.TableLayoutPanel9.SetRowSpan(Me.TableLayoutPanel11, 2)
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(1032, 348)
        Me.TableLayoutPanel11.TabIndex = 4
        '
        'GroupBox4
        '
        Me.TableLayoutPanel11.SetColumnSpan(Me.GroupBox4, 3)
        Me.GroupBox4.Controls.Add(Me.txtCuenta_Renta)
        Me.GroupBox4.Controls.Add(Me.txtTipo_Rentas)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(4, 296)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.GroupBox4.Size = New System.Drawing.Size(1024, 184)
        Me.GroupBox4.TabIndex = 101
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Otros"
        '
        'txtCuenta_Renta
        '
        Me.txtCuenta_Renta.BackColor = System.Drawing.Color.White
        Me.txtCuenta_Renta.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCuenta_Renta.Location = New System.Drawing.Point(625, 21)
        Me.txtCuenta_Renta.Name = "txtCuenta_Renta"
        Me.txtCuenta_Renta.ReadOnly = True
        Me.txtCuenta_Renta.Size = New System.Drawing.Size(124, 19)
        Me.txtCuenta_Renta.TabIndex = 4
        '
        'txtTipo_Rentas
        '
        Me.txtTipo_Rentas.BackColor = System.Drawing.Color.White
        Me.txtTipo_Rentas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTipo_Rentas.Location = New System.Drawing.Point(145, 21)
        Me.txtTipo_Rentas.Name = "txtTipo_Rentas"
        Me.txtTipo_Rentas.ReadOnly = True
        Me.txtTipo_Rentas.Size = New System.Drawing.Size(360, 19)
        Me.txtTipo_Rentas.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(62, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Tipo Pago:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(527, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Cuenta Pago:"
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 4
        Me.TableLayoutPanel9.SetColumnSpan(Me.TableLayoutPanel14, 2)
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.90323!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 87.09677!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel14.Controls.Add(Me.Label19, 3, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label20, 2, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.dgrentas, 0, 1)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(3, 363)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 2
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(1034, 175)
        Me.TableLayoutPanel14.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(996, 0)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(34, 20)
        Me.Label19.TabIndex = 107
        Me.Label19.Text = "0.00"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(891, 0)
        Me.Label20.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 20)
        Me.Label20.TabIndex = 106
        Me.Label20.Text = "Total Factura: $"
        '
        'dgrentas
        '
        Me.dgrentas.BackgroundColor = System.Drawing.Color.White
        Me.dgrentas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgrentas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTransaccion_Rentas, Me.colFecha_Rentas, Me.colProducto_Rentas, Me.colUnidad_Rentas, Me.colCantidad_Rentas, Me.colPrecio_Rentas, Me.colIVA_Rentas, Me.colMontoIVA_Rentas, Me.colSubtotal_Rentas, Me.colTotal_Rentas, Me.ColPrecio_Rentas2, Me.colPredial})
        Me.TableLayoutPanel14.SetColumnSpan(Me.dgrentas, 4)
        Me.dgrentas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgrentas.Location = New System.Drawing.Point(3, 23)
        Me.dgrentas.Name = "dgrentas"
        Me.dgrentas.Size = New System.Drawing.Size(1028, 149)
        Me.dgrentas.TabIndex = 108
        '
        'colTransaccion_Rentas
        '
        Me.colTransaccion_Rentas.HeaderText = "Transaccion"
        Me.colTransaccion_Rentas.Name = "colTransaccion_Rentas"
        Me.colTransaccion_Rentas.ReadOnly = True
        Me.colTransaccion_Rentas.Visible = False
        '
        'colFecha_Rentas
        '
        DataGridViewCellStyle6.Format = "yyyy-MM-dd"
        DataGridViewCellStyle6.NullValue = "1990-01-01"
        Me.colFecha_Rentas.DefaultCellStyle = DataGridViewCellStyle6
        Me.colFecha_Rentas.HeaderText = "Fecha"
        Me.colFecha_Rentas.Name = "colFecha_Rentas"
        Me.colFecha_Rentas.ReadOnly = True
        Me.colFecha_Rentas.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colFecha_Rentas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.colFecha_Rentas.ToolTipText = "Capture la Fecha con Formato Siguiente Año - Mes - Dia"
        '
        'colProducto_Rentas
        '
        Me.colProducto_Rentas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colProducto_Rentas.HeaderText = "Producto"
        Me.colProducto_Rentas.Name = "colProducto_Rentas"
        Me.colProducto_Rentas.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colProducto_Rentas.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colProducto_Rentas.Width = 150
        '
        'colUnidad_Rentas
        '
        Me.colUnidad_Rentas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colUnidad_Rentas.DefaultCellStyle = DataGridViewCellStyle7
        Me.colUnidad_Rentas.HeaderText = "Unidad"
        Me.colUnidad_Rentas.Name = "colUnidad_Rentas"
        Me.colUnidad_Rentas.ReadOnly = True
        Me.colUnidad_Rentas.Width = 78
        '
        'colCantidad_Rentas
        '
        Me.colCantidad_Rentas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colCantidad_Rentas.HeaderText = "Cantidad"
        Me.colCantidad_Rentas.Name = "colCantidad_Rentas"
        Me.colCantidad_Rentas.Width = 89
        '
        'colPrecio_Rentas
        '
        Me.colPrecio_Rentas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colPrecio_Rentas.DefaultCellStyle = DataGridViewCellStyle3
        Me.colPrecio_Rentas.HeaderText = "Precio U."
        Me.colPrecio_Rentas.Name = "colPrecio_Rentas"
        Me.colPrecio_Rentas.ReadOnly = True
        Me.colPrecio_Rentas.Width = 91
        '
        'colIVA_Rentas
        '
        Me.colIVA_Rentas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colIVA_Rentas.DefaultCellStyle = DataGridViewCellStyle1
        Me.colIVA_Rentas.HeaderText = "IVA"
        Me.colIVA_Rentas.Name = "colIVA_Rentas"
        Me.colIVA_Rentas.ReadOnly = True
        Me.colIVA_Rentas.Width = 56
        '
        'colMontoIVA_Rentas
        '
        Me.colMontoIVA_Rentas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colMontoIVA_Rentas.DefaultCellStyle = DataGridViewCellStyle4
        Me.colMontoIVA_Rentas.HeaderText = "Monto IVA"
        Me.colMontoIVA_Rentas.Name = "colMontoIVA_Rentas"
        Me.colMontoIVA_Rentas.ReadOnly = True
        Me.colMontoIVA_Rentas.Width = 99
        '
        'colSubtotal_Rentas
        '
        Me.colSubtotal_Rentas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colSubtotal_Rentas.DefaultCellStyle = DataGridViewCellStyle2
        Me.colSubtotal_Rentas.HeaderText = "SubTotal"
        Me.colSubtotal_Rentas.Name = "colSubtotal_Rentas"
        Me.colSubtotal_Rentas.ReadOnly = True
        Me.colSubtotal_Rentas.Width = 90
        '
        'colTotal_Rentas
        '
        Me.colTotal_Rentas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        Me.colTotal_Rentas.DefaultCellStyle = DataGridViewCellStyle5
        Me.colTotal_Rentas.HeaderText = "Total"
        Me.colTotal_Rentas.Name = "colTotal_Rentas"
        Me.colTotal_Rentas.Width = 65
        '
        'ColPrecio_Rentas2
        '
        Me.ColPrecio_Rentas2.HeaderText = "Precio"
        Me.ColPrecio_Rentas2.Name = "ColPrecio_Rentas2"
        Me.ColPrecio_Rentas2.ReadOnly = True
        Me.ColPrecio_Rentas2.Visible = False
        '
        'colPredial
        '
        Me.colPredial.HeaderText = "Predial"
        Me.colPredial.Name = "colPredial"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.CtrPoliza1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1046, 547)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Polizas"
        '
        'BackgroundWorker2
        '
        Me.BackgroundWorker2.WorkerReportsProgress = True
        '
        'BackgroundWorker4
        '
        Me.BackgroundWorker4.WorkerReportsProgress = True
        '
        'ctrDireccion
        '
        Me.ctrDireccion.BackColor = System.Drawing.Color.White
        Me.ctrDireccion.Calle = Nothing
        Me.ctrDireccion.Ciudad = Nothing
        Me.ctrDireccion.CodigoPostal = Nothing
        Me.ctrDireccion.Colonia = Nothing
        Me.ctrDireccion.Direccion = Nothing
        Me.ctrDireccion.Dock = System.Windows.Forms.DockStyle.Top
        Me.ctrDireccion.ID = 0
        Me.ctrDireccion.Location = New System.Drawing.Point(4, 25)
        Me.ctrDireccion.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.ctrDireccion.Name = "ctrDireccion"
        Me.ctrDireccion.NoExt = Nothing
        Me.ctrDireccion.NoInt = Nothing
        Me.ctrDireccion.Seleccion = False
        Me.ctrDireccion.SePuedeSeleccionar = False
        Me.ctrDireccion.Size = New System.Drawing.Size(1016, 57)
        Me.ctrDireccion.TabIndex = 0
        '
        'CtrDatos1
        '
        Me.CtrDatos1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel11.SetColumnSpan(Me.CtrDatos1, 3)
        Me.CtrDatos1.CuentaPago = Nothing
        Me.CtrDatos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrDatos1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CtrDatos1.Location = New System.Drawing.Point(4, 6)
        Me.CtrDatos1.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.CtrDatos1.Name = "CtrDatos1"
        Me.CtrDatos1.PermisoAgregarFactura = False
        Me.TableLayoutPanel11.SetRowSpan(Me.CtrDatos1, 2)
        Me.CtrDatos1.Size = New System.Drawing.Size(1024, 278)
        Me.CtrDatos1.TabIndex = 102
        Me.CtrDatos1.TipoPago = Nothing
        '
        'CtrPoliza1
        '
        Me.CtrPoliza1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CtrPoliza1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrPoliza1.Location = New System.Drawing.Point(3, 3)
        Me.CtrPoliza1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CtrPoliza1.Name = "CtrPoliza1"
        Me.CtrPoliza1.Size = New System.Drawing.Size(1040, 541)
        Me.CtrPoliza1.TabIndex = 0
        '
        'frmFacturasE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1119, 666)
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
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.dgListaFacturaCreditos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.gbDatosCliente.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        CType(Me.dgManual, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        CType(Me.dgrentas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
