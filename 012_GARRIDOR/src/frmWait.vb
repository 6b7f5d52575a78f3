''' <summary>
''' Wait form with a settable message and a loading image; Cerrar closes it by returning OK.
''' </summary>
Public Class frmWait
    Public Property Texto() As String
        Get
            Return Label1.Text
        End Get
        Set(ByVal value As String)
            Label1.Text = value
        End Set
    End Property

    Public Sub Cerrar()
        ' Assigning DialogResult closes a form opened with ShowDialog, which then returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frmWait_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.PictureBox1.Image = My.Resources.cargando
    End Sub
End Class
