<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopUpAnexo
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPais = New System.Windows.Forms.TextBox()
        Me.txtNacionalidad = New System.Windows.Forms.TextBox()
        Me.txtAct = New System.Windows.Forms.TextBox()
        Me.txtNombreID = New System.Windows.Forms.TextBox()
        Me.txtNumID = New System.Windows.Forms.TextBox()
        Me.txtAut = New System.Windows.Forms.TextBox()
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.chkResidente = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CtrBarraMenus1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 15.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(878, 304)
        Me.TableLayoutPanel1.TabIndex = 2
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
        Me.CtrBarraMenus1.Size = New System.Drawing.Size(872, 48)
        Me.CtrBarraMenus1.TabIndex = 0
        Me.CtrBarraMenus1.Titulo = "App Name"
        '
        'Panel2
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.Panel2, 2)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 72)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(872, 229)
        Me.Panel2.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 6
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label6, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label9, 4, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPais, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNacionalidad, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtAct, 5, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNombreID, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtNumID, 3, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtAut, 5, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.dtpFecha, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbTipo, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkResidente, 3, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(872, 229)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(118, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tipo Persona:"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(325, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Pais Nac:"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(583, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Nacionalidad:"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Fecha Nac/Con:"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(612, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 18)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Actividad:"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(43, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 18)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Nombre Id:"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(313, 181)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 18)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Numero Id:"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(605, 181)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(95, 18)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Aut. Emite:"
        '
        'txtPais
        '
        Me.txtPais.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPais.Location = New System.Drawing.Point(414, 25)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Size = New System.Drawing.Size(163, 26)
        Me.txtPais.TabIndex = 10
        '
        'txtNacionalidad
        '
        Me.txtNacionalidad.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNacionalidad.Location = New System.Drawing.Point(706, 25)
        Me.txtNacionalidad.Name = "txtNacionalidad"
        Me.txtNacionalidad.Size = New System.Drawing.Size(163, 26)
        Me.txtNacionalidad.TabIndex = 11
        '
        'txtAct
        '
        Me.txtAct.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAct.Location = New System.Drawing.Point(706, 101)
        Me.txtAct.Name = "txtAct"
        Me.txtAct.Size = New System.Drawing.Size(163, 26)
        Me.txtAct.TabIndex = 13
        '
        'txtNombreID
        '
        Me.txtNombreID.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNombreID.Location = New System.Drawing.Point(144, 177)
        Me.txtNombreID.Name = "txtNombreID"
        Me.txtNombreID.Size = New System.Drawing.Size(163, 26)
        Me.txtNombreID.TabIndex = 14
        '
        'txtNumID
        '
        Me.txtNumID.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNumID.Location = New System.Drawing.Point(414, 177)
        Me.txtNumID.Name = "txtNumID"
        Me.txtNumID.Size = New System.Drawing.Size(163, 26)
        Me.txtNumID.TabIndex = 15
        '
        'txtAut
        '
        Me.txtAut.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAut.Location = New System.Drawing.Point(706, 177)
        Me.txtAut.Name = "txtAut"
        Me.txtAut.Size = New System.Drawing.Size(163, 26)
        Me.txtAut.TabIndex = 16
        '
        'dtpFecha
        '
        Me.dtpFecha.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFecha.Location = New System.Drawing.Point(144, 101)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(163, 26)
        Me.dtpFecha.TabIndex = 17
        '
        'cmbTipo
        '
        Me.cmbTipo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbTipo.FormattingEnabled = True
        Me.cmbTipo.Items.AddRange(New Object() {"F", "M"})
        Me.cmbTipo.Location = New System.Drawing.Point(144, 27)
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.Size = New System.Drawing.Size(100, 26)
        Me.cmbTipo.TabIndex = 18
        '
        'chkResidente
        '
        Me.chkResidente.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chkResidente.AutoSize = True
        Me.chkResidente.Location = New System.Drawing.Point(414, 103)
        Me.chkResidente.Name = "chkResidente"
        Me.chkResidente.Size = New System.Drawing.Size(156, 22)
        Me.chkResidente.TabIndex = 19
        Me.chkResidente.Text = "Residente Temp"
        Me.chkResidente.UseVisualStyleBackColor = True
        '
        'frmPopUpAnexo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(878, 304)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmPopUpAnexo"
        Me.Text = "frmDirecciones"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CtrBarraMenus1 As RG.Controls.ctrBarraMenus
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPais As System.Windows.Forms.TextBox
    Friend WithEvents txtNacionalidad As System.Windows.Forms.TextBox
    Friend WithEvents txtAct As System.Windows.Forms.TextBox
    Friend WithEvents txtNombreID As System.Windows.Forms.TextBox
    Friend WithEvents txtNumID As System.Windows.Forms.TextBox
    Friend WithEvents txtAut As System.Windows.Forms.TextBox
    Friend WithEvents dtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents chkResidente As System.Windows.Forms.CheckBox
End Class
