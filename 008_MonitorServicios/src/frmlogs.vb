''' <summary>
''' The log files of a service. Abrir closes with OK (the caller opens the chosen file); Borrar, like
''' closing the window, closes with Cancel, which the callers take as "delete the chosen file on the server".
''' </summary>
Public Class frmlogs

    Public WriteOnly Property ListaLogs As String()
        Set(value As String())
            ListBox1.Items.Clear()
            If value IsNot Nothing Then ListBox1.Items.AddRange(value)
        End Set
    End Property

    ''' <summary>The chosen file, or "" when none is chosen.</summary>
    Public ReadOnly Property Filename As String
        Get
            Return If(ListBox1.SelectedItem Is Nothing, "", CStr(ListBox1.SelectedItem))
        End Get
    End Property

End Class
