' Holds the form-level state for a partial form class derived from RG.Controls.frmPlantilla. This
' state includes a wsFactura service client, the current company, client, address and related
' records, lookup DataTables, and helper forms. Every field is instantiated when the form object
' is constructed.
Imports System.Data.SqlClient
Imports Validaciones.Validaciones
Imports Tools
Imports System.Drawing.Printing


Partial Public Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

    'Requerido por el Diseñador de Windows Forms

    Dim ws As New wsFactura.wsFactura
    Dim Empresa_Actual As New wsFactura.Empresa
    Dim Cliente_Actual As New wsFactura.Cliente
    Dim Direccion_Actual As New wsFactura.Direccion
    Dim dtTipos As New DataTable
    Dim dtBancos As New DataTable
    Dim DtTickets As New DataTable
    Dim Cod_Actual As New wsFactura.CodigoBarra
    Dim Transacciones As New List(Of wsFactura.Ticket)
    Dim Apoderado_Actual As New wsFactura.Apoderado
    Dim Anexo_Actual As New wsFactura.ClienteAnexo
    Dim frmReporte As New RG.Reports.frmViewer
    Dim Salir As Boolean = False
    Dim CFDI As Boolean = False
    Dim dtB As New DataTable
    Dim dtciudades As New DataTable
    Dim ConfEst As New wsFactura.ConfEstaciones
    Dim Permisos As New wsFactura.Permisos
    Dim dtTiposIdentificacion As New DataTable
    Dim dtActividadesEconomicas As New DataTable
    Dim dtGiros As New DataTable
    Dim dtPaises As New DataTable
    Dim frmEspera As New frmWait
    Dim frmImp As New frmPopUpImpresion
    Dim dtHistorial As New DataTable
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this control's events, and assigning a new instance
    ''' moves those bindings to it.
    ''' </summary>
    Dim WithEvents DatosCliente As New ctrCliente

    ''' <summary>
    ''' InitializeComponent must run first so designer-created controls exist before any other code
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The component container is released only on an explicit Dispose, not during
            ' finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placing this in Finally guarantees the base form cleanup runs even if disposing
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
