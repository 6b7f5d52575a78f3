<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopUpGuardaFactura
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
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.lblbancos = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDescripcion = New System.Windows.Forms.TextBox()
        Me.lblreferencia = New System.Windows.Forms.Label()
        Me.txtReferencia = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.datosDir.SuspendLayout()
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
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(773, 226)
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
        Me.CtrBarraMenus1.Size = New System.Drawing.Size(767, 48)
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
        Me.Panel1.Size = New System.Drawing.Size(767, 151)
        Me.Panel1.TabIndex = 1
        '
        'datosDir
        '
        Me.datosDir.ColumnCount = 4
        Me.datosDir.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.datosDir.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.datosDir.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.datosDir.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 267.0!))
        Me.datosDir.Controls.Add(Me.ComboBox3, 1, 1)
        Me.datosDir.Controls.Add(Me.lblbancos, 0, 1)
        Me.datosDir.Controls.Add(Me.ComboBox2, 3, 0)
        Me.datosDir.Controls.Add(Me.Label1, 0, 0)
        Me.datosDir.Controls.Add(Me.Label3, 2, 0)
        Me.datosDir.Controls.Add(Me.ComboBox1, 1, 0)
        Me.datosDir.Controls.Add(Me.Label2, 0, 2)
        Me.datosDir.Controls.Add(Me.txtDescripcion, 1, 2)
        Me.datosDir.Controls.Add(Me.lblreferencia, 2, 1)
        Me.datosDir.Controls.Add(Me.txtReferencia, 3, 1)
        Me.datosDir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.datosDir.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.datosDir.Location = New System.Drawing.Point(0, 0)
        Me.datosDir.Name = "datosDir"
        Me.datosDir.RowCount = 3
        Me.datosDir.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.datosDir.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.datosDir.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.datosDir.Size = New System.Drawing.Size(767, 151)
        Me.datosDir.TabIndex = 1
        '
        'ComboBox3
        '
        Me.ComboBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(128, 40)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(258, 31)
        Me.ComboBox3.TabIndex = 15
        '
        'lblbancos
        '
        Me.lblbancos.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblbancos.AutoSize = True
        Me.lblbancos.Location = New System.Drawing.Point(63, 44)
        Me.lblbancos.Name = "lblbancos"
        Me.lblbancos.Size = New System.Drawing.Size(59, 23)
        Me.lblbancos.TabIndex = 13
        Me.lblbancos.Text = "Banco:"
        '
        'ComboBox2
        '
        Me.ComboBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"NO IDENTIFICADO"})
        Me.ComboBox2.Location = New System.Drawing.Point(503, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(261, 31)
        Me.ComboBox2.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(37, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tipo Pago:"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(392, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 23)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Cuenta Pago:"
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(128, 3)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(258, 31)
        Me.ComboBox1.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Observaciones:"
        '
        'txtDescripcion
        '
        Me.datosDir.SetColumnSpan(Me.txtDescripcion, 3)
        Me.txtDescripcion.Location = New System.Drawing.Point(128, 77)
        Me.txtDescripcion.Multiline = True
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Size = New System.Drawing.Size(636, 71)
        Me.txtDescripcion.TabIndex = 9
        '
        'lblreferencia
        '
        Me.lblreferencia.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblreferencia.AutoSize = True
        Me.lblreferencia.Location = New System.Drawing.Point(408, 44)
        Me.lblreferencia.Name = "lblreferencia"
        Me.lblreferencia.Size = New System.Drawing.Size(89, 23)
        Me.lblreferencia.TabIndex = 14
        Me.lblreferencia.Text = "Referencia:"
        '
        'txtReferencia
        '
        Me.txtReferencia.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReferencia.Location = New System.Drawing.Point(503, 41)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(261, 29)
        Me.txtReferencia.TabIndex = 16
        '
        'frmPopUpGuardaFactura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(773, 226)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPopUpGuardaFactura"
        Me.ShowInTaskbar = False
        Me.Text = "frmPopUpGuardarFactura"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.datosDir.ResumeLayout(False)
        Me.datosDir.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtrBarraMenus1 As RG.Controls.ctrBarraMenus
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents datosDir As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblbancos As System.Windows.Forms.Label
    Friend WithEvents lblreferencia As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
End Class
