' Declares the controls and private state of a form that inherits RG.Controls.frmPlantilla: a
' grid, a save dialog, a background worker, a timer and a grid with columns for manually entered
' vouchers, plus fields that cache wsFactura records, permission and screen flags, counters and
' the current search or cancel mode. No member here sets any value. Every reference field
' therefore starts as Nothing and every Boolean and number starts as False or zero until other
' code assigns it.
Imports RG.Reports
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Threading
Imports System.xml

Imports GARRIDOR.DB.BD_FE.Consultas
Imports GARRIDOR.Utiles.Utilidades
Imports GARRIDOR.Data.DT_FE

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RgGrid1 As RGGrid
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' BackgroundWorker runs its DoWork handler on a thread-pool thread, so controls must only be
    ''' updated from ProgressChanged or RunWorkerCompleted, which run back on the thread that
    ''' started the worker.
    ''' </summary>
    Friend WithEvents backConsultaFacturas As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblServidor As System.Windows.Forms.Label
    Friend WithEvents lblping As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can touch controls
    ''' directly but block the form while they run.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The thirteen column fields below belong to this grid, and code can reach them by field name
    ''' instead of by column index.
    ''' </summary>
    Friend WithEvents dgValesManual As System.Windows.Forms.DataGridView
    Friend WithEvents FechaValesManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPrecioRealManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CantidadValesManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumeroValesManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescripcionValesManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnidadValesManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrecioValesManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IVAValesManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MontoValesManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SubTotalValesManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TotalValesManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrecioGasolinaManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIEPSManual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtFIManual As System.Windows.Forms.TextBox
    Friend WithEvents txtFFManual As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblComisionManual As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblTotalComisionManual As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lblTotalVManual As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents CtrDatos5 As ctrDatos

    Private Path_ws As String
    ''' <summary>
    ''' The list is Nothing until it is created with New, so calling Add on it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private Correos_Seleccionados As List(Of String)
    Private Lugar As Integer
    ''' <summary>
    ''' These three arrays are not allocated here, so code must check them for Nothing before
    ''' reading Length or looping over them.
    ''' </summary>
    Private Direcciones_Actuales() As wsFactura.Direccion
    Private Correos_Actuales() As wsFactura.Correo
    Private Codigos_Actuales() As wsFactura.CodigoBarra
    ''' <summary>
    ''' These three fields are Public, so code that creates the form can set them before showing it.
    ''' </summary>
    Public NoFactura As Integer
    Public LetraFolio As String
    Public RFCEmpresa As String
    Private TIPOFACTURA As Integer
    ''' <summary>
    ''' WithEvents lets Handles clauses on this form receive the search form's events, and assigning
    ''' a new instance moves those handlers to it.
    ''' </summary>
    Private WithEvents busqueda As RG.Controls.frmBuscar
    Private ListaHistorial() As wsFactura.FacturaHistorial
    Private Historial As wsFactura.FacturaHistorial
    Private NuevoCliente As Boolean
    Private PathReportes As String
    Private _filtro As String
    Private _tipo As Integer
    ' ----------- Creando Variables para Los Permisos Del Programa ---------------------------------'
    Private PermisoAgregarFactura As Boolean
    ''' <summary>
    ''' Each permission flag defaults to False, so an action stays denied unless code explicitly
    ''' sets its flag to True.
    ''' </summary>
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
    Private PermisoAgregarValesManual As Boolean
    Private PermisoAgregarAviso As Boolean
    Private PermisoBuscarAviso As Boolean
    Private PermisoEliminarAviso As Boolean
    ' ----------- Fin del Codigo de Permisos --------------------------------------------------------'

    ' ----------- Creacion de Variables para saber que Pantallas Permitir --------------------------'
    Private PantallaFactura As Boolean
    ''' <summary>
    ''' The screen flags also default to False, so a screen counts as not allowed until it is
    ''' enabled.
    ''' </summary>
    Private PantallaAditivos As Boolean
    Private PantallaVales As Boolean
    Private PantallaBuscar As Boolean
    Private PantallaClientes As Boolean
    Private PantallaConfig As Boolean
    Private PantallaReportes As Boolean
    Private PantallaGenerales As Boolean
    Private PantallaManual As Boolean
    Private PantallaCapturaVales As Boolean
    Private PantallaAviso As Boolean
    Private PantallaValesManual As Boolean
    ' ----------- Fin del Codigo ------------------------------------------------------------------ '
    Private TextoFactura As String
    ''' <summary>
    ''' These counters start at zero and are never reset in this class, so code that reuses them
    ''' across runs must clear them itself.
    ''' </summary>
    Private Errores As Integer
    Private procesadas As Integer
    Private correctas As Integer
    Private Busqueda_Cancelacion As Integer  '<------------------ 1=Busqueda      2=Cancelacion
    Private TipoConsulta As Integer
    Private MensajeError As String
    Private DatosBusq As DatosBusqueda
    Private DatosCanc As DatosCancelacion
    Private confEstacion As wsFactura.ConfEstaciones
    Private estacionactual As wsFactura.Estacion
    Private Marcado As Boolean
    Private frm As Form
    ''' <summary>
    ''' Although named btn, this field is a MonthCalendar, and WithEvents lets Handles clauses
    ''' receive its date events.
    ''' </summary>
    Private WithEvents btn As MonthCalendar
    Private Columna As Integer
    Private Fila As Integer
    ''' <summary>
    ''' Decimal stores base-10 values exactly, so a price such as 0.10 keeps all its digits, where
    ''' Double would store a close binary approximation.
    ''' </summary>
    Private PrecioProd As Decimal
    ''' <summary>
    ''' The DataTable is Nothing until it is created or assigned, so rows cannot be added to it
    ''' before then.
    ''' </summary>
    Private dt_RptclientesVales As DataTable
End Class
