<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProveedores
    Inherits System.Windows.Forms.Form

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
        Me.txtProveedor = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRFC = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDireccion = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtNoExterior = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNoInterior = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtColonia = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMunicipio = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtEstado = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTelefono = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTelefono2 = New System.Windows.Forms.TextBox()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnDesmarcar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtProveedor)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtRFC)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtDireccion)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtNoExterior)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtNoInterior)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtColonia)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtMunicipio)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtEstado)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtTelefono)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtTelefono2)
        Me.Panel1.Controls.Add(Me.btnAceptar)
        Me.Panel1.Controls.Add(Me.btnDesmarcar)
        Me.Panel1.Controls.Add(Me.btnCancelar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Panel1.Name = "Panel1"
        '
        'Label1
        '
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nombre:"
        Me.Label1.AutoSize = True
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'txtProveedor
        '
        Me.txtProveedor.Name = "txtProveedor"
        Me.txtProveedor.TabIndex = 1
        Me.txtProveedor.Width = 380
        '
        'Label2
        '
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "RFC:"
        Me.Label2.AutoSize = True
        Me.Label2.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'txtRFC
        '
        Me.txtRFC.Name = "txtRFC"
        Me.txtRFC.TabIndex = 3
        Me.txtRFC.Width = 380
        '
        'Label3
        '
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Calle:"
        Me.Label3.AutoSize = True
        Me.Label3.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'txtDireccion
        '
        Me.txtDireccion.Name = "txtDireccion"
        Me.txtDireccion.TabIndex = 5
        Me.txtDireccion.Width = 380
        '
        'Label4
        '
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "No. exterior:"
        Me.Label4.AutoSize = True
        Me.Label4.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'txtNoExterior
        '
        Me.txtNoExterior.Name = "txtNoExterior"
        Me.txtNoExterior.TabIndex = 7
        Me.txtNoExterior.Width = 380
        '
        'Label5
        '
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "No. interior:"
        Me.Label5.AutoSize = True
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'txtNoInterior
        '
        Me.txtNoInterior.Name = "txtNoInterior"
        Me.txtNoInterior.TabIndex = 9
        Me.txtNoInterior.Width = 380
        '
        'Label6
        '
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Colonia:"
        Me.Label6.AutoSize = True
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'txtColonia
        '
        Me.txtColonia.Name = "txtColonia"
        Me.txtColonia.TabIndex = 11
        Me.txtColonia.Width = 380
        '
        'Label7
        '
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Municipio:"
        Me.Label7.AutoSize = True
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'txtMunicipio
        '
        Me.txtMunicipio.Name = "txtMunicipio"
        Me.txtMunicipio.TabIndex = 13
        Me.txtMunicipio.Width = 380
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Estado:"
        Me.Label8.AutoSize = True
        Me.Label8.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'txtEstado
        '
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.TabIndex = 15
        Me.txtEstado.Width = 380
        '
        'Label9
        '
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Teléfono:"
        Me.Label9.AutoSize = True
        Me.Label9.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'txtTelefono
        '
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.TabIndex = 17
        Me.txtTelefono.Width = 380
        '
        'Label10
        '
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Teléfono 2:"
        Me.Label10.AutoSize = True
        Me.Label10.Margin = New System.Windows.Forms.Padding(3, 8, 3, 0)
        '
        'txtTelefono2
        '
        Me.txtTelefono2.Name = "txtTelefono2"
        Me.txtTelefono2.TabIndex = 19
        Me.txtTelefono2.Width = 380
        '
        'btnAceptar
        '
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.TabIndex = 20
        Me.btnAceptar.Text = "Aceptar"
        '
        'btnDesmarcar
        '
        Me.btnDesmarcar.Name = "btnDesmarcar"
        Me.btnDesmarcar.TabIndex = 21
        Me.btnDesmarcar.Text = "Desmarcar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.TabIndex = 22
        Me.btnCancelar.Text = "Cancelar"
        '
        'frmProveedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Proveedor"
        Me.Name = "frmProveedores"
        Me.ClientSize = New System.Drawing.Size(420, 560)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtProveedor As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRFC As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtNoExterior As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNoInterior As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtColonia As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMunicipio As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtEstado As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnDesmarcar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button

End Class
