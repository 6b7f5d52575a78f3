<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrReporte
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
    Me.lblDel = New System.Windows.Forms.Label()
    Me.dtpFechaInicial = New System.Windows.Forms.DateTimePicker()
    Me.lblAl = New System.Windows.Forms.Label()
    Me.dtpFechaFinal = New System.Windows.Forms.DateTimePicker()
    Me.lblAviso = New System.Windows.Forms.Label()
    Me.splReporte = New System.Windows.Forms.SplitContainer()
    Me.dgEncabezados = New System.Windows.Forms.DataGridView()
    Me.dgDetalles = New System.Windows.Forms.DataGridView()
    Me.pnlFiltros.SuspendLayout()
    Me.splReporte.Panel1.SuspendLayout()
    Me.splReporte.Panel2.SuspendLayout()
    Me.splReporte.SuspendLayout()
    Me.SuspendLayout()
    '
    'pnlFiltros
    '
    Me.pnlFiltros.Controls.Add(Me.lblDel)
    Me.pnlFiltros.Controls.Add(Me.dtpFechaInicial)
    Me.pnlFiltros.Controls.Add(Me.lblAl)
    Me.pnlFiltros.Controls.Add(Me.dtpFechaFinal)
    Me.pnlFiltros.Controls.Add(Me.lblAviso)
    Me.pnlFiltros.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlFiltros.Name = "pnlFiltros"
    Me.pnlFiltros.Size = New System.Drawing.Size(760, 40)
    '
    'lblDel
    '
    Me.lblDel.AutoSize = True
    Me.lblDel.Location = New System.Drawing.Point(8, 12)
    Me.lblDel.Name = "lblDel"
    Me.lblDel.Text = "Operaciones del"
    '
    'dtpFechaInicial
    '
    Me.dtpFechaInicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.dtpFechaInicial.Location = New System.Drawing.Point(110, 8)
    Me.dtpFechaInicial.Name = "dtpFechaInicial"
    Me.dtpFechaInicial.Size = New System.Drawing.Size(110, 20)
    '
    'lblAl
    '
    Me.lblAl.AutoSize = True
    Me.lblAl.Location = New System.Drawing.Point(230, 12)
    Me.lblAl.Name = "lblAl"
    Me.lblAl.Text = "al"
    '
    'dtpFechaFinal
    '
    Me.dtpFechaFinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.dtpFechaFinal.Location = New System.Drawing.Point(250, 8)
    Me.dtpFechaFinal.Name = "dtpFechaFinal"
    Me.dtpFechaFinal.Size = New System.Drawing.Size(110, 20)
    '
    'lblAviso
    '
    Me.lblAviso.AutoSize = True
    Me.lblAviso.Location = New System.Drawing.Point(375, 12)
    Me.lblAviso.Name = "lblAviso"
    Me.lblAviso.Text = ""
    '
    'splReporte
    '
    Me.splReporte.Dock = System.Windows.Forms.DockStyle.Fill
    Me.splReporte.Name = "splReporte"
    Me.splReporte.Orientation = System.Windows.Forms.Orientation.Horizontal
    Me.splReporte.Panel1.Controls.Add(Me.dgEncabezados)
    Me.splReporte.Panel2.Controls.Add(Me.dgDetalles)
    Me.splReporte.Size = New System.Drawing.Size(760, 380)
    Me.splReporte.SplitterDistance = 190
    '
    'dgEncabezados
    '
    Me.dgEncabezados.AllowUserToAddRows = False
    Me.dgEncabezados.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgEncabezados.Name = "dgEncabezados"
    Me.dgEncabezados.ReadOnly = True
    '
    'dgDetalles
    '
    Me.dgDetalles.AllowUserToAddRows = False
    Me.dgDetalles.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgDetalles.Name = "dgDetalles"
    Me.dgDetalles.ReadOnly = True
    '
    'usrReporte
    '
    Me.Controls.Add(Me.splReporte)
    Me.Controls.Add(Me.pnlFiltros)
    Me.Name = "usrReporte"
    Me.Size = New System.Drawing.Size(760, 420)
    Me.pnlFiltros.ResumeLayout(False)
    Me.pnlFiltros.PerformLayout()
    Me.splReporte.Panel1.ResumeLayout(False)
    Me.splReporte.Panel2.ResumeLayout(False)
    Me.splReporte.ResumeLayout(False)
    Me.ResumeLayout(False)
  End Sub

  Friend WithEvents pnlFiltros As System.Windows.Forms.Panel
  Friend WithEvents lblDel As System.Windows.Forms.Label
  Friend WithEvents dtpFechaInicial As System.Windows.Forms.DateTimePicker
  Friend WithEvents lblAl As System.Windows.Forms.Label
  Friend WithEvents dtpFechaFinal As System.Windows.Forms.DateTimePicker
  Friend WithEvents lblAviso As System.Windows.Forms.Label
  Friend WithEvents splReporte As System.Windows.Forms.SplitContainer
  Friend WithEvents dgEncabezados As System.Windows.Forms.DataGridView
  Friend WithEvents dgDetalles As System.Windows.Forms.DataGridView
End Class
