<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrConsultaPromociones
    Inherits System.Windows.Forms.UserControl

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbZonas = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbAlmacen = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtFI = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtFF = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbTipo = New System.Windows.Forms.ComboBox()
        Me.chkMerma = New System.Windows.Forms.CheckBox()
        Me.UsrDataGrid1 = New SIO8Fidelidad.usrDataGrid()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbZonas)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cmbAlmacen)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dtFI)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.dtFF)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cmbTipo)
        Me.Panel1.Controls.Add(Me.chkMerma)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.AutoSize = True
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Zona:"
        Me.Label1.AutoSize = True
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'cmbZonas
        '
        Me.cmbZonas.Name = "cmbZonas"
        Me.cmbZonas.TabIndex = 1
        Me.cmbZonas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Almacén:"
        Me.Label2.AutoSize = True
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'cmbAlmacen
        '
        Me.cmbAlmacen.Name = "cmbAlmacen"
        Me.cmbAlmacen.TabIndex = 3
        Me.cmbAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "De:"
        Me.Label3.AutoSize = True
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'dtFI
        '
        Me.dtFI.Name = "dtFI"
        Me.dtFI.TabIndex = 5
        Me.dtFI.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFI.Width = 100
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "A:"
        Me.Label4.AutoSize = True
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'dtFF
        '
        Me.dtFF.Name = "dtFF"
        Me.dtFF.TabIndex = 7
        Me.dtFF.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtFF.Width = 100
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Tipo:"
        Me.Label5.AutoSize = True
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'cmbTipo
        '
        Me.cmbTipo.Name = "cmbTipo"
        Me.cmbTipo.TabIndex = 9
        '
        'chkMerma
        '
        Me.chkMerma.Name = "chkMerma"
        Me.chkMerma.TabIndex = 10
        Me.chkMerma.Text = "Merma"
        Me.chkMerma.AutoSize = True
        '
        'UsrDataGrid1
        '
        Me.UsrDataGrid1.Name = "UsrDataGrid1"
        Me.UsrDataGrid1.TabIndex = 11
        Me.UsrDataGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'usrConsultaPromociones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UsrDataGrid1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "usrConsultaPromociones"
        Me.ClientSize = New System.Drawing.Size(900, 460)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbZonas As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbAlmacen As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtFI As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtFF As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents chkMerma As System.Windows.Forms.CheckBox
    Friend WithEvents UsrDataGrid1 As SIO8Fidelidad.usrDataGrid

End Class
