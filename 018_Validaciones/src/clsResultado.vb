''' <summary>
''' Outcome of one check: error flag, message and resulting value.
''' </summary>
Public Class clsResultado

    Public Property ConError As Boolean

    Public Property MensajeError As String

    ''' <summary>
    ''' Holds the original, substituted or formatted value; its type varies by branch.
    ''' </summary>
    Public Property Valor As Object

End Class
