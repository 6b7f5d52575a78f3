<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrConsultaTransferencia
    Inherits System.Windows.Forms.UserControl

    'UserControl override dispose to clean up component list.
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
        Me.dtFechaEntrega = New System.Windows.Forms.DateTimePicker()
        Me.lblEntrega = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbEstatus = New System.Windows.Forms.ComboBox()
        Me.lblValidado = New System.Windows.Forms.Label()
        Me.txtValidadoPor = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbZonas = New System.Windows.Forms.ComboBox()
        Me.cmbAlmacenDe = New System.Windows.Forms.ComboBox()
        Me.cmbAlmacenA = New System.Windows.Forms.ComboBox()
        Me.dtFechaInicial = New System.Windows.Forms.DateTimePicker()
        Me.dtFechaFinal = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblComentario = New System.Windows.Forms.Label()
        Me.txtComentarioFinal = New System.Windows.Forms.TextBox()
        Me.chkentregacompleta = New System.Windows.Forms.CheckBox()
        Me.cmdGuardar = New System.Windows.Forms.Button()
        Me.UsrDataGrid1 = New SIO8Fidelidad.usrDataGrid()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.dtFechaEntrega, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEntrega, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbEstatus, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblValidado, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtValidadoPor, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbZonas, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbAlmacenDe, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbAlmacenA, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dtFechaInicial, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.dtFechaFinal, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblComentario, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.txtComentarioFinal, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.chkentregacompleta, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.cmdGuardar, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.UsrDataGrid1, 0, 7)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 8
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(738, 568)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'dtFechaEntrega
        '
        Me.dtFechaEntrega.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtFechaEntrega.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechaEntrega.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaEntrega.Location = New System.Drawing.Point(491, 171)
        Me.dtFechaEntrega.Name = "dtFechaEntrega"
        Me.dtFechaEntrega.Size = New System.Drawing.Size(244, 26)
        Me.dtFechaEntrega.TabIndex = 9
        '
        'lblEntrega
        '
        Me.lblEntrega.AutoSize = True
        Me.lblEntrega.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEntrega.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblEntrega.Location = New System.Drawing.Point(379, 168)
        Me.lblEntrega.Name = "lblEntrega"
        Me.lblEntrega.Size = New System.Drawing.Size(106, 32)
        Me.lblEntrega.TabIndex = 22
        Me.lblEntrega.Text = "Fecha Entrega:"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(64, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 20)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Estatus:"
        '
        'cmbEstatus
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbEstatus, 3)
        Me.cmbEstatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbEstatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEstatus.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmbEstatus.FormattingEnabled = True
        Me.cmbEstatus.Location = New System.Drawing.Point(129, 137)
        Me.cmbEstatus.Name = "cmbEstatus"
        Me.cmbEstatus.Size = New System.Drawing.Size(606, 28)
        Me.cmbEstatus.TabIndex = 6
        '
        'lblValidado
        '
        Me.lblValidado.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblValidado.AutoSize = True
        Me.lblValidado.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblValidado.Location = New System.Drawing.Point(30, 174)
        Me.lblValidado.Name = "lblValidado"
        Me.lblValidado.Size = New System.Drawing.Size(93, 20)
        Me.lblValidado.TabIndex = 18
        Me.lblValidado.Text = "Validado por:"
        '
        'txtValidadoPor
        '
        Me.txtValidadoPor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtValidadoPor.Enabled = False
        Me.txtValidadoPor.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtValidadoPor.Location = New System.Drawing.Point(129, 171)
        Me.txtValidadoPor.Name = "txtValidadoPor"
        Me.txtValidadoPor.Size = New System.Drawing.Size(244, 26)
        Me.txtValidadoPor.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(80, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 20)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Zona:"
        '
        'cmbZonas
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbZonas, 3)
        Me.cmbZonas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbZonas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZonas.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmbZonas.FormattingEnabled = True
        Me.cmbZonas.Location = New System.Drawing.Point(129, 3)
        Me.cmbZonas.Name = "cmbZonas"
        Me.cmbZonas.Size = New System.Drawing.Size(606, 28)
        Me.cmbZonas.TabIndex = 1
        '
        'cmbAlmacenDe
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbAlmacenDe, 3)
        Me.cmbAlmacenDe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlmacenDe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlmacenDe.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmbAlmacenDe.FormattingEnabled = True
        Me.cmbAlmacenDe.Location = New System.Drawing.Point(129, 37)
        Me.cmbAlmacenDe.Name = "cmbAlmacenDe"
        Me.cmbAlmacenDe.Size = New System.Drawing.Size(606, 28)
        Me.cmbAlmacenDe.TabIndex = 2
        '
        'cmbAlmacenA
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.cmbAlmacenA, 3)
        Me.cmbAlmacenA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbAlmacenA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAlmacenA.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmbAlmacenA.FormattingEnabled = True
        Me.cmbAlmacenA.Location = New System.Drawing.Point(129, 71)
        Me.cmbAlmacenA.Name = "cmbAlmacenA"
        Me.cmbAlmacenA.Size = New System.Drawing.Size(606, 28)
        Me.cmbAlmacenA.TabIndex = 3
        '
        'dtFechaInicial
        '
        Me.dtFechaInicial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtFechaInicial.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaInicial.Location = New System.Drawing.Point(129, 105)
        Me.dtFechaInicial.Name = "dtFechaInicial"
        Me.dtFechaInicial.Size = New System.Drawing.Size(244, 26)
        Me.dtFechaInicial.TabIndex = 4
        '
        'dtFechaFinal
        '
        Me.dtFechaFinal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dtFechaFinal.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.dtFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaFinal.Location = New System.Drawing.Point(491, 105)
        Me.dtFechaFinal.Name = "dtFechaFinal"
        Me.dtFechaFinal.Size = New System.Drawing.Size(244, 26)
        Me.dtFechaFinal.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(36, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 20)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Almacen De:"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(43, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Almacen A:"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(31, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 20)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Fecha Inicial:"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(400, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 20)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Fecha Final:"
        '
        'lblComentario
        '
        Me.lblComentario.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblComentario.AutoSize = True
        Me.lblComentario.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblComentario.Location = New System.Drawing.Point(3, 206)
        Me.lblComentario.Name = "lblComentario"
        Me.lblComentario.Size = New System.Drawing.Size(120, 20)
        Me.lblComentario.TabIndex = 19
        Me.lblComentario.Text = "Comentario Final:"
        '
        'txtComentarioFinal
        '
        Me.txtComentarioFinal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtComentarioFinal.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.txtComentarioFinal.Location = New System.Drawing.Point(129, 203)
        Me.txtComentarioFinal.MaxLength = 200
        Me.txtComentarioFinal.Name = "txtComentarioFinal"
        Me.txtComentarioFinal.Size = New System.Drawing.Size(244, 26)
        Me.txtComentarioFinal.TabIndex = 8
        '
        'chkentregacompleta
        '
        Me.chkentregacompleta.AutoSize = True
        Me.chkentregacompleta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkentregacompleta.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold)
        Me.chkentregacompleta.Location = New System.Drawing.Point(379, 203)
        Me.chkentregacompleta.Name = "chkentregacompleta"
        Me.chkentregacompleta.Size = New System.Drawing.Size(106, 26)
        Me.chkentregacompleta.TabIndex = 10
        Me.chkentregacompleta.Text = "Recibido OK"
        Me.chkentregacompleta.UseVisualStyleBackColor = True
        '
        'cmdGuardar
        '
        Me.cmdGuardar.BackColor = System.Drawing.Color.SteelBlue
        Me.cmdGuardar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdGuardar.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGuardar.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.cmdGuardar.Location = New System.Drawing.Point(488, 200)
        Me.cmdGuardar.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.Size = New System.Drawing.Size(250, 32)
        Me.cmdGuardar.TabIndex = 11
        Me.cmdGuardar.Text = "Guardar"
        Me.cmdGuardar.UseVisualStyleBackColor = False
        '
        'UsrDataGrid1
        '
        Me.UsrDataGrid1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.UsrDataGrid1.BotonBorrarVisible = False
        Me.UsrDataGrid1.BotonEditarVisible = True
        Me.UsrDataGrid1.BotonExportarVisible = False
        Me.UsrDataGrid1.BotonImprimirVisible = True
        Me.UsrDataGrid1.BotonNuevoVisible = False
        Me.TableLayoutPanel1.SetColumnSpan(Me.UsrDataGrid1, 4)
        Me.UsrDataGrid1.DataSource = Nothing
        Me.UsrDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UsrDataGrid1.Location = New System.Drawing.Point(4, 237)
        Me.UsrDataGrid1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UsrDataGrid1.Name = "UsrDataGrid1"
        Me.UsrDataGrid1.Size = New System.Drawing.Size(730, 326)
        Me.UsrDataGrid1.TabIndex = 17
        '
        'usrConsultaTransferencia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "usrConsultaTransferencia"
        Me.Size = New System.Drawing.Size(738, 568)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dtFechaInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFechaFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbZonas As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAlmacenDe As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAlmacenA As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbEstatus As System.Windows.Forms.ComboBox
    Friend WithEvents UsrDataGrid1 As SIO8Fidelidad.usrDataGrid
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblValidado As System.Windows.Forms.Label
    Friend WithEvents lblComentario As System.Windows.Forms.Label
    Friend WithEvents txtComentarioFinal As System.Windows.Forms.TextBox
    Friend WithEvents txtValidadoPor As System.Windows.Forms.TextBox
    Friend WithEvents dtFechaEntrega As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblEntrega As System.Windows.Forms.Label
    Friend WithEvents chkentregacompleta As System.Windows.Forms.CheckBox
    Friend WithEvents cmdGuardar As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
