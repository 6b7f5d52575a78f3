''' <summary>Shows the lines of a log file fetched from the server.</summary>
Public Class frmLector

    Public WriteOnly Property NombreArchivo As String
        Set(value As String)
            Me.Text = value
        End Set
    End Property

    Public WriteOnly Property Archivo As ArrayList
        Set(value As ArrayList)
            TextBox1.Lines = value.Cast(Of Object).Select(Function(l) CStr(l)).ToArray()
        End Set
    End Property

End Class
