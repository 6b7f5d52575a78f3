<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgVales = New System.Windows.Forms.DataGridView()
        Me.FechaVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CantidadVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumeroVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescripcionVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnidadVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrecioVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IVAVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MontoVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SubTotalVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalVales = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblTotalV = New System.Windows.Forms.Label()
        Me.lblTotalComision = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtFI = New System.Windows.Forms.TextBox()
        Me.txtFF = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lblComision = New System.Windows.Forms.Label()
        Me.TableLayoutPanel17.SuspendLayout()
        CType(Me.dgVales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 10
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
        Me.TableLayoutPanel17.Controls.Add(Me.dgVales, 0, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.Label12, 8, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.lblTotalV, 9, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.lblTotalComision, 7, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label10, 6, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label44, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label45, 4, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.txtFI, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.txtFF, 3, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label51, 2, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.lblComision, 5, 0)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 2
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(1233, 536)
        Me.TableLayoutPanel17.TabIndex = 6
        '
        'dgVales
        '
        Me.dgVales.AllowUserToAddRows = False
        Me.dgVales.AllowUserToDeleteRows = False
        Me.dgVales.BackgroundColor = System.Drawing.Color.White
        Me.dgVales.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVales.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FechaVales, Me.CantidadVales, Me.NumeroVales, Me.DescripcionVales, Me.UnidadVales, Me.PrecioVales, Me.IVAVales, Me.MontoVales, Me.SubTotalVales, Me.TotalVales})
        Me.TableLayoutPanel17.SetColumnSpan(Me.dgVales, 10)
        Me.dgVales.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgVales.Location = New System.Drawing.Point(3, 29)
        Me.dgVales.Name = "dgVales"
        Me.dgVales.Size = New System.Drawing.Size(1227, 504)
        Me.dgVales.TabIndex = 108
        '
        'FechaVales
        '
        Me.FechaVales.HeaderText = "Fecha"
        Me.FechaVales.Name = "FechaVales"
        Me.FechaVales.ReadOnly = True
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
        '
        'DescripcionVales
        '
        Me.DescripcionVales.HeaderText = "Descripcion"
        Me.DescripcionVales.Name = "DescripcionVales"
        Me.DescripcionVales.ReadOnly = True
        Me.DescripcionVales.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DescripcionVales.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'UnidadVales
        '
        Me.UnidadVales.HeaderText = "Unidad"
        Me.UnidadVales.Name = "UnidadVales"
        Me.UnidadVales.ReadOnly = True
        '
        'PrecioVales
        '
        Me.PrecioVales.HeaderText = "Precio U."
        Me.PrecioVales.Name = "PrecioVales"
        Me.PrecioVales.ReadOnly = True
        '
        'IVAVales
        '
        Me.IVAVales.HeaderText = "IVA"
        Me.IVAVales.Name = "IVAVales"
        Me.IVAVales.ReadOnly = True
        '
        'MontoVales
        '
        Me.MontoVales.HeaderText = "Monto IVA"
        Me.MontoVales.Name = "MontoVales"
        Me.MontoVales.ReadOnly = True
        '
        'SubTotalVales
        '
        Me.SubTotalVales.HeaderText = "SubTotal"
        Me.SubTotalVales.Name = "SubTotalVales"
        Me.SubTotalVales.ReadOnly = True
        '
        'TotalVales
        '
        Me.TotalVales.HeaderText = "Total"
        Me.TotalVales.Name = "TotalVales"
        Me.TotalVales.ReadOnly = True
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(635, 6)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 13)
        Me.Label12.TabIndex = 115
        Me.Label12.Text = "Total Factura: $"
        '
        'lblTotalV
        '
        Me.lblTotalV.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotalV.AutoSize = True
        Me.lblTotalV.Location = New System.Drawing.Point(717, 6)
        Me.lblTotalV.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTotalV.Name = "lblTotalV"
        Me.lblTotalV.Size = New System.Drawing.Size(28, 13)
        Me.lblTotalV.TabIndex = 107
        Me.lblTotalV.Text = "0.00"
        '
        'lblTotalComision
        '
        Me.lblTotalComision.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTotalComision.AutoSize = True
        Me.lblTotalComision.Location = New System.Drawing.Point(601, 6)
        Me.lblTotalComision.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTotalComision.Name = "lblTotalComision"
        Me.lblTotalComision.Size = New System.Drawing.Size(28, 13)
        Me.lblTotalComision.TabIndex = 114
        Me.lblTotalComision.Text = "0.00"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(513, 6)
        Me.Label10.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 13)
        Me.Label10.TabIndex = 113
        Me.Label10.Text = "Total Comision: $"
        '
        'Label44
        '
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(3, 6)
        Me.Label44.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(91, 13)
        Me.Label44.TabIndex = 109
        Me.Label44.Text = "Folio Vales Inicial:"
        '
        'Label45
        '
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(392, 6)
        Me.Label45.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(87, 13)
        Me.Label45.TabIndex = 106
        Me.Label45.Text = "Comision Cliente:"
        '
        'txtFI
        '
        Me.txtFI.Location = New System.Drawing.Point(97, 3)
        Me.txtFI.Name = "txtFI"
        Me.txtFI.Size = New System.Drawing.Size(93, 20)
        Me.txtFI.TabIndex = 111
        '
        'txtFF
        '
        Me.txtFF.Location = New System.Drawing.Point(285, 3)
        Me.txtFF.Name = "txtFF"
        Me.txtFF.Size = New System.Drawing.Size(101, 20)
        Me.txtFF.TabIndex = 112
        '
        'Label51
        '
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(196, 6)
        Me.Label51.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(86, 13)
        Me.Label51.TabIndex = 110
        Me.Label51.Text = "Folio Final Vales:"
        '
        'lblComision
        '
        Me.lblComision.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblComision.AutoSize = True
        Me.lblComision.Location = New System.Drawing.Point(479, 6)
        Me.lblComision.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblComision.Name = "lblComision"
        Me.lblComision.Size = New System.Drawing.Size(28, 13)
        Me.lblComision.TabIndex = 116
        Me.lblComision.Text = "0.00"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1233, 536)
        Me.Controls.Add(Me.TableLayoutPanel17)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        CType(Me.dgVales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel17 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgVales As System.Windows.Forms.DataGridView
    Friend WithEvents FechaVales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CantidadVales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroVales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescripcionVales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnidadVales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrecioVales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IVAVales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MontoVales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubTotalVales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalVales As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblTotalV As System.Windows.Forms.Label
    Friend WithEvents lblTotalComision As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtFI As System.Windows.Forms.TextBox
    Friend WithEvents txtFF As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lblComision As System.Windows.Forms.Label

End Class
