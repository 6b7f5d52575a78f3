<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Usr_EXCC2130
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
        Me.pnlFiltros = New System.Windows.Forms.Panel()
        Me.lblEstacion = New System.Windows.Forms.Label()
        Me.cmbEstacion = New System.Windows.Forms.ComboBox()
        Me.lblDel = New System.Windows.Forms.Label()
        Me.dtpFechaInicial = New System.Windows.Forms.DateTimePicker()
        Me.lblAl = New System.Windows.Forms.Label()
        Me.dtpFechaFinal = New System.Windows.Forms.DateTimePicker()
        Me.dgPoliza = New System.Windows.Forms.DataGridView()
        Me.pnlFiltros.SuspendLayout()
        CType(Me.dgPoliza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlFiltros
        '
        Me.pnlFiltros.Controls.Add(Me.lblEstacion)
        Me.pnlFiltros.Controls.Add(Me.cmbEstacion)
        Me.pnlFiltros.Controls.Add(Me.lblDel)
        Me.pnlFiltros.Controls.Add(Me.dtpFechaInicial)
        Me.pnlFiltros.Controls.Add(Me.lblAl)
        Me.pnlFiltros.Controls.Add(Me.dtpFechaFinal)
        Me.pnlFiltros.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFiltros.Name = "pnlFiltros"
        Me.pnlFiltros.Size = New System.Drawing.Size(760, 40)
        '
        'lblEstacion
        '
        Me.lblEstacion.AutoSize = True
        Me.lblEstacion.Location = New System.Drawing.Point(8, 12)
        Me.lblEstacion.Name = "lblEstacion"
        Me.lblEstacion.Text = "Estación"
        '
        'cmbEstacion
        '
        Me.cmbEstacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEstacion.Location = New System.Drawing.Point(70, 8)
        Me.cmbEstacion.Name = "cmbEstacion"
        Me.cmbEstacion.Size = New System.Drawing.Size(240, 21)
        '
        'lblDel
        '
        Me.lblDel.AutoSize = True
        Me.lblDel.Location = New System.Drawing.Point(325, 12)
        Me.lblDel.Name = "lblDel"
        Me.lblDel.Text = "Del"
        '
        'dtpFechaInicial
        '
        Me.dtpFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaInicial.Location = New System.Drawing.Point(355, 8)
        Me.dtpFechaInicial.Name = "dtpFechaInicial"
        Me.dtpFechaInicial.Size = New System.Drawing.Size(110, 20)
        '
        'lblAl
        '
        Me.lblAl.AutoSize = True
        Me.lblAl.Location = New System.Drawing.Point(475, 12)
        Me.lblAl.Name = "lblAl"
        Me.lblAl.Text = "al"
        '
        'dtpFechaFinal
        '
        Me.dtpFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFechaFinal.Location = New System.Drawing.Point(495, 8)
        Me.dtpFechaFinal.Name = "dtpFechaFinal"
        Me.dtpFechaFinal.Size = New System.Drawing.Size(110, 20)
        '
        'dgPoliza
        '
        Me.dgPoliza.AllowUserToAddRows = False
        Me.dgPoliza.AllowUserToDeleteRows = False
        Me.dgPoliza.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgPoliza.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgPoliza.Name = "dgPoliza"
        Me.dgPoliza.ReadOnly = True
        '
        'Usr_EXCC2130
        '
        Me.Controls.Add(Me.dgPoliza)
        Me.Controls.Add(Me.pnlFiltros)
        Me.Name = "Usr_EXCC2130"
        Me.Size = New System.Drawing.Size(760, 420)
        Me.pnlFiltros.ResumeLayout(False)
        Me.pnlFiltros.PerformLayout()
        CType(Me.dgPoliza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents pnlFiltros As System.Windows.Forms.Panel
    Friend WithEvents lblEstacion As System.Windows.Forms.Label
    Friend WithEvents cmbEstacion As System.Windows.Forms.ComboBox
    Friend WithEvents lblDel As System.Windows.Forms.Label
    Friend WithEvents dtpFechaInicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAl As System.Windows.Forms.Label
    Friend WithEvents dtpFechaFinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgPoliza As System.Windows.Forms.DataGridView
End Class
