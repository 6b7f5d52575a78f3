<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrExistenciaMinima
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbZonas = New System.Windows.Forms.ComboBox()
        Me.cmbAlmacen = New System.Windows.Forms.ComboBox()
        Me.lblInventarioMinimo = New System.Windows.Forms.Label()
        Me.txtInventarioMinimo = New System.Windows.Forms.TextBox()
        Me.cmdGuardar = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.cmdCancelar = New System.Windows.Forms.Button()
        Me.UsrDataGrid1 = New SIO8Fidelidad.usrDataGrid()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.67121!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 61.32879!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbZonas, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbAlmacen, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblInventarioMinimo, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UsrDataGrid1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.txtInventarioMinimo, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdGuardar, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdCancelar, 2, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(681, 570)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(86, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 20)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Zona:"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(62, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Almacen:"
        '
        'cmbZonas
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbZonas, 4)
        Me.cmbZonas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbZonas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZonas.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmbZonas.FormattingEnabled = True
        Me.cmbZonas.Location = New System.Drawing.Point(135, 3)
        Me.cmbZonas.Name = "cmbZonas"
        Me.cmbZonas.Size = New System.Drawing.Size(543, 28)
        Me.cmbZonas.TabIndex = 1
        '
        'cmbAlmacen
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbAlmacen, 4)
        Me.cmbAlmacen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlmacen.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmbAlmacen.FormattingEnabled = True
        Me.cmbAlmacen.Location = New System.Drawing.Point(135, 37)
        Me.cmbAlmacen.Name = "cmbAlmacen"
        Me.cmbAlmacen.Size = New System.Drawing.Size(543, 28)
        Me.cmbAlmacen.TabIndex = 2
        '
        'lblInventarioMinimo
        '
        Me.lblInventarioMinimo.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblInventarioMinimo.AutoSize = True
        Me.lblInventarioMinimo.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInventarioMinimo.Location = New System.Drawing.Point(3, 77)
        Me.lblInventarioMinimo.Name = "lblInventarioMinimo"
        Me.lblInventarioMinimo.Size = New System.Drawing.Size(126, 20)
        Me.lblInventarioMinimo.TabIndex = 19
        Me.lblInventarioMinimo.Text = "Inventario Minimo:"
        '
        'txtInventarioMinimo
        '
        Me.txtInventarioMinimo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInventarioMinimo.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtInventarioMinimo.Location = New System.Drawing.Point(135, 74)
        Me.txtInventarioMinimo.MaxLength = 8
        Me.txtInventarioMinimo.Name = "txtInventarioMinimo"
        Me.txtInventarioMinimo.Size = New System.Drawing.Size(128, 26)
        Me.txtInventarioMinimo.TabIndex = 3
        '
        'cmdGuardar
        '
        Me.cmdGuardar.BackColor = System.Drawing.Color.SteelBlue
        Me.cmdGuardar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdGuardar.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdGuardar.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmdGuardar.Location = New System.Drawing.Point(369, 71)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.Size = New System.Drawing.Size(94, 32)
        Me.cmdGuardar.TabIndex = 4
        Me.cmdGuardar.Text = "Guardar"
        Me.cmdGuardar.UseVisualStyleBackColor = False
        '
        'BackgroundWorker1
        '
        '
        'cmdCancelar
        '
        Me.cmdCancelar.BackColor = System.Drawing.Color.Tomato
        Me.cmdCancelar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdCancelar.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdCancelar.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmdCancelar.Location = New System.Drawing.Point(269, 71)
        Me.cmdCancelar.Name = "cmdCancelar"
        Me.cmdCancelar.Size = New System.Drawing.Size(94, 32)
        Me.cmdCancelar.TabIndex = 20
        Me.cmdCancelar.Text = "Cancelar"
        Me.cmdCancelar.UseVisualStyleBackColor = False
        '
        'UsrDataGrid1
        '
        Me.UsrDataGrid1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UsrDataGrid1.BotonBorrarVisible = False
        Me.UsrDataGrid1.BotonEditarVisible = True
        Me.UsrDataGrid1.BotonExportarVisible = False
        Me.UsrDataGrid1.BotonImprimirVisible = True
        Me.UsrDataGrid1.BotonNuevoVisible = False
        Me.TableLayoutPanel1.SetColumnSpan(Me.UsrDataGrid1, 5)
        Me.UsrDataGrid1.DataSource = Nothing
        Me.UsrDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UsrDataGrid1.Location = New System.Drawing.Point(4, 111)
        Me.UsrDataGrid1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UsrDataGrid1.Name = "UsrDataGrid1"
        Me.UsrDataGrid1.Size = New System.Drawing.Size(673, 454)
        Me.UsrDataGrid1.TabIndex = 17
        '
        'usrExistenciaMinima
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "usrExistenciaMinima"
        Me.Size = New System.Drawing.Size(681, 570)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblInventarioMinimo As System.Windows.Forms.Label
    Friend WithEvents UsrDataGrid1 As SIO8Fidelidad.usrDataGrid
    Friend WithEvents txtInventarioMinimo As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbZonas As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAlmacen As System.Windows.Forms.ComboBox
    Friend WithEvents cmdGuardar As System.Windows.Forms.Button
    Friend WithEvents cmdCancelar As System.Windows.Forms.Button
End Class
