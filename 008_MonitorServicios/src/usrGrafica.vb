''' <summary>
''' Fills the single series of Chart1 from a table, using the first column as legend text and the
''' second as the value. Both titles are set separately, and Load draws the point labels outside the
''' slices.
''' </summary>
Public Class usrGrafica
    Public WriteOnly Property Datos As DataTable
        Set(value As DataTable)
            Chart1.Series("Series1").Points.Clear()
            For Each Fila As DataRow In value.Rows
                Dim ChartPoint As New DataVisualization.Charting.DataPoint()
                ' Fila(1) must be numeric, and it is also shown as the point's label.
                ChartPoint.YValues(0) = Fila(1)
                ChartPoint.LegendText = Fila(0)
                ChartPoint.Label = Fila(1)
                Chart1.Series("Series1").Points.Add(ChartPoint)
            Next

        End Set
    End Property
    Public WriteOnly Property Titulo As String
        Set(value As String)
            Chart1.Titles("Title1").Text = value
        End Set
    End Property
    Public WriteOnly Property Titulo2 As String
        Set(value As String)
            Chart1.Titles("Title2").Text = value
        End Set
    End Property
    Private Sub usrGrafica_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Chart1.Series("Series1")("PieLabelStyle") = "Outside"
    End Sub
End Class
