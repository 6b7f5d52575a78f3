' Designer-generated part of a Windows Forms user control that declares grids for email and code
' rows, a split layout, two buttons, two collapse panels, and fields that hold the current client,
' address, agent, annex and code records from wsFactura types. A host form subscribes to the
' Buscar, Nuevo, Consultar and Mensaje events this control exposes. The fondo property reads a
' shared backdrop form rather than keeping its own. Dispose releases the designer container before
' the base control.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctrCliente
    Inherits System.Windows.Forms.UserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws.
        Try
            ' The container is released only on explicit disposal, not from the finalizer path,
            ' and is skipped when it is Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgCorreos As System.Windows.Forms.DataGridView
    Friend WithEvents colIDCorreo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCorreo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer5 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgCodigos As System.Windows.Forms.DataGridView
    Friend WithEvents colCodigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colActivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button

    Private CollapsePanel3 As RG.Controls.usrCollapsePanel
    Private CollapsePanel5 As RG.Controls.usrCollapsePanel

    Private Cliente_Actual As wsFactura.Cliente
    Private Direccion_Actual As wsFactura.Direccion
    ''' <summary>
    ''' Arrays that hold the records currently shown, alongside the single current-record fields
    ''' above.
    ''' </summary>
    Private Codigos_Actuales() As wsFactura.CodigoBarra
    Private Apoderado_Actual As wsFactura.Apoderado
    Private Anexo_Actual As wsFactura.ClienteAnexo
    Private Cod_Actual As wsFactura.CodigoBarra

    Private Correos_Actuales() As wsFactura.Correo
    Private Direcciones_Actuales() As wsFactura.Direccion

    Private NuevoCliente As Boolean

    ''' <summary>
    ''' The backdrop that ModShared.MostrarPopUp left behind, which the pop-up handlers dispose.
    ''' </summary>
    Private ReadOnly Property fondo As Form
        Get
            ' Read fresh on each access from a Shared member, so every instance sees the same
            ' backdrop and nothing is cached here.
            Return RG.Controls.ModShared.FondoPopUp
        End Get
    End Property

    Private _Usuario As String
#Region "EVENTOS PERSONALIZADOS"

#Region "Buscar Datos del Cliente"
    ''' <summary>
    ''' Raised for the host to handle, so lookups, creation, queries and messages stay outside this
    ''' control.
    ''' </summary>
    Public Event Buscar As BuscarEventHandler
#End Region
#Region "NUEVO CLIENTE"
    Public Event Nuevo As NuevoEventHandler
#End Region
#Region "Consultar"
    Public Event Consultar As ConsultarEventHandler
#End Region
#Region "Mensaje"
    Public Event Mensaje As MensajeEventHandler
#End Region

#End Region
End Class
