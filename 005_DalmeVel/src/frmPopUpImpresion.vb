''' <summary>
''' Progress dialog for printing a batch of invoices. The caller sets Totales first, then sets
''' Procesadas, Factura, Correctas and Errores as each invoice is handled, and calls Cerrar to close
''' it with an OK result. The properties are write-only and only change the Total field, the labels
''' and the progress bar.
''' </summary>
Public Class frmPopUpImpresion

    Dim Total As Integer

    Private Sub frmPopUpImpresion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public WriteOnly Property Correctas() As Integer
        Set(ByVal value As Integer)
            Label1.Text = "Correctas: " & value
        End Set
    End Property

    Public WriteOnly Property Errores() As Integer
        Set(ByVal value As Integer)
            Label2.Text = "Errores: " & value
        End Set
    End Property

    Public WriteOnly Property Factura() As String
        Set(ByVal value As String)
            Label3.Text = "Imprimiendo Factura " & value
        End Set
    End Property

    Public WriteOnly Property Procesadas() As Integer
        Set(ByVal value As Integer)
            Label4.Text = "Procesando Facturas " & value & " / " & Total
            ' ProgressBar.Value throws if the value falls outside Minimum to Maximum, so
            ' Procesadas must not exceed the last Totales. With Totales unset, the label shows "3
            ' / 0".
            ProgressBar1.Value = value
        End Set
    End Property

    Public WriteOnly Property Totales() As Integer
        Set(ByVal value As Integer)
            Total = value
            ProgressBar1.Maximum = Total
        End Set
    End Property


    Public Sub Cerrar()
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

End Class
