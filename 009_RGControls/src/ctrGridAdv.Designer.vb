<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctrGridAdv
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Direcciones = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgValores = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblComision1 = New System.Windows.Forms.Label()
        Me.lblSubTotal1 = New System.Windows.Forms.Label()
        Me.lblIVA1 = New System.Windows.Forms.Label()
        Me.lblTotal1 = New System.Windows.Forms.Label()
        Me.lblPorcentaje = New System.Windows.Forms.Label()
        Me.lblCantidad = New System.Windows.Forms.Label()
        Me.lblComision = New System.Windows.Forms.Label()
        Me.lblSubTotal = New System.Windows.Forms.Label()
        Me.lblIVA = New System.Windows.Forms.Label()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Direcciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Direcciones.Panel1.SuspendLayout()
        Me.Direcciones.Panel2.SuspendLayout()
        Me.Direcciones.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgValores, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.Direcciones)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe WP Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(681, 299)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Titulo"
        '
        'Direcciones
        '
        Me.Direcciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Direcciones.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.Direcciones.Font = New System.Drawing.Font("Segoe WP", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Direcciones.IsSplitterFixed = True
        Me.Direcciones.Location = New System.Drawing.Point(3, 29)
        Me.Direcciones.Name = "Direcciones"
        '
        'Direcciones.Panel1
        '
        Me.Direcciones.Panel1.Controls.Add(Me.TableLayoutPanel2)
        '
        'Direcciones.Panel2
        '
        Me.Direcciones.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Direcciones.Size = New System.Drawing.Size(675, 267)
        Me.Direcciones.SplitterDistance = 35
        Me.Direcciones.TabIndex = 2
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button4, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button3, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(35, 267)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.round_plus1
        Me.Button4.Location = New System.Drawing.Point(3, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(29, 29)
        Me.Button4.TabIndex = 0
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.round_minus1
        Me.Button3.Location = New System.Drawing.Point(3, 38)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(29, 29)
        Me.Button3.TabIndex = 1
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.24921!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 11.35647!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.93711!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.8805!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.8805!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgValores, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblComision1, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSubTotal1, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblIVA1, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotal1, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPorcentaje, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblCantidad, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblComision, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSubTotal, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblIVA, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTotal, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(636, 267)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'dgValores
        '
        Me.dgValores.AllowUserToAddRows = False
        Me.dgValores.AllowUserToDeleteRows = False
        Me.dgValores.AllowUserToResizeRows = False
        Me.dgValores.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgValores.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgValores.BackgroundColor = System.Drawing.Color.White
        Me.dgValores.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe WP", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgValores.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgValores.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.TableLayoutPanel1.SetColumnSpan(Me.dgValores, 7)
        Me.dgValores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgValores.Location = New System.Drawing.Point(5, 2)
        Me.dgValores.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.dgValores.MultiSelect = False
        Me.dgValores.Name = "dgValores"
        Me.dgValores.RowHeadersVisible = False
        Me.dgValores.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgValores.Size = New System.Drawing.Size(626, 204)
        Me.dgValores.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Segoe WP", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 211)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label1.Name = "Label1"
        Me.TableLayoutPanel1.SetRowSpan(Me.Label1, 2)
        Me.Label1.Size = New System.Drawing.Size(80, 54)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Totales:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(107, 211)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 26)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "%"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(170, 211)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 26)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Monto"
        '
        'lblComision1
        '
        Me.lblComision1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblComision1.AutoSize = True
        Me.lblComision1.Location = New System.Drawing.Point(255, 211)
        Me.lblComision1.Name = "lblComision1"
        Me.lblComision1.Size = New System.Drawing.Size(91, 26)
        Me.lblComision1.TabIndex = 5
        Me.lblComision1.Text = "Comision"
        '
        'lblSubTotal1
        '
        Me.lblSubTotal1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblSubTotal1.AutoSize = True
        Me.lblSubTotal1.Location = New System.Drawing.Point(358, 211)
        Me.lblSubTotal1.Name = "lblSubTotal1"
        Me.lblSubTotal1.Size = New System.Drawing.Size(86, 26)
        Me.lblSubTotal1.TabIndex = 6
        Me.lblSubTotal1.Text = "SubTotal"
        '
        'lblIVA1
        '
        Me.lblIVA1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblIVA1.AutoSize = True
        Me.lblIVA1.Location = New System.Drawing.Point(475, 211)
        Me.lblIVA1.Name = "lblIVA1"
        Me.lblIVA1.Size = New System.Drawing.Size(41, 26)
        Me.lblIVA1.TabIndex = 7
        Me.lblIVA1.Text = "IVA"
        '
        'lblTotal1
        '
        Me.lblTotal1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTotal1.AutoSize = True
        Me.lblTotal1.Location = New System.Drawing.Point(561, 211)
        Me.lblTotal1.Name = "lblTotal1"
        Me.lblTotal1.Size = New System.Drawing.Size(54, 26)
        Me.lblTotal1.TabIndex = 8
        Me.lblTotal1.Text = "Total"
        '
        'lblPorcentaje
        '
        Me.lblPorcentaje.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPorcentaje.AutoSize = True
        Me.lblPorcentaje.Font = New System.Drawing.Font("Segoe WP", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPorcentaje.Location = New System.Drawing.Point(109, 239)
        Me.lblPorcentaje.Name = "lblPorcentaje"
        Me.lblPorcentaje.Size = New System.Drawing.Size(23, 26)
        Me.lblPorcentaje.TabIndex = 9
        Me.lblPorcentaje.Text = "0"
        '
        'lblCantidad
        '
        Me.lblCantidad.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblCantidad.AutoSize = True
        Me.lblCantidad.Font = New System.Drawing.Font("Segoe WP", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCantidad.Location = New System.Drawing.Point(224, 239)
        Me.lblCantidad.Name = "lblCantidad"
        Me.lblCantidad.Size = New System.Drawing.Size(23, 26)
        Me.lblCantidad.TabIndex = 10
        Me.lblCantidad.Text = "0"
        '
        'lblComision
        '
        Me.lblComision.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblComision.AutoSize = True
        Me.lblComision.Font = New System.Drawing.Font("Segoe WP", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComision.Location = New System.Drawing.Point(324, 239)
        Me.lblComision.Name = "lblComision"
        Me.lblComision.Size = New System.Drawing.Size(23, 26)
        Me.lblComision.TabIndex = 11
        Me.lblComision.Text = "0"
        '
        'lblSubTotal
        '
        Me.lblSubTotal.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSubTotal.AutoSize = True
        Me.lblSubTotal.Font = New System.Drawing.Font("Segoe WP", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTotal.Location = New System.Drawing.Point(424, 239)
        Me.lblSubTotal.Name = "lblSubTotal"
        Me.lblSubTotal.Size = New System.Drawing.Size(23, 26)
        Me.lblSubTotal.TabIndex = 12
        Me.lblSubTotal.Text = "0"
        '
        'lblIVA
        '
        Me.lblIVA.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblIVA.AutoSize = True
        Me.lblIVA.Font = New System.Drawing.Font("Segoe WP", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIVA.Location = New System.Drawing.Point(514, 239)
        Me.lblIVA.Name = "lblIVA"
        Me.lblIVA.Size = New System.Drawing.Size(23, 26)
        Me.lblIVA.TabIndex = 13
        Me.lblIVA.Text = "0"
        '
        'lblTotal
        '
        Me.lblTotal.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Segoe WP", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(608, 239)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(23, 26)
        Me.lblTotal.TabIndex = 14
        Me.lblTotal.Text = "0"
        '
        'ctrGridAdv
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "ctrGridAdv"
        Me.Size = New System.Drawing.Size(681, 299)
        Me.GroupBox2.ResumeLayout(False)
        Me.Direcciones.Panel1.ResumeLayout(False)
        Me.Direcciones.Panel2.ResumeLayout(False)
        CType(Me.Direcciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Direcciones.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgValores, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Direcciones As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgValores As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblComision1 As System.Windows.Forms.Label
    Friend WithEvents lblSubTotal1 As System.Windows.Forms.Label
    Friend WithEvents lblIVA1 As System.Windows.Forms.Label
    Friend WithEvents lblTotal1 As System.Windows.Forms.Label
    Friend WithEvents lblPorcentaje As System.Windows.Forms.Label
    Friend WithEvents lblCantidad As System.Windows.Forms.Label
    Friend WithEvents lblComision As System.Windows.Forms.Label
    Friend WithEvents lblSubTotal As System.Windows.Forms.Label
    Friend WithEvents lblIVA As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label

End Class
