''' <summary>
''' One parameter for frmPlantilla.RegresaDatable / EjecutaSentencia.
''' </summary>
Public Class clsParametro
    Public Property Nombre As String
    Public Property Tipo As RG.Functions.clsSQL.TipoDato
    Public Property Valor As Object
End Class
