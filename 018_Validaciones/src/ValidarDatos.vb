''' <summary>
''' The name under which callers (012) hold the outcome of a check; clsValidacion returns a clsResultado,
''' which implements it.
''' </summary>
Public Interface ValidarDatos
    Property ConError As Boolean
    Property MensajeError As String
    Property Valor As Object
End Interface
