<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usrEXCC2020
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbEstacion = New System.Windows.Forms.ComboBox()
        Me.lblNotaTitulo = New System.Windows.Forms.Label()
        Me.lblNota = New System.Windows.Forms.Label()
        Me.dtpFecha = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.txtNombreCliente = New System.Windows.Forms.TextBox()
        Me.btnCliente = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFilial = New System.Windows.Forms.TextBox()
        Me.txtNombreFilial = New System.Windows.Forms.TextBox()
        Me.btnFilial = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLetraFactura = New System.Windows.Forms.TextBox()
        Me.txtFactura = New System.Windows.Forms.TextBox()
        Me.btnFactura = New System.Windows.Forms.Button()
        Me.lblFactura = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTipoNota = New System.Windows.Forms.TextBox()
        Me.txtNombreTipoNota = New System.Windows.Forms.TextBox()
        Me.btnTipoNota = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtConcepto = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtImporte = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbFormaPago = New System.Windows.Forms.ComboBox()
        Me.lblCuenta = New System.Windows.Forms.Label()
        Me.txtCuentaPago = New System.Windows.Forms.TextBox()
        Me.btnNotas = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Estación"
        Me.cmbEstacion.Location = New System.Drawing.Point(90, 10)
        Me.cmbEstacion.Name = "cmbEstacion"
        Me.cmbEstacion.Size = New System.Drawing.Size(240, 21)
        Me.cmbEstacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lblNotaTitulo.Location = New System.Drawing.Point(345, 10)
        Me.lblNotaTitulo.Location = New System.Drawing.Point(345, 14)
        Me.lblNotaTitulo.Size = New System.Drawing.Size(40, 21)
        Me.lblNotaTitulo.Text = "Nota"
        Me.lblNota.Location = New System.Drawing.Point(385, 10)
        Me.lblNota.Location = New System.Drawing.Point(385, 14)
        Me.lblNota.Size = New System.Drawing.Size(90, 21)
        Me.lblNota.Text = "-"
        Me.dtpFecha.Location = New System.Drawing.Point(480, 10)
        Me.dtpFecha.Name = "dtpFecha"
        Me.dtpFecha.Size = New System.Drawing.Size(110, 21)
        Me.dtpFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Cliente"
        Me.txtCliente.Location = New System.Drawing.Point(90, 42)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(70, 21)
        Me.txtCliente.ReadOnly = True
        Me.txtNombreCliente.Location = New System.Drawing.Point(165, 42)
        Me.txtNombreCliente.Name = "txtNombreCliente"
        Me.txtNombreCliente.Size = New System.Drawing.Size(330, 21)
        Me.txtNombreCliente.ReadOnly = True
        Me.btnCliente.Location = New System.Drawing.Point(500, 42)
        Me.btnCliente.Name = "btnCliente"
        Me.btnCliente.Size = New System.Drawing.Size(30, 23)
        Me.btnCliente.Text = "..."
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Filial"
        Me.txtFilial.Location = New System.Drawing.Point(90, 74)
        Me.txtFilial.Name = "txtFilial"
        Me.txtFilial.Size = New System.Drawing.Size(70, 21)
        Me.txtFilial.ReadOnly = True
        Me.txtNombreFilial.Location = New System.Drawing.Point(165, 74)
        Me.txtNombreFilial.Name = "txtNombreFilial"
        Me.txtNombreFilial.Size = New System.Drawing.Size(330, 21)
        Me.txtNombreFilial.ReadOnly = True
        Me.btnFilial.Location = New System.Drawing.Point(500, 74)
        Me.btnFilial.Name = "btnFilial"
        Me.btnFilial.Size = New System.Drawing.Size(30, 23)
        Me.btnFilial.Text = "..."
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Factura"
        Me.txtLetraFactura.Location = New System.Drawing.Point(90, 106)
        Me.txtLetraFactura.Name = "txtLetraFactura"
        Me.txtLetraFactura.Size = New System.Drawing.Size(70, 21)
        Me.txtFactura.Location = New System.Drawing.Point(165, 106)
        Me.txtFactura.Name = "txtFactura"
        Me.txtFactura.Size = New System.Drawing.Size(90, 21)
        Me.btnFactura.Location = New System.Drawing.Point(260, 106)
        Me.btnFactura.Name = "btnFactura"
        Me.btnFactura.Size = New System.Drawing.Size(60, 23)
        Me.btnFactura.Text = "Buscar"
        Me.lblFactura.Location = New System.Drawing.Point(325, 106)
        Me.lblFactura.Location = New System.Drawing.Point(325, 110)
        Me.lblFactura.Size = New System.Drawing.Size(300, 21)
        Me.lblFactura.Text = ""
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Tipo nota"
        Me.txtTipoNota.Location = New System.Drawing.Point(90, 138)
        Me.txtTipoNota.Name = "txtTipoNota"
        Me.txtTipoNota.Size = New System.Drawing.Size(70, 21)
        Me.txtTipoNota.ReadOnly = True
        Me.txtNombreTipoNota.Location = New System.Drawing.Point(165, 138)
        Me.txtNombreTipoNota.Name = "txtNombreTipoNota"
        Me.txtNombreTipoNota.Size = New System.Drawing.Size(330, 21)
        Me.txtNombreTipoNota.ReadOnly = True
        Me.btnTipoNota.Location = New System.Drawing.Point(500, 138)
        Me.btnTipoNota.Name = "btnTipoNota"
        Me.btnTipoNota.Size = New System.Drawing.Size(30, 23)
        Me.btnTipoNota.Text = "..."
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Concepto"
        Me.txtConcepto.Location = New System.Drawing.Point(90, 170)
        Me.txtConcepto.Name = "txtConcepto"
        Me.txtConcepto.Size = New System.Drawing.Size(405, 21)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 206)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Importe"
        Me.txtImporte.Location = New System.Drawing.Point(90, 202)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Size = New System.Drawing.Size(110, 21)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 238)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Forma pago"
        Me.cmbFormaPago.Location = New System.Drawing.Point(90, 234)
        Me.cmbFormaPago.Name = "cmbFormaPago"
        Me.cmbFormaPago.Size = New System.Drawing.Size(160, 21)
        Me.cmbFormaPago.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lblCuenta.Location = New System.Drawing.Point(265, 234)
        Me.lblCuenta.Location = New System.Drawing.Point(265, 238)
        Me.lblCuenta.Size = New System.Drawing.Size(90, 21)
        Me.lblCuenta.Text = "Cuenta pago"
        Me.txtCuentaPago.Location = New System.Drawing.Point(355, 234)
        Me.txtCuentaPago.Name = "txtCuentaPago"
        Me.txtCuentaPago.Size = New System.Drawing.Size(140, 21)
        Me.btnNotas.Location = New System.Drawing.Point(90, 266)
        Me.btnNotas.Name = "btnNotas"
        Me.btnNotas.Size = New System.Drawing.Size(160, 23)
        Me.btnNotas.Text = "Notas del cliente"
        '
        'usrEXCC2020
        '
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbEstacion)
        Me.Controls.Add(Me.lblNotaTitulo)
        Me.Controls.Add(Me.lblNota)
        Me.Controls.Add(Me.dtpFecha)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtCliente)
        Me.Controls.Add(Me.txtNombreCliente)
        Me.Controls.Add(Me.btnCliente)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtFilial)
        Me.Controls.Add(Me.txtNombreFilial)
        Me.Controls.Add(Me.btnFilial)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtLetraFactura)
        Me.Controls.Add(Me.txtFactura)
        Me.Controls.Add(Me.btnFactura)
        Me.Controls.Add(Me.lblFactura)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtTipoNota)
        Me.Controls.Add(Me.txtNombreTipoNota)
        Me.Controls.Add(Me.btnTipoNota)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtConcepto)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtImporte)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbFormaPago)
        Me.Controls.Add(Me.lblCuenta)
        Me.Controls.Add(Me.txtCuentaPago)
        Me.Controls.Add(Me.btnNotas)
        Me.Name = "usrEXCC2020"
        Me.Size = New System.Drawing.Size(760, 420)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbEstacion As System.Windows.Forms.ComboBox
    Friend WithEvents lblNotaTitulo As System.Windows.Forms.Label
    Friend WithEvents lblNota As System.Windows.Forms.Label
    Friend WithEvents dtpFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtNombreCliente As System.Windows.Forms.TextBox
    Friend WithEvents btnCliente As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFilial As System.Windows.Forms.TextBox
    Friend WithEvents txtNombreFilial As System.Windows.Forms.TextBox
    Friend WithEvents btnFilial As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLetraFactura As System.Windows.Forms.TextBox
    Friend WithEvents txtFactura As System.Windows.Forms.TextBox
    Friend WithEvents btnFactura As System.Windows.Forms.Button
    Friend WithEvents lblFactura As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTipoNota As System.Windows.Forms.TextBox
    Friend WithEvents txtNombreTipoNota As System.Windows.Forms.TextBox
    Friend WithEvents btnTipoNota As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtConcepto As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtImporte As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbFormaPago As System.Windows.Forms.ComboBox
    Friend WithEvents lblCuenta As System.Windows.Forms.Label
    Friend WithEvents txtCuentaPago As System.Windows.Forms.TextBox
    Friend WithEvents btnNotas As System.Windows.Forms.Button
End Class
