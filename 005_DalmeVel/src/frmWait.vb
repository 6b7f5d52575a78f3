''' <summary>
''' Wait dialog whose label the caller changes through Texto as a process advances. Cerrar sets an
''' OK DialogResult, which closes the form when it is shown modally.
''' </summary>
Public Class frmWait

    ''' <summary>
    ''' Cambia el texto segun el proceso
    ''' </summary>
    Public Property Texto() As String

        Get
            Return Label1.Text
        End Get

        Set(ByVal value As String)
            Label1.Text = value
        End Set

    End Property

    Public Sub Cerrar()
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frmWait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
