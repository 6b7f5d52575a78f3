<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopUpCorreos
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CtrBarraMenus1 = New RG.Controls.ctrBarraMenus()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.datosDir = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Correo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.datosDir.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CtrBarraMenus1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(581, 244)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'CtrBarraMenus1
        '
        Me.CtrBarraMenus1.CerrarVisible = False
        Me.TableLayoutPanel1.SetColumnSpan(Me.CtrBarraMenus1, 2)
        Me.CtrBarraMenus1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtrBarraMenus1.HomeVisible = False
        Me.CtrBarraMenus1.ImprimirVisible = False
        Me.CtrBarraMenus1.Location = New System.Drawing.Point(3, 18)
        Me.CtrBarraMenus1.MinimizarVisible = False
        Me.CtrBarraMenus1.Name = "CtrBarraMenus1"
        Me.CtrBarraMenus1.Opcion1Image = Nothing
        Me.CtrBarraMenus1.Opcion1Texto = ""
        Me.CtrBarraMenus1.Opcion1Visible = False
        Me.CtrBarraMenus1.Opcion2Image = Nothing
        Me.CtrBarraMenus1.Opcion2Texto = ""
        Me.CtrBarraMenus1.Opcion2Visible = False
        Me.CtrBarraMenus1.Opcion3Image = Nothing
        Me.CtrBarraMenus1.Opcion3Texto = ""
        Me.CtrBarraMenus1.Opcion3Visible = False
        Me.CtrBarraMenus1.Opcion4Image = Nothing
        Me.CtrBarraMenus1.Opcion4Texto = ""
        Me.CtrBarraMenus1.Opcion4Visible = False
        Me.CtrBarraMenus1.Opcion5Image = Nothing
        Me.CtrBarraMenus1.Opcion5Texto = ""
        Me.CtrBarraMenus1.Opcion5Visible = False
        Me.CtrBarraMenus1.OpcionesVisible = False
        Me.CtrBarraMenus1.Size = New System.Drawing.Size(575, 48)
        Me.CtrBarraMenus1.TabIndex = 0
        Me.CtrBarraMenus1.Titulo = "App Name"
        '
        'Panel1
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel1, 2)
        Me.Panel1.Controls.Add(Me.datosDir)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(575, 169)
        Me.Panel1.TabIndex = 1
        '
        'datosDir
        '
        Me.datosDir.ColumnCount = 1
        Me.datosDir.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.datosDir.Controls.Add(Me.Label1, 0, 0)
        Me.datosDir.Controls.Add(Me.DataGridView1, 0, 1)
        Me.datosDir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.datosDir.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datosDir.Location = New System.Drawing.Point(0, 0)
        Me.datosDir.Name = "datosDir"
        Me.datosDir.RowCount = 2
        Me.datosDir.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.datosDir.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.datosDir.Size = New System.Drawing.Size(575, 169)
        Me.datosDir.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Escriba los datos que desea agregar, 1 por fila."
        '
        'DataGridView1
        '
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Correo})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 26)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(569, 140)
        Me.DataGridView1.TabIndex = 1
        '
        'Correo
        '
        Me.Correo.HeaderText = "Correo"
        Me.Correo.Name = "Correo"
        '
        'frmPopUpCorreos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(581, 244)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPopUpCorreos"
        Me.ShowInTaskbar = False
        Me.Text = "frmPopUpGuardarFactura"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.datosDir.ResumeLayout(False)
        Me.datosDir.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtrBarraMenus1 As RG.Controls.ctrBarraMenus
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents datosDir As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Correo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
