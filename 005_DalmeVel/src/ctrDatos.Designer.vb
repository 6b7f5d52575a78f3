<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrDatos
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
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbEstaciones = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ctrDireccion = New DalmeVel.ctrDireccion()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.chkCorreos = New System.Windows.Forms.CheckedListBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRFC = New System.Windows.Forms.TextBox()
        Me.txtNombreCliente = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCURP = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtNoCliente = New System.Windows.Forms.TextBox()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblFolioFactura = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel3.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.GroupBox1.SuspendLayout
        Me.TableLayoutPanel7.SuspendLayout
        Me.GroupBox5.SuspendLayout
        Me.TableLayoutPanel8.SuspendLayout
        Me.GroupBox4.SuspendLayout
        Me.SuspendLayout
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20!))
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox3, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox4, 2, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(850, 278)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'GroupBox2
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.GroupBox2, 2)
        Me.GroupBox2.Controls.Add(Me.cmbEstaciones)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.GroupBox2.Size = New System.Drawing.Size(680, 62)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Estacion"
        '
        'cmbEstaciones
        '
        Me.cmbEstaciones.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbEstaciones.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbEstaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbEstaciones.FormattingEnabled = true
        Me.cmbEstaciones.Location = New System.Drawing.Point(4, 25)
        Me.cmbEstaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.cmbEstaciones.Name = "cmbEstaciones"
        Me.cmbEstaciones.Size = New System.Drawing.Size(672, 28)
        Me.cmbEstaciones.TabIndex = 100
        '
        'GroupBox3
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.GroupBox3, 3)
        Me.GroupBox3.Controls.Add(Me.ctrDireccion)
        Me.GroupBox3.Controls.Add(Me.LinkLabel1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(4, 167)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.GroupBox3.Size = New System.Drawing.Size(842, 105)
        Me.GroupBox3.TabIndex = 101
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "Direccion Fiscal"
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
        Me.ctrDireccion.Seleccion = false
        Me.ctrDireccion.SePuedeSeleccionar = false
        Me.ctrDireccion.Size = New System.Drawing.Size(834, 57)
        Me.ctrDireccion.TabIndex = 0
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LinkLabel1.Location = New System.Drawing.Point(4, 78)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(834, 21)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = true
        Me.LinkLabel1.Text = "Seleccionar"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'GroupBox1
        '
        Me.TableLayoutPanel3.SetColumnSpan(Me.GroupBox1, 3)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel7)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 62)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Size = New System.Drawing.Size(850, 99)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Cliente"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.55718!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.44282!))
        Me.TableLayoutPanel7.Controls.Add(Me.GroupBox5, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel8, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 19)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(850, 75)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkCorreos)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(523, 0)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox5.Size = New System.Drawing.Size(327, 75)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = false
        Me.GroupBox5.Text = "Correos"
        '
        'chkCorreos
        '
        Me.chkCorreos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCorreos.FormattingEnabled = true
        Me.chkCorreos.Location = New System.Drawing.Point(0, 19)
        Me.chkCorreos.Margin = New System.Windows.Forms.Padding(0)
        Me.chkCorreos.Name = "chkCorreos"
        Me.chkCorreos.Size = New System.Drawing.Size(327, 56)
        Me.chkCorreos.TabIndex = 103
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 6
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33223!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 42.59259!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.69136!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.txtRFC, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.txtNombreCliente, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label11, 3, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.txtCURP, 4, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label9, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.txtNoCliente, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.txtTelefono, 4, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.Label12, 3, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.LinkLabel2, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 4
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(523, 75)
        Me.TableLayoutPanel8.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.Location = New System.Drawing.Point(82, 5)
        Me.Label2.Margin = New System.Windows.Forms.Padding(1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "RFC:"
        '
        'txtRFC
        '
        Me.txtRFC.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TableLayoutPanel8.SetColumnSpan(Me.txtRFC, 2)
        Me.txtRFC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRFC.Location = New System.Drawing.Point(131, 1)
        Me.txtRFC.Margin = New System.Windows.Forms.Padding(1)
        Me.txtRFC.Name = "txtRFC"
        Me.txtRFC.Size = New System.Drawing.Size(126, 26)
        Me.txtRFC.TabIndex = 101
        Me.ToolTip1.SetToolTip(Me.txtRFC, "Capture el RFC del Cliente o Presione F4 para busqueda Avanzada")
        '
        'txtNombreCliente
        '
        Me.txtNombreCliente.BackColor = System.Drawing.Color.White
        Me.txtNombreCliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TableLayoutPanel8.SetColumnSpan(Me.txtNombreCliente, 5)
        Me.txtNombreCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNombreCliente.Font = New System.Drawing.Font("Arial Narrow", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtNombreCliente.Location = New System.Drawing.Point(131, 29)
        Me.txtNombreCliente.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNombreCliente.Name = "txtNombreCliente"
        Me.txtNombreCliente.ReadOnly = true
        Me.txtNombreCliente.Size = New System.Drawing.Size(391, 19)
        Me.txtNombreCliente.TabIndex = 10
        Me.txtNombreCliente.TabStop = false
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoSize = true
        Me.Label11.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label11.Location = New System.Drawing.Point(319, 5)
        Me.Label11.Margin = New System.Windows.Forms.Padding(1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 18)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "CURP:"
        '
        'txtCURP
        '
        Me.txtCURP.BackColor = System.Drawing.Color.White
        Me.txtCURP.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TableLayoutPanel8.SetColumnSpan(Me.txtCURP, 2)
        Me.txtCURP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCURP.Font = New System.Drawing.Font("Arial Narrow", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtCURP.Location = New System.Drawing.Point(381, 1)
        Me.txtCURP.Margin = New System.Windows.Forms.Padding(1)
        Me.txtCURP.Name = "txtCURP"
        Me.txtCURP.ReadOnly = true
        Me.txtCURP.Size = New System.Drawing.Size(141, 19)
        Me.txtCURP.TabIndex = 7
        Me.txtCURP.TabStop = false
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = true
        Me.Label9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label9.Location = New System.Drawing.Point(1, 50)
        Me.Label9.Margin = New System.Windows.Forms.Padding(1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 18)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "# ClienteUnico:"
        '
        'txtNoCliente
        '
        Me.txtNoCliente.BackColor = System.Drawing.Color.White
        Me.txtNoCliente.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNoCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNoCliente.Font = New System.Drawing.Font("Arial Narrow", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtNoCliente.Location = New System.Drawing.Point(131, 50)
        Me.txtNoCliente.Margin = New System.Windows.Forms.Padding(1)
        Me.txtNoCliente.Name = "txtNoCliente"
        Me.txtNoCliente.ReadOnly = true
        Me.txtNoCliente.Size = New System.Drawing.Size(94, 19)
        Me.txtNoCliente.TabIndex = 9
        Me.txtNoCliente.TabStop = false
        '
        'txtTelefono
        '
        Me.txtTelefono.BackColor = System.Drawing.Color.White
        Me.txtTelefono.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TableLayoutPanel8.SetColumnSpan(Me.txtTelefono, 2)
        Me.txtTelefono.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTelefono.Font = New System.Drawing.Font("Arial Narrow", 12!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtTelefono.Location = New System.Drawing.Point(381, 50)
        Me.txtTelefono.Margin = New System.Windows.Forms.Padding(1)
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.ReadOnly = true
        Me.txtTelefono.Size = New System.Drawing.Size(141, 19)
        Me.txtTelefono.TabIndex = 8
        Me.txtTelefono.TabStop = false
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label12.AutoSize = true
        Me.Label12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label12.Location = New System.Drawing.Point(297, 50)
        Me.Label12.Margin = New System.Windows.Forms.Padding(1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 18)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Telefono:"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LinkLabel2.AutoSize = true
        Me.LinkLabel2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12!)
        Me.LinkLabel2.Location = New System.Drawing.Point(2, 29)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(1)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(127, 18)
        Me.LinkLabel2.TabIndex = 102
        Me.LinkLabel2.TabStop = true
        Me.LinkLabel2.Text = "Nombre Fiscal:"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblFolioFactura)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(683, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(164, 56)
        Me.GroupBox4.TabIndex = 102
        Me.GroupBox4.TabStop = false
        Me.GroupBox4.Text = "Folio Factura"
        '
        'lblFolioFactura
        '
        Me.lblFolioFactura.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFolioFactura.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblFolioFactura.Location = New System.Drawing.Point(3, 22)
        Me.lblFolioFactura.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFolioFactura.Name = "lblFolioFactura"
        Me.lblFolioFactura.Size = New System.Drawing.Size(158, 31)
        Me.lblFolioFactura.TabIndex = 4
        Me.lblFolioFactura.Text = "."
        Me.lblFolioFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctrDatos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8!, 20!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Font = New System.Drawing.Font("Arial Narrow", 12!, System.Drawing.FontStyle.Bold)
        Me.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.Name = "ctrDatos"
        Me.Size = New System.Drawing.Size(850, 278)
        Me.TableLayoutPanel3.ResumeLayout(false)
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox1.ResumeLayout(false)
        Me.TableLayoutPanel7.ResumeLayout(false)
        Me.GroupBox5.ResumeLayout(false)
        Me.TableLayoutPanel8.ResumeLayout(false)
        Me.TableLayoutPanel8.PerformLayout
        Me.GroupBox4.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEstaciones As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ctrDireccion As DalmeVel.ctrDireccion
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkCorreos As System.Windows.Forms.CheckedListBox
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRFC As System.Windows.Forms.TextBox
    Friend WithEvents txtNombreCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCURP As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNoCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblFolioFactura As System.Windows.Forms.Label

End Class
