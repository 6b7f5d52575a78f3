''' <summary>
''' Carries one validation outcome through ValidarDatos: the error flag, its message and the value
''' the caller should use.
''' </summary>
Public Class clsResultado
    Implements ValidarDatos

    Public Property ConError As Boolean Implements ValidarDatos.ConError

    Public Property MensajeError As String Implements ValidarDatos.MensajeError

    Public Property Valor As Object Implements ValidarDatos.Valor

End Class
