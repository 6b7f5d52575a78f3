<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.tlpServicios = New System.Windows.Forms.TableLayoutPanel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.status = New System.Windows.Forms.StatusStrip()
        Me.lblstatus1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblstatus2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CerrarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerramientasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PonerFacturaEnRevisionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarcarFacturaComoEnviadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReenviarFacturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObtenerFacturasPorEmitirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReiniciarUnidadVirtualToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BorrarTodosLosArchivosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.colRFC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEfectivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNotas = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ERRORT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.lblDallavio = New System.Windows.Forms.Label()
        Me.lblCredito = New System.Windows.Forms.Label()
        Me.lblEfectivo = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.UsrGrafica1 = New Monitor_Servicios.usrGraficaDoble()
        Me.status.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpServicios
        '
        Me.tlpServicios.AutoScroll = True
        Me.tlpServicios.ColumnCount = 1
        Me.tlpServicios.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpServicios.Dock = System.Windows.Forms.DockStyle.Left
        Me.tlpServicios.Location = New System.Drawing.Point(0, 24)
        Me.tlpServicios.Name = "tlpServicios"
        Me.tlpServicios.RowCount = 2
        Me.tlpServicios.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpServicios.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpServicios.Size = New System.Drawing.Size(360, 716)
        Me.tlpServicios.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'status
        '
        Me.status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblstatus1, Me.lblstatus2})
        Me.status.Location = New System.Drawing.Point(0, 740)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(1150, 23)
        Me.status.TabIndex = 1
        Me.status.Text = "StatusStrip1"
        '
        'lblstatus1
        '
        Me.lblstatus1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstatus1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblstatus1.Margin = New System.Windows.Forms.Padding(0, 3, 150, 2)
        Me.lblstatus1.Name = "lblstatus1"
        Me.lblstatus1.Size = New System.Drawing.Size(13, 18)
        Me.lblstatus1.Text = "."
        '
        'lblstatus2
        '
        Me.lblstatus2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstatus2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblstatus2.Name = "lblstatus2"
        Me.lblstatus2.Size = New System.Drawing.Size(13, 18)
        Me.lblstatus2.Text = "."
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuToolStripMenuItem, Me.HerramientasToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1150, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenuToolStripMenuItem
        '
        Me.MenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CerrarToolStripMenuItem})
        Me.MenuToolStripMenuItem.Name = "MenuToolStripMenuItem"
        Me.MenuToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.MenuToolStripMenuItem.Text = "Menu"
        '
        'CerrarToolStripMenuItem
        '
        Me.CerrarToolStripMenuItem.Name = "CerrarToolStripMenuItem"
        Me.CerrarToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.CerrarToolStripMenuItem.Text = "Cerrar"
        '
        'HerramientasToolStripMenuItem
        '
        Me.HerramientasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PonerFacturaEnRevisionToolStripMenuItem, Me.MarcarFacturaComoEnviadaToolStripMenuItem, Me.ReenviarFacturaToolStripMenuItem, Me.ObtenerFacturasPorEmitirToolStripMenuItem, Me.ReiniciarUnidadVirtualToolStripMenuItem, Me.BorrarTodosLosArchivosToolStripMenuItem})
        Me.HerramientasToolStripMenuItem.Name = "HerramientasToolStripMenuItem"
        Me.HerramientasToolStripMenuItem.Size = New System.Drawing.Size(90, 20)
        Me.HerramientasToolStripMenuItem.Text = "Herramientas"
        '
        'PonerFacturaEnRevisionToolStripMenuItem
        '
        Me.PonerFacturaEnRevisionToolStripMenuItem.Name = "PonerFacturaEnRevisionToolStripMenuItem"
        Me.PonerFacturaEnRevisionToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.PonerFacturaEnRevisionToolStripMenuItem.Text = "Poner Factura en Revision"
        '
        'MarcarFacturaComoEnviadaToolStripMenuItem
        '
        Me.MarcarFacturaComoEnviadaToolStripMenuItem.Name = "MarcarFacturaComoEnviadaToolStripMenuItem"
        Me.MarcarFacturaComoEnviadaToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.MarcarFacturaComoEnviadaToolStripMenuItem.Text = "Marcar Factura como Enviada"
        '
        'ReenviarFacturaToolStripMenuItem
        '
        Me.ReenviarFacturaToolStripMenuItem.Name = "ReenviarFacturaToolStripMenuItem"
        Me.ReenviarFacturaToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ReenviarFacturaToolStripMenuItem.Text = "Reenviar Factura"
        '
        'ObtenerFacturasPorEmitirToolStripMenuItem
        '
        Me.ObtenerFacturasPorEmitirToolStripMenuItem.Name = "ObtenerFacturasPorEmitirToolStripMenuItem"
        Me.ObtenerFacturasPorEmitirToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ObtenerFacturasPorEmitirToolStripMenuItem.Text = "Obtener Facturas por Emitir"
        '
        'ReiniciarUnidadVirtualToolStripMenuItem
        '
        Me.ReiniciarUnidadVirtualToolStripMenuItem.Name = "ReiniciarUnidadVirtualToolStripMenuItem"
        Me.ReiniciarUnidadVirtualToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.ReiniciarUnidadVirtualToolStripMenuItem.Text = "Reiniciar Unidad Virtual"
        '
        'BorrarTodosLosArchivosToolStripMenuItem
        '
        Me.BorrarTodosLosArchivosToolStripMenuItem.Name = "BorrarTodosLosArchivosToolStripMenuItem"
        Me.BorrarTodosLosArchivosToolStripMenuItem.Size = New System.Drawing.Size(231, 22)
        Me.BorrarTodosLosArchivosToolStripMenuItem.Text = "Borrar Todos los Archivos"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackgroundImage = My.Resources.Resources.fondo1
        Me.TableLayoutPanel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox7, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.UsrGrafica1, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox1, 1, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(360, 24)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 90.3849!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.615096!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(790, 716)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.DataGridView1)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!)
        Me.GroupBox7.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox7.Location = New System.Drawing.Point(3, 11)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(389, 195)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "FACTURAS POR TIMBRAR"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colRFC, Me.colEfectivo, Me.colCredito, Me.colNotas, Me.ERRORT})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 25)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.MinimumHeight = 30
        Me.DataGridView1.Size = New System.Drawing.Size(383, 167)
        Me.DataGridView1.TabIndex = 1
        '
        'colRFC
        '
        Me.colRFC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRFC.DefaultCellStyle = DataGridViewCellStyle1
        Me.colRFC.FillWeight = 170.0!
        Me.colRFC.HeaderText = "RFC"
        Me.colRFC.Name = "colRFC"
        Me.colRFC.ReadOnly = True
        Me.colRFC.Width = 5
        '
        'colEfectivo
        '
        Me.colEfectivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colEfectivo.DefaultCellStyle = DataGridViewCellStyle2
        Me.colEfectivo.FillWeight = 50.0!
        Me.colEfectivo.HeaderText = "EFECTIVO"
        Me.colEfectivo.Name = "colEfectivo"
        Me.colEfectivo.ReadOnly = True
        Me.colEfectivo.Width = 5
        '
        'colCredito
        '
        Me.colCredito.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colCredito.DefaultCellStyle = DataGridViewCellStyle3
        Me.colCredito.FillWeight = 150.0!
        Me.colCredito.HeaderText = "CREDITO"
        Me.colCredito.Name = "colCredito"
        Me.colCredito.ReadOnly = True
        Me.colCredito.Width = 5
        '
        'colNotas
        '
        Me.colNotas.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colNotas.DefaultCellStyle = DataGridViewCellStyle4
        Me.colNotas.HeaderText = "NOTAS"
        Me.colNotas.Name = "colNotas"
        Me.colNotas.ReadOnly = True
        Me.colNotas.Width = 5
        '
        'ERRORT
        '
        Me.ERRORT.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ERRORT.DefaultCellStyle = DataGridViewCellStyle5
        Me.ERRORT.HeaderText = "ERROR"
        Me.ERRORT.Name = "ERRORT"
        Me.ERRORT.ReadOnly = True
        Me.ERRORT.Width = 5
        '
        'GroupBox1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.GroupBox1, 2)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel6)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.GroupBox1.Location = New System.Drawing.Point(398, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(389, 195)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Facturas"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 3
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 32.98245!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.68422!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel6.Controls.Add(Me.GroupBox8, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.GroupBox9, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.GroupBox3, 2, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 25)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(383, 167)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox8.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(120, 161)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Por Enviar"
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label3.Location = New System.Drawing.Point(3, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 133)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "{0} "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.lblDallavio)
        Me.GroupBox9.Controls.Add(Me.lblCredito)
        Me.GroupBox9.Controls.Add(Me.lblEfectivo)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox9.Location = New System.Drawing.Point(129, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(123, 161)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "En Revision"
        '
        'lblDallavio
        '
        Me.lblDallavio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDallavio.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDallavio.Font = New System.Drawing.Font("Arial Rounded MT Bold", 18.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDallavio.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblDallavio.Location = New System.Drawing.Point(3, 95)
        Me.lblDallavio.Name = "lblDallavio"
        Me.lblDallavio.Size = New System.Drawing.Size(117, 35)
        Me.lblDallavio.TabIndex = 2
        Me.lblDallavio.Text = "DALLAVIO {0}"
        Me.lblDallavio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCredito
        '
        Me.lblCredito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCredito.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCredito.Font = New System.Drawing.Font("Arial Rounded MT Bold", 18.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredito.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblCredito.Location = New System.Drawing.Point(3, 60)
        Me.lblCredito.Name = "lblCredito"
        Me.lblCredito.Size = New System.Drawing.Size(117, 35)
        Me.lblCredito.TabIndex = 1
        Me.lblCredito.Text = "CREDITO {0}"
        Me.lblCredito.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEfectivo
        '
        Me.lblEfectivo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblEfectivo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblEfectivo.Font = New System.Drawing.Font("Arial Rounded MT Bold", 18.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEfectivo.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblEfectivo.Location = New System.Drawing.Point(3, 25)
        Me.lblEfectivo.Name = "lblEfectivo"
        Me.lblEfectivo.Size = New System.Drawing.Size(117, 35)
        Me.lblEfectivo.TabIndex = 0
        Me.lblEfectivo.Text = "EFECTIVO {0}"
        Me.lblEfectivo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Crimson
        Me.GroupBox3.Location = New System.Drawing.Point(258, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(122, 161)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Errores"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox6, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 25)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(116, 133)
        Me.TableLayoutPanel3.TabIndex = 6
        '
        'GroupBox6
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.GroupBox6, 2)
        Me.GroupBox6.Controls.Add(Me.TableLayoutPanel4)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(110, 127)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Envio"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label4, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LinkLabel1, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 25)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 72.11539!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 27.88461!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(104, 99)
        Me.TableLayoutPanel4.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 44.0!)
        Me.Label4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label4.Location = New System.Drawing.Point(3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 71)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "{0}"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(5, 78)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(96, 21)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Reenviar"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'UsrGrafica1
        '
        Me.TableLayoutPanel2.SetColumnSpan(Me.UsrGrafica1, 3)
        Me.UsrGrafica1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UsrGrafica1.Location = New System.Drawing.Point(3, 212)
        Me.UsrGrafica1.Name = "UsrGrafica1"
        Me.TableLayoutPanel2.SetRowSpan(Me.UsrGrafica1, 2)
        Me.UsrGrafica1.Size = New System.Drawing.Size(784, 501)
        Me.UsrGrafica1.TabIndex = 8
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1150, 763)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.tlpServicios)
        Me.Controls.Add(Me.status)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Monitor GARRIDOR"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.status.ResumeLayout(False)
        Me.status.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpServicios As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents status As System.Windows.Forms.StatusStrip
    Friend WithEvents lblstatus1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblstatus2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblEfectivo As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents UsrGrafica1 As usrGraficaDoble
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CerrarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HerramientasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PonerFacturaEnRevisionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarcarFacturaComoEnviadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReenviarFacturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObtenerFacturasPorEmitirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ReiniciarUnidadVirtualToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colRFC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEfectivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCredito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNotas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ERRORT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BorrarTodosLosArchivosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblDallavio As System.Windows.Forms.Label
    Friend WithEvents lblCredito As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker

End Class
