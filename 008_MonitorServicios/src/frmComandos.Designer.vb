<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComandos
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnIniciar1 = New System.Windows.Forms.Button()
        Me.btnReiniciar1 = New System.Windows.Forms.Button()
        Me.btnDetener1 = New System.Windows.Forms.Button()
        Me.btnLogs1 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnIniciar2 = New System.Windows.Forms.Button()
        Me.btnReiniciar2 = New System.Windows.Forms.Button()
        Me.btnDetener2 = New System.Windows.Forms.Button()
        Me.btnLogs2 = New System.Windows.Forms.Button()
        Me.btnEditar = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnEditar, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(293, 247)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(140, 199)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Server 1"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnIniciar1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnReiniciar1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnDetener1, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.btnLogs1, 0, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 28)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(134, 168)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'btnIniciar1
        '
        Me.btnIniciar1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnIniciar1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnIniciar1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIniciar1.ForeColor = System.Drawing.Color.White
        Me.btnIniciar1.Location = New System.Drawing.Point(3, 3)
        Me.btnIniciar1.Name = "btnIniciar1"
        Me.btnIniciar1.Size = New System.Drawing.Size(128, 36)
        Me.btnIniciar1.TabIndex = 0
        Me.btnIniciar1.Text = "INICIAR"
        Me.btnIniciar1.UseVisualStyleBackColor = False
        '
        'btnReiniciar1
        '
        Me.btnReiniciar1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnReiniciar1.BackColor = System.Drawing.Color.Gray
        Me.btnReiniciar1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReiniciar1.ForeColor = System.Drawing.Color.White
        Me.btnReiniciar1.Location = New System.Drawing.Point(3, 45)
        Me.btnReiniciar1.Name = "btnReiniciar1"
        Me.btnReiniciar1.Size = New System.Drawing.Size(128, 36)
        Me.btnReiniciar1.TabIndex = 1
        Me.btnReiniciar1.Text = "REINICIAR"
        Me.btnReiniciar1.UseVisualStyleBackColor = False
        '
        'btnDetener1
        '
        Me.btnDetener1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDetener1.BackColor = System.Drawing.Color.Firebrick
        Me.btnDetener1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDetener1.ForeColor = System.Drawing.Color.White
        Me.btnDetener1.Location = New System.Drawing.Point(3, 87)
        Me.btnDetener1.Name = "btnDetener1"
        Me.btnDetener1.Size = New System.Drawing.Size(128, 36)
        Me.btnDetener1.TabIndex = 2
        Me.btnDetener1.Text = "DETENER"
        Me.btnDetener1.UseVisualStyleBackColor = False
        '
        'btnLogs1
        '
        Me.btnLogs1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnLogs1.BackColor = System.Drawing.Color.SteelBlue
        Me.btnLogs1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLogs1.ForeColor = System.Drawing.Color.White
        Me.btnLogs1.Location = New System.Drawing.Point(3, 129)
        Me.btnLogs1.Name = "btnLogs1"
        Me.btnLogs1.Size = New System.Drawing.Size(128, 36)
        Me.btnLogs1.TabIndex = 3
        Me.btnLogs1.Text = "LOGS"
        Me.btnLogs1.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(149, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(141, 199)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Server 2"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnIniciar2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnReiniciar2, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.btnDetener2, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.btnLogs2, 0, 3)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 28)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 4
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(135, 168)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'btnIniciar2
        '
        Me.btnIniciar2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnIniciar2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnIniciar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIniciar2.ForeColor = System.Drawing.Color.White
        Me.btnIniciar2.Location = New System.Drawing.Point(3, 3)
        Me.btnIniciar2.Name = "btnIniciar2"
        Me.btnIniciar2.Size = New System.Drawing.Size(129, 36)
        Me.btnIniciar2.TabIndex = 0
        Me.btnIniciar2.Text = "INICIAR"
        Me.btnIniciar2.UseVisualStyleBackColor = False
        '
        'btnReiniciar2
        '
        Me.btnReiniciar2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnReiniciar2.BackColor = System.Drawing.Color.Gray
        Me.btnReiniciar2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReiniciar2.ForeColor = System.Drawing.Color.White
        Me.btnReiniciar2.Location = New System.Drawing.Point(3, 45)
        Me.btnReiniciar2.Name = "btnReiniciar2"
        Me.btnReiniciar2.Size = New System.Drawing.Size(129, 36)
        Me.btnReiniciar2.TabIndex = 1
        Me.btnReiniciar2.Text = "REINICIAR"
        Me.btnReiniciar2.UseVisualStyleBackColor = False
        '
        'btnDetener2
        '
        Me.btnDetener2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDetener2.BackColor = System.Drawing.Color.Firebrick
        Me.btnDetener2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDetener2.ForeColor = System.Drawing.Color.White
        Me.btnDetener2.Location = New System.Drawing.Point(3, 87)
        Me.btnDetener2.Name = "btnDetener2"
        Me.btnDetener2.Size = New System.Drawing.Size(129, 36)
        Me.btnDetener2.TabIndex = 2
        Me.btnDetener2.Text = "DETENER"
        Me.btnDetener2.UseVisualStyleBackColor = False
        '
        'btnLogs2
        '
        Me.btnLogs2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnLogs2.BackColor = System.Drawing.Color.SteelBlue
        Me.btnLogs2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLogs2.ForeColor = System.Drawing.Color.White
        Me.btnLogs2.Location = New System.Drawing.Point(3, 129)
        Me.btnLogs2.Name = "btnLogs2"
        Me.btnLogs2.Size = New System.Drawing.Size(129, 36)
        Me.btnLogs2.TabIndex = 3
        Me.btnLogs2.Text = "LOGS"
        Me.btnLogs2.UseVisualStyleBackColor = False
        '
        'btnEditar
        '
        Me.btnEditar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnEditar.BackColor = System.Drawing.Color.DodgerBlue
        Me.TableLayoutPanel1.SetColumnSpan(Me.btnEditar, 2)
        Me.btnEditar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditar.Font = New System.Drawing.Font("Arial Narrow", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditar.ForeColor = System.Drawing.Color.White
        Me.btnEditar.Location = New System.Drawing.Point(79, 208)
        Me.btnEditar.Name = "btnEditar"
        Me.btnEditar.Size = New System.Drawing.Size(135, 36)
        Me.btnEditar.TabIndex = 4
        Me.btnEditar.Text = "OK"
        Me.btnEditar.UseVisualStyleBackColor = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'frmComandos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(293, 247)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmComandos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Comandos"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnIniciar1 As System.Windows.Forms.Button
    Friend WithEvents btnReiniciar1 As System.Windows.Forms.Button
    Friend WithEvents btnDetener1 As System.Windows.Forms.Button
    Friend WithEvents btnLogs1 As System.Windows.Forms.Button
    Friend WithEvents btnEditar As System.Windows.Forms.Button
    Friend WithEvents btnIniciar2 As System.Windows.Forms.Button
    Friend WithEvents btnReiniciar2 As System.Windows.Forms.Button
    Friend WithEvents btnDetener2 As System.Windows.Forms.Button
    Friend WithEvents btnLogs2 As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
