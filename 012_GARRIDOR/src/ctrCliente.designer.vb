Partial Class ctrCliente
    Inherits System.Windows.Forms.UserControl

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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tlpApoderado = New System.Windows.Forms.TableLayoutPanel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtNombre_Apo = New System.Windows.Forms.TextBox()
        Me.txtApP_apo = New System.Windows.Forms.TextBox()
        Me.txtApM_apo = New System.Windows.Forms.TextBox()
        Me.txtRFC_apo = New System.Windows.Forms.TextBox()
        Me.txtCurp_apo = New System.Windows.Forms.TextBox()
        Me.txtNumID_apo = New System.Windows.Forms.TextBox()
        Me.txtAut_apo = New System.Windows.Forms.TextBox()
        Me.dtp_apo = New System.Windows.Forms.DateTimePicker()
        Me.cmbTipoIdentificacion_apo = New System.Windows.Forms.ComboBox()
        Me.GpDirecciones = New System.Windows.Forms.GroupBox()
        Me.dgDirecciones = New System.Windows.Forms.DataGridView()
        Me.colCalle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNoExt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNoInt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colColonia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCiudad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBuscar = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colIDDIR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gpVales = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtComision = New System.Windows.Forms.TextBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkPeninsular = New System.Windows.Forms.CheckBox()
        Me.chkNorte = New System.Windows.Forms.CheckBox()
        Me.chkGolfo = New System.Windows.Forms.CheckBox()
        Me.chkCentro = New System.Windows.Forms.CheckBox()
        Me.tlpPrincipal = New System.Windows.Forms.TableLayoutPanel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtNombre_CL = New System.Windows.Forms.TextBox()
        Me.lblNombreCliente = New System.Windows.Forms.Label()
        Me.txtRFC_CL = New System.Windows.Forms.TextBox()
        Me.btnRazon = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtApPaterno_cl = New System.Windows.Forms.TextBox()
        Me.txtApMaterno_cl = New System.Windows.Forms.TextBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.paneldatos = New System.Windows.Forms.Panel()
        Me.chkVales = New System.Windows.Forms.CheckBox()
        Me.GpDatos = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtFechaNacimiento_CL = New System.Windows.Forms.MaskedTextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtCurp_CL = New System.Windows.Forms.TextBox()
        Me.lblFechaNac = New System.Windows.Forms.Label()
        Me.txtTelefono_CL = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtAutoridad_CL = New System.Windows.Forms.TextBox()
        Me.txtNumeroIdentificacion_CL = New System.Windows.Forms.TextBox()
        Me.cmbPais_CL = New System.Windows.Forms.ComboBox()
        Me.cmbActividad_CL = New System.Windows.Forms.ComboBox()
        Me.cmbTipoIdentificacion_CL = New System.Windows.Forms.ComboBox()
        Me.tlpOtros = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.dgCorreos = New System.Windows.Forms.DataGridView()
        Me.colIDCorreo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCorreo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.dgCodigos = New System.Windows.Forms.DataGridView()
        Me.colCodigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colActivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.tlpApoderado.SuspendLayout()
        Me.GpDirecciones.SuspendLayout()
        CType(Me.dgDirecciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpVales.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TableLayoutPanel26.SuspendLayout()
        Me.tlpPrincipal.SuspendLayout()
        Me.GpDatos.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.tlpOtros.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.dgCorreos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox25.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        CType(Me.dgCodigos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpApoderado
        '
        Me.tlpApoderado.ColumnCount = 6
        Me.tlpApoderado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpApoderado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpApoderado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpApoderado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpApoderado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpApoderado.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpApoderado.Controls.Add(Me.Label25, 0, 0)
        Me.tlpApoderado.Controls.Add(Me.Label46, 2, 0)
        Me.tlpApoderado.Controls.Add(Me.Label52, 4, 0)
        Me.tlpApoderado.Controls.Add(Me.Label55, 0, 1)
        Me.tlpApoderado.Controls.Add(Me.Label56, 2, 1)
        Me.tlpApoderado.Controls.Add(Me.Label57, 4, 1)
        Me.tlpApoderado.Controls.Add(Me.Label58, 0, 2)
        Me.tlpApoderado.Controls.Add(Me.Label59, 2, 2)
        Me.tlpApoderado.Controls.Add(Me.Label60, 4, 2)
        Me.tlpApoderado.Controls.Add(Me.txtNombre_Apo, 1, 0)
        Me.tlpApoderado.Controls.Add(Me.txtApP_apo, 3, 0)
        Me.tlpApoderado.Controls.Add(Me.txtApM_apo, 5, 0)
        Me.tlpApoderado.Controls.Add(Me.txtRFC_apo, 3, 1)
        Me.tlpApoderado.Controls.Add(Me.txtCurp_apo, 5, 1)
        Me.tlpApoderado.Controls.Add(Me.txtNumID_apo, 3, 2)
        Me.tlpApoderado.Controls.Add(Me.txtAut_apo, 5, 2)
        Me.tlpApoderado.Controls.Add(Me.dtp_apo, 1, 1)
        Me.tlpApoderado.Controls.Add(Me.cmbTipoIdentificacion_apo, 1, 2)
        Me.tlpApoderado.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpApoderado.Location = New System.Drawing.Point(13, 722)
        Me.tlpApoderado.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tlpApoderado.Name = "tlpApoderado"
        Me.tlpApoderado.RowCount = 3
        Me.tlpApoderado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApoderado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApoderado.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpApoderado.Size = New System.Drawing.Size(1091, 111)
        Me.tlpApoderado.TabIndex = 7
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(27, 9)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(76, 18)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Nombre:"
        '
        'Label46
        '
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(362, 9)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(108, 18)
        Me.Label46.TabIndex = 1
        Me.Label46.Text = "Ap. Paterno:"
        '
        'Label52
        '
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(729, 9)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(105, 18)
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "Ap Materno:"
        '
        'Label55
        '
        Me.Label55.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(4, 45)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(99, 18)
        Me.Label55.TabIndex = 3
        Me.Label55.Text = "Fecha Nac:"
        '
        'Label56
        '
        Me.Label56.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(423, 45)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(47, 18)
        Me.Label56.TabIndex = 4
        Me.Label56.Text = "RFC:"
        '
        'Label57
        '
        Me.Label57.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(774, 45)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(60, 18)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "CURP:"
        '
        'Label58
        '
        Me.Label58.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(37, 82)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(66, 18)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "Tipo Id:"
        '
        'Label59
        '
        Me.Label59.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(375, 82)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(95, 18)
        Me.Label59.TabIndex = 7
        Me.Label59.Text = "Numero Id:"
        '
        'Label60
        '
        Me.Label60.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(739, 82)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(95, 18)
        Me.Label60.TabIndex = 8
        Me.Label60.Text = "Aut. Emite:"
        '
        'txtNombre_Apo
        '
        Me.txtNombre_Apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNombre_Apo.Location = New System.Drawing.Point(111, 5)
        Me.txtNombre_Apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNombre_Apo.Name = "txtNombre_Apo"
        Me.txtNombre_Apo.Size = New System.Drawing.Size(243, 26)
        Me.txtNombre_Apo.TabIndex = 0
        '
        'txtApP_apo
        '
        Me.txtApP_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtApP_apo.Location = New System.Drawing.Point(478, 5)
        Me.txtApP_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtApP_apo.Name = "txtApP_apo"
        Me.txtApP_apo.Size = New System.Drawing.Size(243, 26)
        Me.txtApP_apo.TabIndex = 1
        '
        'txtApM_apo
        '
        Me.txtApM_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtApM_apo.Location = New System.Drawing.Point(842, 5)
        Me.txtApM_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtApM_apo.Name = "txtApM_apo"
        Me.txtApM_apo.Size = New System.Drawing.Size(245, 26)
        Me.txtApM_apo.TabIndex = 2
        '
        'txtRFC_apo
        '
        Me.txtRFC_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRFC_apo.Location = New System.Drawing.Point(478, 41)
        Me.txtRFC_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRFC_apo.Name = "txtRFC_apo"
        Me.txtRFC_apo.Size = New System.Drawing.Size(243, 26)
        Me.txtRFC_apo.TabIndex = 4
        '
        'txtCurp_apo
        '
        Me.txtCurp_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCurp_apo.Location = New System.Drawing.Point(842, 41)
        Me.txtCurp_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCurp_apo.Name = "txtCurp_apo"
        Me.txtCurp_apo.Size = New System.Drawing.Size(245, 26)
        Me.txtCurp_apo.TabIndex = 5
        '
        'txtNumID_apo
        '
        Me.txtNumID_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumID_apo.Location = New System.Drawing.Point(478, 78)
        Me.txtNumID_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNumID_apo.Name = "txtNumID_apo"
        Me.txtNumID_apo.Size = New System.Drawing.Size(243, 26)
        Me.txtNumID_apo.TabIndex = 7
        '
        'txtAut_apo
        '
        Me.txtAut_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAut_apo.Location = New System.Drawing.Point(842, 78)
        Me.txtAut_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAut_apo.Name = "txtAut_apo"
        Me.txtAut_apo.Size = New System.Drawing.Size(245, 26)
        Me.txtAut_apo.TabIndex = 8
        '
        'dtp_apo
        '
        Me.dtp_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtp_apo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtp_apo.Location = New System.Drawing.Point(111, 41)
        Me.dtp_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtp_apo.Name = "dtp_apo"
        Me.dtp_apo.Size = New System.Drawing.Size(243, 26)
        Me.dtp_apo.TabIndex = 3
        '
        'cmbTipoIdentificacion_apo
        '
        Me.cmbTipoIdentificacion_apo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTipoIdentificacion_apo.FormattingEnabled = True
        Me.cmbTipoIdentificacion_apo.Location = New System.Drawing.Point(111, 81)
        Me.cmbTipoIdentificacion_apo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbTipoIdentificacion_apo.Name = "cmbTipoIdentificacion_apo"
        Me.cmbTipoIdentificacion_apo.Size = New System.Drawing.Size(243, 26)
        Me.cmbTipoIdentificacion_apo.TabIndex = 6
        '
        'GpDirecciones
        '
        Me.GpDirecciones.AutoSize = True
        Me.GpDirecciones.Controls.Add(Me.dgDirecciones)
        Me.GpDirecciones.Location = New System.Drawing.Point(393, 272)
        Me.GpDirecciones.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GpDirecciones.Name = "GpDirecciones"
        Me.GpDirecciones.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GpDirecciones.Size = New System.Drawing.Size(908, 117)
        Me.GpDirecciones.TabIndex = 9
        Me.GpDirecciones.TabStop = False
        Me.GpDirecciones.Text = "Direcciones"
        '
        'dgDirecciones
        '
        Me.dgDirecciones.AllowUserToDeleteRows = False
        Me.dgDirecciones.BackgroundColor = System.Drawing.Color.White
        Me.dgDirecciones.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgDirecciones.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgDirecciones.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgDirecciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgDirecciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCalle, Me.colNoExt, Me.colNoInt, Me.colColonia, Me.colCP, Me.colID, Me.colCiudad, Me.colBuscar, Me.colIDDIR})
        ' Set after the columns: Mono's grid sizes the new row's missing cells while columns are added.
        Me.dgDirecciones.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgDirecciones.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgDirecciones.Location = New System.Drawing.Point(4, 24)
        Me.dgDirecciones.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgDirecciones.MultiSelect = False
        Me.dgDirecciones.Name = "dgDirecciones"
        Me.dgDirecciones.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgDirecciones.Size = New System.Drawing.Size(900, 88)
        Me.dgDirecciones.TabIndex = 0
        '
        'colCalle
        '
        Me.colCalle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle1.NullValue = "."
        Me.colCalle.DefaultCellStyle = DataGridViewCellStyle1
        Me.colCalle.HeaderText = "Calle"
        Me.colCalle.Name = "colCalle"
        Me.colCalle.Width = 65
        '
        'colNoExt
        '
        Me.colNoExt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle2.NullValue = "0"
        Me.colNoExt.DefaultCellStyle = DataGridViewCellStyle2
        Me.colNoExt.HeaderText = "No Exterior"
        Me.colNoExt.Name = "colNoExt"
        Me.colNoExt.Width = 103
        '
        'colNoInt
        '
        Me.colNoInt.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle3.NullValue = "0"
        Me.colNoInt.DefaultCellStyle = DataGridViewCellStyle3
        Me.colNoInt.HeaderText = "No Interior"
        Me.colNoInt.Name = "colNoInt"
        '
        'colColonia
        '
        Me.colColonia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle4.NullValue = "."
        Me.colColonia.DefaultCellStyle = DataGridViewCellStyle4
        Me.colColonia.HeaderText = "Colonia"
        Me.colColonia.Name = "colColonia"
        Me.colColonia.Width = 82
        '
        'colCP
        '
        Me.colCP.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle5.NullValue = "."
        Me.colCP.DefaultCellStyle = DataGridViewCellStyle5
        Me.colCP.HeaderText = "Codigo Postal"
        Me.colCP.Name = "colCP"
        Me.colCP.Width = 122
        '
        'colID
        '
        Me.colID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle6.NullValue = "0"
        Me.colID.DefaultCellStyle = DataGridViewCellStyle6
        Me.colID.HeaderText = "ID Ciudad"
        Me.colID.Name = "colID"
        Me.colID.ReadOnly = True
        Me.colID.Width = 95
        '
        'colCiudad
        '
        Me.colCiudad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.colCiudad.HeaderText = "Ciudad"
        Me.colCiudad.Name = "colCiudad"
        Me.colCiudad.ReadOnly = True
        Me.colCiudad.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colCiudad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colCiudad.Width = 59
        '
        'colBuscar
        '
        Me.colBuscar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.NullValue = "..."
        Me.colBuscar.DefaultCellStyle = DataGridViewCellStyle7
        Me.colBuscar.HeaderText = "..."
        Me.colBuscar.Name = "colBuscar"
        Me.colBuscar.Width = 31
        '
        'colIDDIR
        '
        Me.colIDDIR.HeaderText = "ID"
        Me.colIDDIR.Name = "colIDDIR"
        Me.colIDDIR.ReadOnly = True
        Me.colIDDIR.Visible = False
        Me.colIDDIR.Width = 43
        '
        'gpVales
        '
        Me.gpVales.AutoSize = True
        Me.gpVales.Controls.Add(Me.TableLayoutPanel11)
        Me.gpVales.Location = New System.Drawing.Point(12, 167)
        Me.gpVales.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gpVales.Name = "gpVales"
        Me.gpVales.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gpVales.Size = New System.Drawing.Size(374, 115)
        Me.gpVales.TabIndex = 11
        Me.gpVales.TabStop = False
        Me.gpVales.Text = "Vales"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 3
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel11.Controls.Add(Me.Label43, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.txtComision, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.GroupBox15, 2, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(4, 24)
        Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(366, 86)
        Me.TableLayoutPanel11.TabIndex = 107
        '
        'Label43
        '
        Me.Label43.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 33)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(97, 20)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Comision (%):"
        '
        'txtComision
        '
        Me.txtComision.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtComision.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtComision.Location = New System.Drawing.Point(109, 30)
        Me.txtComision.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtComision.Name = "txtComision"
        Me.txtComision.Size = New System.Drawing.Size(121, 26)
        Me.txtComision.TabIndex = 1
        Me.txtComision.TabStop = False
        '
        'GroupBox15
        '
        Me.GroupBox15.AutoSize = True
        Me.GroupBox15.Controls.Add(Me.TableLayoutPanel26)
        Me.GroupBox15.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox15.Location = New System.Drawing.Point(238, 5)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox15.Size = New System.Drawing.Size(124, 77)
        Me.GroupBox15.TabIndex = 106
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Zonas"
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.ColumnCount = 4
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel26.Controls.Add(Me.chkPeninsular, 1, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.chkNorte, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.chkGolfo, 2, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.chkCentro, 3, 0)
        Me.TableLayoutPanel26.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(4, 24)
        Me.TableLayoutPanel26.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 1
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(116, 48)
        Me.TableLayoutPanel26.TabIndex = 109
        '
        'chkPeninsular
        '
        Me.chkPeninsular.AutoSize = True
        Me.chkPeninsular.Location = New System.Drawing.Point(73, 5)
        Me.chkPeninsular.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkPeninsular.Name = "chkPeninsular"
        Me.chkPeninsular.Size = New System.Drawing.Size(95, 24)
        Me.chkPeninsular.TabIndex = 108
        Me.chkPeninsular.Text = "Peninsular"
        Me.chkPeninsular.UseVisualStyleBackColor = True
        '
        'chkNorte
        '
        Me.chkNorte.AutoSize = True
        Me.chkNorte.Location = New System.Drawing.Point(4, 5)
        Me.chkNorte.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkNorte.Name = "chkNorte"
        Me.chkNorte.Size = New System.Drawing.Size(61, 24)
        Me.chkNorte.TabIndex = 0
        Me.chkNorte.Text = "Norte"
        Me.chkNorte.UseVisualStyleBackColor = True
        '
        'chkGolfo
        '
        Me.chkGolfo.AutoSize = True
        Me.chkGolfo.Location = New System.Drawing.Point(176, 5)
        Me.chkGolfo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkGolfo.Name = "chkGolfo"
        Me.chkGolfo.Size = New System.Drawing.Size(62, 24)
        Me.chkGolfo.TabIndex = 105
        Me.chkGolfo.Text = "Golfo"
        Me.chkGolfo.UseVisualStyleBackColor = True
        '
        'chkCentro
        '
        Me.chkCentro.AutoSize = True
        Me.chkCentro.Location = New System.Drawing.Point(246, 5)
        Me.chkCentro.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkCentro.Name = "chkCentro"
        Me.chkCentro.Size = New System.Drawing.Size(69, 24)
        Me.chkCentro.TabIndex = 106
        Me.chkCentro.Text = "Centro"
        Me.chkCentro.UseVisualStyleBackColor = True
        '
        'tlpPrincipal
        '
        Me.tlpPrincipal.AutoScroll = True
        Me.tlpPrincipal.ColumnCount = 5
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPrincipal.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPrincipal.Controls.Add(Me.Label41, 2, 0)
        Me.tlpPrincipal.Controls.Add(Me.txtNombre_CL, 1, 1)
        Me.tlpPrincipal.Controls.Add(Me.lblNombreCliente, 0, 1)
        Me.tlpPrincipal.Controls.Add(Me.txtRFC_CL, 1, 0)
        Me.tlpPrincipal.Controls.Add(Me.btnRazon, 3, 2)
        Me.tlpPrincipal.Controls.Add(Me.Label21, 0, 0)
        Me.tlpPrincipal.Controls.Add(Me.Label32, 0, 2)
        Me.tlpPrincipal.Controls.Add(Me.Label40, 0, 3)
        Me.tlpPrincipal.Controls.Add(Me.txtApPaterno_cl, 1, 2)
        Me.tlpPrincipal.Controls.Add(Me.txtApMaterno_cl, 1, 3)
        Me.tlpPrincipal.Controls.Add(Me.RadioButton1, 3, 0)
        Me.tlpPrincipal.Controls.Add(Me.RadioButton2, 4, 0)
        Me.tlpPrincipal.Controls.Add(Me.paneldatos, 0, 4)
        Me.tlpPrincipal.Controls.Add(Me.chkVales, 2, 1)
        Me.tlpPrincipal.Location = New System.Drawing.Point(13, 399)
        Me.tlpPrincipal.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tlpPrincipal.Name = "tlpPrincipal"
        Me.tlpPrincipal.RowCount = 5
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPrincipal.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPrincipal.Size = New System.Drawing.Size(1289, 313)
        Me.tlpPrincipal.TabIndex = 6
        '
        'Label41
        '
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(715, 8)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(96, 20)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "Tipo Persona:"
        '
        'txtNombre_CL
        '
        Me.txtNombre_CL.Location = New System.Drawing.Point(131, 41)
        Me.txtNombre_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNombre_CL.Name = "txtNombre_CL"
        Me.txtNombre_CL.Size = New System.Drawing.Size(576, 26)
        Me.txtNombre_CL.TabIndex = 1
        Me.txtNombre_CL.TabStop = False
        '
        'lblNombreCliente
        '
        Me.lblNombreCliente.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblNombreCliente.AutoSize = True
        Me.lblNombreCliente.Location = New System.Drawing.Point(61, 44)
        Me.lblNombreCliente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNombreCliente.Name = "lblNombreCliente"
        Me.lblNombreCliente.Size = New System.Drawing.Size(62, 20)
        Me.lblNombreCliente.TabIndex = 2
        Me.lblNombreCliente.Text = "Nombre:"
        '
        'txtRFC_CL
        '
        Me.txtRFC_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRFC_CL.Location = New System.Drawing.Point(131, 5)
        Me.txtRFC_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtRFC_CL.Name = "txtRFC_CL"
        Me.txtRFC_CL.Size = New System.Drawing.Size(291, 26)
        Me.txtRFC_CL.TabIndex = 0
        '
        'btnRazon
        '
        Me.tlpPrincipal.SetColumnSpan(Me.btnRazon, 2)
        Me.btnRazon.Location = New System.Drawing.Point(819, 77)
        Me.btnRazon.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnRazon.Name = "btnRazon"
        Me.tlpPrincipal.SetRowSpan(Me.btnRazon, 2)
        Me.btnRazon.Size = New System.Drawing.Size(312, 62)
        Me.btnRazon.TabIndex = 8
        Me.btnRazon.Text = "Razones Sociales"
        Me.btnRazon.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(84, 8)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(39, 20)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "RFC:"
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 80)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(117, 20)
        Me.Label32.TabIndex = 102
        Me.Label32.Text = "Apellido Paterno:"
        '
        'Label40
        '
        Me.Label40.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(4, 116)
        Me.Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(119, 20)
        Me.Label40.TabIndex = 103
        Me.Label40.Text = "Apellido Materno:"
        '
        'txtApPaterno_cl
        '
        Me.txtApPaterno_cl.Location = New System.Drawing.Point(131, 77)
        Me.txtApPaterno_cl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtApPaterno_cl.Name = "txtApPaterno_cl"
        Me.txtApPaterno_cl.Size = New System.Drawing.Size(576, 26)
        Me.txtApPaterno_cl.TabIndex = 2
        '
        'txtApMaterno_cl
        '
        Me.txtApMaterno_cl.Location = New System.Drawing.Point(131, 113)
        Me.txtApMaterno_cl.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtApMaterno_cl.Name = "txtApMaterno_cl"
        Me.txtApMaterno_cl.Size = New System.Drawing.Size(576, 26)
        Me.txtApMaterno_cl.TabIndex = 3
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(819, 5)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(64, 24)
        Me.RadioButton1.TabIndex = 6
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Fisica"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(891, 5)
        Me.RadioButton2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(62, 24)
        Me.RadioButton2.TabIndex = 7
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Moral"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'paneldatos
        '
        Me.paneldatos.AutoScroll = True
        Me.tlpPrincipal.SetColumnSpan(Me.paneldatos, 5)
        Me.paneldatos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.paneldatos.Location = New System.Drawing.Point(4, 149)
        Me.paneldatos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.paneldatos.Name = "paneldatos"
        Me.paneldatos.Size = New System.Drawing.Size(1281, 159)
        Me.paneldatos.TabIndex = 109
        '
        'chkVales
        '
        Me.chkVales.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkVales.AutoSize = True
        Me.tlpPrincipal.SetColumnSpan(Me.chkVales, 2)
        Me.chkVales.Location = New System.Drawing.Point(715, 42)
        Me.chkVales.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkVales.Name = "chkVales"
        Me.chkVales.Size = New System.Drawing.Size(128, 24)
        Me.chkVales.TabIndex = 4
        Me.chkVales.Text = "Cliente de Vales"
        Me.chkVales.UseVisualStyleBackColor = True
        '
        'GpDatos
        '
        Me.GpDatos.AutoSize = True
        Me.GpDatos.Controls.Add(Me.TableLayoutPanel12)
        Me.GpDatos.Location = New System.Drawing.Point(394, 15)
        Me.GpDatos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GpDatos.Name = "GpDatos"
        Me.GpDatos.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GpDatos.Size = New System.Drawing.Size(908, 190)
        Me.GpDatos.TabIndex = 8
        Me.GpDatos.TabStop = False
        Me.GpDatos.Text = "Datos Personales"
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 4
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 44.67274!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 55.32726!))
        Me.TableLayoutPanel12.Controls.Add(Me.txtFechaNacimiento_CL, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.Label22, 2, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.txtCurp_CL, 3, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.lblFechaNac, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.txtTelefono_CL, 1, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label23, 0, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label47, 2, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label49, 0, 2)
        Me.TableLayoutPanel12.Controls.Add(Me.Label48, 2, 2)
        Me.TableLayoutPanel12.Controls.Add(Me.Label54, 2, 3)
        Me.TableLayoutPanel12.Controls.Add(Me.Label50, 0, 3)
        Me.TableLayoutPanel12.Controls.Add(Me.txtAutoridad_CL, 1, 3)
        Me.TableLayoutPanel12.Controls.Add(Me.txtNumeroIdentificacion_CL, 3, 3)
        Me.TableLayoutPanel12.Controls.Add(Me.cmbPais_CL, 3, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.cmbActividad_CL, 1, 2)
        Me.TableLayoutPanel12.Controls.Add(Me.cmbTipoIdentificacion_CL, 3, 2)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(4, 24)
        Me.TableLayoutPanel12.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 5
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(900, 161)
        Me.TableLayoutPanel12.TabIndex = 1
        '
        'txtFechaNacimiento_CL
        '
        Me.txtFechaNacimiento_CL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFechaNacimiento_CL.Location = New System.Drawing.Point(174, 5)
        Me.txtFechaNacimiento_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFechaNacimiento_CL.Mask = "00/00/0000"
        Me.txtFechaNacimiento_CL.Name = "txtFechaNacimiento_CL"
        Me.txtFechaNacimiento_CL.Size = New System.Drawing.Size(247, 26)
        Me.txtFechaNacimiento_CL.TabIndex = 0
        Me.txtFechaNacimiento_CL.ValidatingType = GetType(Date)
        '
        'Label22
        '
        Me.Label22.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(530, 8)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(49, 20)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "CURP:"
        '
        'txtCurp_CL
        '
        Me.txtCurp_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCurp_CL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCurp_CL.Location = New System.Drawing.Point(587, 5)
        Me.txtCurp_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCurp_CL.Name = "txtCurp_CL"
        Me.txtCurp_CL.Size = New System.Drawing.Size(309, 26)
        Me.txtCurp_CL.TabIndex = 1
        Me.txtCurp_CL.TabStop = False
        Me.txtCurp_CL.Text = "."
        '
        'lblFechaNac
        '
        Me.lblFechaNac.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFechaNac.AutoSize = True
        Me.lblFechaNac.Location = New System.Drawing.Point(42, 8)
        Me.lblFechaNac.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFechaNac.Name = "lblFechaNac"
        Me.lblFechaNac.Size = New System.Drawing.Size(124, 20)
        Me.lblFechaNac.TabIndex = 9
        Me.lblFechaNac.Text = "Fecha Nacimiento:"
        '
        'txtTelefono_CL
        '
        Me.txtTelefono_CL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTelefono_CL.Location = New System.Drawing.Point(174, 41)
        Me.txtTelefono_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTelefono_CL.Name = "txtTelefono_CL"
        Me.txtTelefono_CL.Size = New System.Drawing.Size(247, 26)
        Me.txtTelefono_CL.TabIndex = 2
        Me.txtTelefono_CL.TabStop = False
        Me.txtTelefono_CL.Text = "."
        '
        'Label23
        '
        Me.Label23.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(99, 44)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 20)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "Telefono:"
        '
        'Label47
        '
        Me.Label47.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(454, 44)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(125, 20)
        Me.Label47.TabIndex = 10
        Me.Label47.Text = "Pais Nacionalidad:"
        '
        'Label49
        '
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(95, 81)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(71, 20)
        Me.Label49.TabIndex = 12
        Me.Label49.Text = "Actividad:"
        '
        'Label48
        '
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(450, 81)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(129, 20)
        Me.Label48.TabIndex = 11
        Me.Label48.Text = "Tipo Identificacion:"
        '
        'Label54
        '
        Me.Label54.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(429, 118)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(150, 20)
        Me.Label54.TabIndex = 14
        Me.Label54.Text = "Numero Identificacion:"
        '
        'Label50
        '
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(4, 118)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(162, 20)
        Me.Label50.TabIndex = 13
        Me.Label50.Text = "Autoridad Identificacion:"
        '
        'txtAutoridad_CL
        '
        Me.txtAutoridad_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAutoridad_CL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAutoridad_CL.Location = New System.Drawing.Point(174, 115)
        Me.txtAutoridad_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtAutoridad_CL.Name = "txtAutoridad_CL"
        Me.txtAutoridad_CL.Size = New System.Drawing.Size(247, 26)
        Me.txtAutoridad_CL.TabIndex = 6
        Me.txtAutoridad_CL.TabStop = False
        Me.txtAutoridad_CL.Text = "."
        '
        'txtNumeroIdentificacion_CL
        '
        Me.txtNumeroIdentificacion_CL.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumeroIdentificacion_CL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNumeroIdentificacion_CL.Location = New System.Drawing.Point(587, 115)
        Me.txtNumeroIdentificacion_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtNumeroIdentificacion_CL.Name = "txtNumeroIdentificacion_CL"
        Me.txtNumeroIdentificacion_CL.Size = New System.Drawing.Size(309, 26)
        Me.txtNumeroIdentificacion_CL.TabIndex = 7
        Me.txtNumeroIdentificacion_CL.TabStop = False
        Me.txtNumeroIdentificacion_CL.Text = "."
        '
        'cmbPais_CL
        '
        Me.cmbPais_CL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbPais_CL.FormattingEnabled = True
        Me.cmbPais_CL.Location = New System.Drawing.Point(587, 41)
        Me.cmbPais_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbPais_CL.Name = "cmbPais_CL"
        Me.cmbPais_CL.Size = New System.Drawing.Size(309, 28)
        Me.cmbPais_CL.TabIndex = 3
        '
        'cmbActividad_CL
        '
        Me.cmbActividad_CL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbActividad_CL.FormattingEnabled = True
        Me.cmbActividad_CL.Location = New System.Drawing.Point(174, 77)
        Me.cmbActividad_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbActividad_CL.Name = "cmbActividad_CL"
        Me.cmbActividad_CL.Size = New System.Drawing.Size(247, 28)
        Me.cmbActividad_CL.TabIndex = 4
        '
        'cmbTipoIdentificacion_CL
        '
        Me.cmbTipoIdentificacion_CL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTipoIdentificacion_CL.FormattingEnabled = True
        Me.cmbTipoIdentificacion_CL.Location = New System.Drawing.Point(587, 77)
        Me.cmbTipoIdentificacion_CL.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbTipoIdentificacion_CL.Name = "cmbTipoIdentificacion_CL"
        Me.cmbTipoIdentificacion_CL.Size = New System.Drawing.Size(309, 28)
        Me.cmbTipoIdentificacion_CL.TabIndex = 5
        '
        'tlpOtros
        '
        Me.tlpOtros.AutoSize = True
        Me.tlpOtros.ColumnCount = 2
        Me.tlpOtros.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpOtros.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpOtros.Controls.Add(Me.GroupBox7, 0, 0)
        Me.tlpOtros.Controls.Add(Me.GroupBox25, 1, 0)
        Me.tlpOtros.Location = New System.Drawing.Point(12, 15)
        Me.tlpOtros.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tlpOtros.Name = "tlpOtros"
        Me.tlpOtros.RowCount = 1
        Me.tlpOtros.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOtros.Size = New System.Drawing.Size(374, 142)
        Me.tlpOtros.TabIndex = 10
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.dgCorreos)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox7.Location = New System.Drawing.Point(4, 5)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox7.Size = New System.Drawing.Size(179, 132)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Correos"
        '
        'dgCorreos
        '
        Me.dgCorreos.BackgroundColor = System.Drawing.Color.White
        Me.dgCorreos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCorreos.ColumnHeadersVisible = False
        Me.dgCorreos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colIDCorreo, Me.colCorreo})
        Me.dgCorreos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCorreos.Location = New System.Drawing.Point(4, 24)
        Me.dgCorreos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgCorreos.Name = "dgCorreos"
        Me.dgCorreos.RowHeadersVisible = False
        Me.dgCorreos.RowHeadersWidth = 10
        Me.dgCorreos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCorreos.Size = New System.Drawing.Size(171, 103)
        Me.dgCorreos.TabIndex = 0
        '
        'colIDCorreo
        '
        Me.colIDCorreo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle8.NullValue = "0"
        Me.colIDCorreo.DefaultCellStyle = DataGridViewCellStyle8
        Me.colIDCorreo.HeaderText = "ID"
        Me.colIDCorreo.Name = "colIDCorreo"
        Me.colIDCorreo.Visible = False
        '
        'colCorreo
        '
        Me.colCorreo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colCorreo.HeaderText = "Correo"
        Me.colCorreo.Name = "colCorreo"
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.SplitContainer5)
        Me.GroupBox25.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox25.Location = New System.Drawing.Point(191, 5)
        Me.GroupBox25.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox25.Size = New System.Drawing.Size(179, 132)
        Me.GroupBox25.TabIndex = 4
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Codigos Barras"
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer5.IsSplitterFixed = True
        Me.SplitContainer5.Location = New System.Drawing.Point(4, 24)
        Me.SplitContainer5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.dgCodigos)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.Controls.Add(Me.Button5)
        Me.SplitContainer5.Panel2.Controls.Add(Me.Button6)
        Me.SplitContainer5.Size = New System.Drawing.Size(171, 103)
        Me.SplitContainer5.SplitterDistance = 138
        Me.SplitContainer5.SplitterWidth = 5
        Me.SplitContainer5.TabIndex = 107
        Me.SplitContainer5.TabStop = False
        '
        'dgCodigos
        '
        Me.dgCodigos.AllowUserToAddRows = False
        Me.dgCodigos.AllowUserToDeleteRows = False
        Me.dgCodigos.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgCodigos.BackgroundColor = System.Drawing.Color.White
        Me.dgCodigos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgCodigos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgCodigos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgCodigos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCodigos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCodigo, Me.colActivo})
        Me.dgCodigos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgCodigos.Location = New System.Drawing.Point(0, 0)
        Me.dgCodigos.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgCodigos.MultiSelect = False
        Me.dgCodigos.Name = "dgCodigos"
        Me.dgCodigos.ReadOnly = True
        Me.dgCodigos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgCodigos.RowHeadersVisible = False
        Me.dgCodigos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCodigos.Size = New System.Drawing.Size(138, 103)
        Me.dgCodigos.TabIndex = 1
        '
        'colCodigo
        '
        Me.colCodigo.HeaderText = "Codigo"
        Me.colCodigo.Name = "colCodigo"
        Me.colCodigo.ReadOnly = True
        '
        'colActivo
        '
        Me.colActivo.HeaderText = "Estado"
        Me.colActivo.Name = "colActivo"
        Me.colActivo.ReadOnly = True
        '
        'Button5
        '
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button5.Location = New System.Drawing.Point(0, 0)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(28, 57)
        Me.Button5.TabIndex = 0
        Me.Button5.Text = "+"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button6.Location = New System.Drawing.Point(0, 52)
        Me.Button6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(28, 51)
        Me.Button6.TabIndex = 1
        Me.Button6.Text = "-"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'ctrCliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tlpApoderado)
        Me.Controls.Add(Me.GpDirecciones)
        Me.Controls.Add(Me.gpVales)
        Me.Controls.Add(Me.tlpPrincipal)
        Me.Controls.Add(Me.GpDatos)
        Me.Controls.Add(Me.tlpOtros)
        Me.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "ctrCliente"
        Me.Size = New System.Drawing.Size(1320, 842)
        Me.tlpApoderado.ResumeLayout(False)
        Me.tlpApoderado.PerformLayout()
        Me.GpDirecciones.ResumeLayout(False)
        CType(Me.dgDirecciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpVales.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.TableLayoutPanel26.ResumeLayout(False)
        Me.TableLayoutPanel26.PerformLayout()
        Me.tlpPrincipal.ResumeLayout(False)
        Me.tlpPrincipal.PerformLayout()
        Me.GpDatos.ResumeLayout(False)
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        Me.tlpOtros.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.dgCorreos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox25.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        CType(Me.dgCodigos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
