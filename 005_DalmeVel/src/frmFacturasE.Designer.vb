<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MenuD As RG.Controls.ctrBarraMenusDesplegable
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgListaFacturaCreditos As System.Windows.Forms.DataGridView
    Friend WithEvents lblEstacion As System.Windows.Forms.Label
    Friend WithEvents lblFechaInicial As System.Windows.Forms.Label
    Friend WithEvents lblFechaFinal As System.Windows.Forms.Label
    Friend WithEvents lblFacturainicial As System.Windows.Forms.Label
    Friend WithEvents lblFacturaFinal As System.Windows.Forms.Label
    Friend WithEvents btnSeleccionaTodos As System.Windows.Forms.Button
    Friend WithEvents dtFecha_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtFecha_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtFolio_inicial As System.Windows.Forms.TextBox
    Friend WithEvents txtFolio_final As System.Windows.Forms.TextBox
    Friend WithEvents cboEstacion As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dgManual As System.Windows.Forms.DataGridView
    Friend WithEvents colNumero1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFecha1 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents colDescripcion1 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents colUnidad1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCantidad1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrecio1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIVA1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMonto1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubtotal1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotal1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrecio2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEstacionesCM As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ctrDireccion As GARRIDOR.ctrDireccion
    Friend WithEvents gbDatosCliente As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtRFC As System.Windows.Forms.TextBox
    Friend WithEvents txtNombreCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCURP As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtNoCliente As System.Windows.Forms.TextBox
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblCorreo As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtNumeroCta As System.Windows.Forms.TextBox
    Friend WithEvents txtTipo As System.Windows.Forms.TextBox
    Friend WithEvents lblSerie As System.Windows.Forms.Label
    Friend WithEvents lblCC As System.Windows.Forms.Label
    Friend WithEvents txtSerie As System.Windows.Forms.TextBox
    Friend WithEvents txtCC As System.Windows.Forms.TextBox
    Friend WithEvents lblRFC As System.Windows.Forms.Label
    Friend WithEvents txtEnviosRFC As System.Windows.Forms.TextBox
    Friend WithEvents btnPrintAll As System.Windows.Forms.Button
    Friend WithEvents BackgroundWorker4 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCuenta_Renta As System.Windows.Forms.TextBox
    Friend WithEvents txtTipo_Rentas As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dgrentas As System.Windows.Forms.DataGridView
    Friend WithEvents BackgroundWorker5 As System.ComponentModel.BackgroundWorker
    Friend WithEvents colTransaccion_Rentas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFecha_Rentas As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents colProducto_Rentas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUnidad_Rentas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCantidad_Rentas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrecio_Rentas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIVA_Rentas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMontoIVA_Rentas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubtotal_Rentas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTotal_Rentas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPrecio_Rentas2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPredial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CtrDatos1 As GARRIDOR.ctrDatos
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents CtrPoliza1 As DalmeVel.ctrPoliza

    Private ws As New wsFactura.wsFactura
    Private Empresa_Actual As New wsFactura.Empresa
    Private cliente_actual As New wsFactura.Cliente
    Private clientecredito_actual As New wsFactura.ClienteCredito
    Private Area As Integer = 0
    Private Lugar As Integer
    Private dtFacturas As New System.Data.DataTable
    Private frmReporte As New RG.Reports.frmViewer
    Private Permisos As New wsFactura.Permisos
    Private PathReportes As String
    Private Transacciones As New System.Collections.Generic.List(Of wsFactura.Ticket)
    Public NoFactura As Integer
    Public LetraFolio As String
    Public RFCEmpresa As String
    Private PermisoAgregarFactura As Boolean
    Private PermisoAgregarManual As Boolean
    Private PermisoAgregarAditivo As Boolean
    Private PermisoAgregarVales As Boolean
    Private PermisoAgregarCliente As Boolean
    Private PermisoModificarCliente As Boolean
    Private PermisoBuscarCliente As Boolean
    Private PermisoBuscarFactura As Boolean
    Private PermisoReenviarFactura As Boolean
    Private PermisoCancelaFactura As Boolean
    Private PermisoImprimeFactura As Boolean
    Private PermisoClientesVales As Boolean
    Private PermisoReimprimirVales As Boolean
    Private PermisoReEmitirFactura As Boolean
    Private PantallaFactura As Boolean
    Private PantallaAditivos As Boolean
    Private PantallaVales As Boolean
    Private PantallaBuscar As Boolean
    Private PantallaClientes As Boolean
    Private PantallaConfig As Boolean
    Private PantallaReportes As Boolean
    Private PantallaGenerales As Boolean
    Private PantallaManual As Boolean
    Private PantallaCapturaVales As Boolean
    Private frm As System.Windows.Forms.Form
    Private Columna As Integer
    Private Fila As Integer
    Private emp As wsFactura.Empresa
    Private cliente As New wsFactura.Cliente
    Private PrecioProd As Decimal
    Private credito() As String
    Private dtb As New System.Data.DataTable
    Private _filtro As String
    Private _tipo As Integer
    Private clienteCredito As wsFactura.ClienteCredito
    Private seleccionados As Boolean = False
    Private hay_seleccionados As Integer = 0
    Private TextoFactura As String
    Private Errores As Integer
    Private procesadas As Integer
    Private correctas As Integer
    Private frmImp As New frmPopUpImpresion
    Private Salir As Boolean = False
    Private CFDI As Boolean = False
    Private TIPOFACTURA As Integer
    Private frm1 As System.Windows.Forms.Form
    Private Columna1 As Integer
    Private Fila1 As Integer
    Private emp1 As wsFactura.Empresa
    Private cliente1 As New wsFactura.Cliente
    Private PrecioProd1 As Decimal
    Private credito1() As String
    Friend WithEvents busqueda1 As RG.Controls.frmBuscar
    Private dtb1 As New System.Data.DataTable
    Private _filtro1 As String
    Private _tipo1 As Integer
    Private clienteCredito1 As wsFactura.ClienteCredito

End Class
