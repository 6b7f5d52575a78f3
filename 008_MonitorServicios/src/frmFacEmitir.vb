''' <summary>
''' Invoices waiting to be issued for one RFC: Consultar raises RFCSeleccionado, and the owner answers by
''' setting Datos.
''' </summary>
Public Class frmFacEmitir

    Public Event RFCSeleccionado(ByVal rfc As String)

    Public WriteOnly Property Datos As DataTable
        Set(value As DataTable)
            DataGridView1.DataSource = value
        End Set
    End Property

    Private Sub btnConsultar_Click(sender As System.Object, e As System.EventArgs) Handles btnConsultar.Click
        RaiseEvent RFCSeleccionado(txtRFC.Text.Trim())
    End Sub

End Class
