<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrNuevoCanje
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
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.picProducto = New System.Windows.Forms.PictureBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmbzona2 = New System.Windows.Forms.ComboBox
        Me.cmbAlmacen2 = New System.Windows.Forms.ComboBox
        Me.cmbProducto = New System.Windows.Forms.ComboBox
        Me.txtCantidad = New System.Windows.Forms.TextBox
        Me.lblRFC = New System.Windows.Forms.Label
        Me.lblcliente = New System.Windows.Forms.Label
        Me.lblDireccion = New System.Windows.Forms.Label
        Me.lblptos = New System.Windows.Forms.Label
        Me.txtcliente = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtComentarios = New System.Windows.Forms.TextBox
        Me.opcCanje = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel
        Me.rPesos = New System.Windows.Forms.RadioButton
        Me.rPuntos = New System.Windows.Forms.RadioButton
        Me.rPuntosPesos = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.TableLayoutPanel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.picProducto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.opcCanje.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 6
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label11, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label12, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label14, 1, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.Label15, 1, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.Label16, 1, 6)
        Me.TableLayoutPanel5.Controls.Add(Me.Label18, 1, 8)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel1, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.Panel2, 1, 7)
        Me.TableLayoutPanel5.Controls.Add(Me.Label20, 3, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.Label21, 3, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.picProducto, 3, 10)
        Me.TableLayoutPanel5.Controls.Add(Me.Label19, 3, 8)
        Me.TableLayoutPanel5.Controls.Add(Me.cmbzona2, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.cmbAlmacen2, 2, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.cmbProducto, 2, 8)
        Me.TableLayoutPanel5.Controls.Add(Me.txtCantidad, 4, 8)
        Me.TableLayoutPanel5.Controls.Add(Me.lblRFC, 2, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.lblcliente, 4, 5)
        Me.TableLayoutPanel5.Controls.Add(Me.lblDireccion, 2, 6)
        Me.TableLayoutPanel5.Controls.Add(Me.lblptos, 4, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.txtcliente, 2, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.Label1, 1, 9)
        Me.TableLayoutPanel5.Controls.Add(Me.txtComentarios, 2, 9)
        Me.TableLayoutPanel5.Controls.Add(Me.opcCanje, 1, 10)
        Me.TableLayoutPanel5.Controls.Add(Me.Label2, 4, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 14
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 8.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(796, 610)
        Me.TableLayoutPanel5.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(62, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 20)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Zona:"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(38, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 20)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Almacen:"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(49, 102)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 20)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Cliente:"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(66, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(39, 20)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "RFC:"
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(33, 148)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 20)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Direccion:"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(35, 194)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 20)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Producto:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.TableLayoutPanel5.SetColumnSpan(Me.Panel1, 4)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(10, 76)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(776, 20)
        Me.Panel1.TabIndex = 11
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.BackColor = System.Drawing.Color.DodgerBlue
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(776, 20)
        Me.TableLayoutPanel6.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(91, 20)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Datos Cliente"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.TableLayoutPanel5.SetColumnSpan(Me.Panel2, 4)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel7)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(10, 168)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(776, 20)
        Me.Panel2.TabIndex = 12
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.DodgerBlue
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.Label17, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(776, 20)
        Me.TableLayoutPanel7.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(3, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 20)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Datos Producto"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(424, 102)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 20)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "Puntos:"
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(419, 128)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 20)
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "Nombre:"
        '
        'picProducto
        '
        Me.picProducto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel5.SetColumnSpan(Me.picProducto, 2)
        Me.picProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picProducto.Location = New System.Drawing.Point(413, 255)
        Me.picProducto.Name = "picProducto"
        Me.TableLayoutPanel5.SetRowSpan(Me.picProducto, 3)
        Me.picProducto.Size = New System.Drawing.Size(370, 332)
        Me.picProducto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picProducto.TabIndex = 9
        Me.picProducto.TabStop = False
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(413, 194)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 20)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Cantidad:"
        '
        'cmbzona2
        '
        Me.cmbzona2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbzona2.FormattingEnabled = True
        Me.cmbzona2.Location = New System.Drawing.Point(111, 11)
        Me.cmbzona2.Name = "cmbzona2"
        Me.cmbzona2.Size = New System.Drawing.Size(296, 28)
        Me.cmbzona2.TabIndex = 1
        '
        'cmbAlmacen2
        '
        Me.cmbAlmacen2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbAlmacen2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbAlmacen2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlmacen2.FormattingEnabled = True
        Me.cmbAlmacen2.Location = New System.Drawing.Point(111, 45)
        Me.cmbAlmacen2.Name = "cmbAlmacen2"
        Me.cmbAlmacen2.Size = New System.Drawing.Size(296, 28)
        Me.cmbAlmacen2.TabIndex = 2
        '
        'cmbProducto
        '
        Me.cmbProducto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbProducto.FormattingEnabled = True
        Me.cmbProducto.Location = New System.Drawing.Point(111, 191)
        Me.cmbProducto.Name = "cmbProducto"
        Me.cmbProducto.Size = New System.Drawing.Size(296, 28)
        Me.cmbProducto.TabIndex = 4
        '
        'txtCantidad
        '
        Me.txtCantidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCantidad.Location = New System.Drawing.Point(487, 191)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(296, 26)
        Me.txtCantidad.TabIndex = 5
        '
        'lblRFC
        '
        Me.lblRFC.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRFC.AutoSize = True
        Me.lblRFC.Location = New System.Drawing.Point(111, 128)
        Me.lblRFC.Name = "lblRFC"
        Me.lblRFC.Size = New System.Drawing.Size(13, 20)
        Me.lblRFC.TabIndex = 21
        Me.lblRFC.Text = "."
        '
        'lblcliente
        '
        Me.lblcliente.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblcliente.AutoSize = True
        Me.lblcliente.Location = New System.Drawing.Point(487, 128)
        Me.lblcliente.Name = "lblcliente"
        Me.lblcliente.Size = New System.Drawing.Size(13, 20)
        Me.lblcliente.TabIndex = 22
        Me.lblcliente.Text = "."
        '
        'lblDireccion
        '
        Me.lblDireccion.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblDireccion.AutoSize = True
        Me.TableLayoutPanel5.SetColumnSpan(Me.lblDireccion, 3)
        Me.lblDireccion.Location = New System.Drawing.Point(111, 148)
        Me.lblDireccion.Name = "lblDireccion"
        Me.lblDireccion.Size = New System.Drawing.Size(13, 20)
        Me.lblDireccion.TabIndex = 23
        Me.lblDireccion.Text = "."
        '
        'lblptos
        '
        Me.lblptos.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblptos.AutoSize = True
        Me.lblptos.Location = New System.Drawing.Point(487, 102)
        Me.lblptos.Name = "lblptos"
        Me.lblptos.Size = New System.Drawing.Size(16, 20)
        Me.lblptos.TabIndex = 24
        Me.lblptos.Text = "0"
        '
        'txtcliente
        '
        Me.txtcliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtcliente.Location = New System.Drawing.Point(111, 99)
        Me.txtcliente.Name = "txtcliente"
        Me.txtcliente.Size = New System.Drawing.Size(296, 26)
        Me.txtcliente.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 226)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 20)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Comentarios:"
        '
        'txtComentarios
        '
        Me.txtComentarios.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel5.SetColumnSpan(Me.txtComentarios, 3)
        Me.txtComentarios.Location = New System.Drawing.Point(111, 223)
        Me.txtComentarios.Name = "txtComentarios"
        Me.txtComentarios.Size = New System.Drawing.Size(672, 26)
        Me.txtComentarios.TabIndex = 6
        '
        'opcCanje
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.opcCanje, 2)
        Me.opcCanje.Controls.Add(Me.TableLayoutPanel8)
        Me.opcCanje.Dock = System.Windows.Forms.DockStyle.Fill
        Me.opcCanje.Location = New System.Drawing.Point(13, 255)
        Me.opcCanje.Name = "opcCanje"
        Me.TableLayoutPanel5.SetRowSpan(Me.opcCanje, 3)
        Me.opcCanje.Size = New System.Drawing.Size(394, 332)
        Me.opcCanje.TabIndex = 10
        Me.opcCanje.TabStop = False
        Me.opcCanje.Text = "Opcion de Canje"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.rPesos, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.rPuntos, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.rPuntosPesos, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 22)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(388, 307)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'rPesos
        '
        Me.rPesos.AutoSize = True
        Me.rPesos.Location = New System.Drawing.Point(40, 207)
        Me.rPesos.Margin = New System.Windows.Forms.Padding(40, 3, 3, 3)
        Me.rPesos.Name = "rPesos"
        Me.rPesos.Size = New System.Drawing.Size(125, 24)
        Me.rPesos.TabIndex = 2
        Me.rPesos.TabStop = True
        Me.rPesos.Text = "Puntos + Pesos"
        Me.rPesos.UseVisualStyleBackColor = True
        '
        'rPuntos
        '
        Me.rPuntos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rPuntos.AutoSize = True
        Me.rPuntos.Location = New System.Drawing.Point(40, 75)
        Me.rPuntos.Margin = New System.Windows.Forms.Padding(40, 3, 3, 3)
        Me.rPuntos.Name = "rPuntos"
        Me.rPuntos.Size = New System.Drawing.Size(71, 24)
        Me.rPuntos.TabIndex = 0
        Me.rPuntos.TabStop = True
        Me.rPuntos.Text = "Puntos"
        Me.rPuntos.UseVisualStyleBackColor = True
        '
        'rPuntosPesos
        '
        Me.rPuntosPesos.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.rPuntosPesos.AutoSize = True
        Me.rPuntosPesos.Location = New System.Drawing.Point(40, 141)
        Me.rPuntosPesos.Margin = New System.Windows.Forms.Padding(40, 3, 3, 3)
        Me.rPuntosPesos.Name = "rPuntosPesos"
        Me.rPuntosPesos.Size = New System.Drawing.Size(125, 24)
        Me.rPuntosPesos.TabIndex = 1
        Me.rPuntosPesos.TabStop = True
        Me.rPuntosPesos.Text = "Puntos + Pesos"
        Me.rPuntosPesos.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(655, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 20)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Lector Tarjeta"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BackgroundWorker1
        '
        '
        'usrNuevoCanje
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel5)
        Me.Name = "usrNuevoCanje"
        Me.Size = New System.Drawing.Size(796, 610)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        CType(Me.picProducto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.opcCanje.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents picProducto As System.Windows.Forms.PictureBox
    Friend WithEvents opcCanje As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rPuntos As System.Windows.Forms.RadioButton
    Friend WithEvents rPuntosPesos As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbzona2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAlmacen2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbProducto As System.Windows.Forms.ComboBox
    Friend WithEvents txtcliente As System.Windows.Forms.TextBox
    Friend WithEvents txtCantidad As System.Windows.Forms.TextBox
    Friend WithEvents lblRFC As System.Windows.Forms.Label
    Friend WithEvents lblcliente As System.Windows.Forms.Label
    Friend WithEvents lblDireccion As System.Windows.Forms.Label
    Friend WithEvents lblptos As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtComentarios As System.Windows.Forms.TextBox
    Friend WithEvents rPesos As System.Windows.Forms.RadioButton

End Class
