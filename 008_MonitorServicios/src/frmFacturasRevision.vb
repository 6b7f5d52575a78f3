''' <summary>
''' The list of invoices behind a count: Form1 opens it for the invoices in review of a type (Tipo 0, 1, 2),
''' frmMonitor for the invoices of one company (Grupo) in one panel (Tipo "Efectivo", "Timbre", ...).
''' </summary>
Public Class frmFacturasRevision

    Public Property Tipo As Object
    Public Property Grupo As String

    Public WriteOnly Property Datos As DataTable
        Set(value As DataTable)
            DataGridView1.DataSource = value
        End Set
    End Property

    Private Sub frmFacturasRevision_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = String.Format("Facturas {0} {1}", Tipo, Grupo)
    End Sub

End Class
