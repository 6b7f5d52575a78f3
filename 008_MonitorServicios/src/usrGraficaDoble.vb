' Displays three data tables as animated chart series and binds a fourth table directly to a
' fourth series. Setting Datos seeds each animated series with placeholder points and starts that
' series' own timer. Each timer then shows scrambled values for a few ticks, settles on the real
' values and stops. When the chart cannot be created, a fill label replaces it and the title
' properties write into that label instead.
Imports System.Windows.Forms.DataVisualization.Charting
Public Class usrGraficaDoble
    ''' <summary>
    ''' Per-series tick counters that drive each timer's Select Case. They run 0 to 5 and return to
    ''' 0 when the timer stops.
    ''' </summary>
    Dim Vuelta As Integer
    Dim Vuelta2 As Integer
    Dim Vuelta3 As Integer
    ''' <summary>
    ''' Kept so each timer tick can read column 0 (the legend key) and column 1 (the value) again.
    ''' </summary>
    Dim dt1 As DataTable
    Dim dt2 As DataTable
    Dim dt3 As DataTable
    ''' <summary>
    ''' Mono's System.Windows.Forms.DataVisualization does not implement the Chart (its BeginInit throws
    ''' NotImplementedException). There the control shows its titles in a label instead of the chart.
    ''' </summary>
    Dim SinGrafica As Label

    Public Sub New()
        ' If InitializeComponent throws NotImplementedException, SinGrafica becomes non-Nothing,
        ' and every other member checks it before touching Chart1.
        Try
            InitializeComponent()
        Catch ex As NotImplementedException
            SinGrafica = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Text = "Gráfica no disponible en Mono"}
            Controls.Add(SinGrafica)
        End Try
    End Sub
    Public WriteOnly Property Datos() As DataSet
        Set(ByVal value As DataSet)
            ' Expects at least four tables. The first three are animated; the fourth must have
            ' TIPO and CANT columns for data binding.
            If SinGrafica IsNot Nothing Then Exit Property
            Call CargaDatos(value.Tables(0))
            Call CargaDatos2(value.Tables(1))
            Call CargaDatos3(value.Tables(2))
            Chart1.Series("Series4").Points.Clear()
            Chart1.DataSource = value.Tables(3)
            Chart1.Series("Series4").XValueMember = "TIPO"
            Chart1.Series("Series4").YValueMembers = "CANT"
        End Set
    End Property
    ''' <summary>
    ''' Adds one point per row with Y and label set to 1, and uses column 0 as the LegendText key
    ''' that Timer1_Tick matches on. Then it restarts the animation from tick 0.
    ''' </summary>
    Private Sub CargaDatos(ByVal dt As DataTable)
        Chart1.Series("Series1").Points.Clear()
        For Each dr As DataRow In dt.Rows
            Dim temp As New DataPoint()
            temp.YValues(0) = 1
            temp.LegendText = dr(0)
            temp.Label = 1
            Chart1.Series("Series1").Points.Add(temp)
        Next
        dt1 = dt
        Vuelta = 0
        Timer1.Enabled = True
    End Sub
    Private Sub CargaDatos2(ByVal dt As DataTable)
        Chart1.Series("Series2").Points.Clear()
        For Each dr As DataRow In dt.Rows
            Dim temp As New DataPoint()
            temp.YValues(0) = 1
            temp.LegendText = dr(0)
            temp.Label = 1
            Chart1.Series("Series2").Points.Add(temp)
        Next
        dt2 = dt
        Vuelta2 = 0
        Timer2.Enabled = True
    End Sub
    Private Sub CargaDatos3(ByVal dt As DataTable)
        Chart1.Series("Series3").Points.Clear()
        For Each dr As DataRow In dt.Rows
            Dim temp As New DataPoint()
            temp.YValues(0) = 1
            temp.LegendText = dr(0)
            temp.Label = 1
            Chart1.Series("Series3").Points.Add(temp)
        Next
        dt3 = dt
        Vuelta3 = 0
        Timer3.Enabled = True
    End Sub
    Public WriteOnly Property Titulo() As String
        Set(ByVal value As String)
            ' On the label path this replaces the whole text, so it must be set before Titulo2.
            ' Titulo2 inserts its text before "(Gráfica".
            If SinGrafica IsNot Nothing Then SinGrafica.Text = value & vbCrLf & "(Gráfica no disponible en Mono)" : Exit Property
            Chart1.Titles("Title1").Text = value
        End Set
    End Property
    Public WriteOnly Property Titulo2() As String
        Set(ByVal value As String)
            ' Replace targets the first "(Gráfica" in the label, which puts this subtitle on the
            ' line above the notice that Titulo appended.
            If SinGrafica IsNot Nothing Then SinGrafica.Text = SinGrafica.Text.Replace("(Gráfica", value & vbCrLf & "(Gráfica") : Exit Property
            Chart1.Titles("Title2").Text = value
        End Set
    End Property
    Private Sub usrGrafica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If SinGrafica IsNot Nothing Then Exit Sub
        ' Only Series1 gets outside pie labels.
        Chart1.Series("Series1")("PieLabelStyle") = "Outside"
    End Sub

    ''' <summary>
    ''' Rnd returns a value in [0, 1), so n * Rnd() + 1 truncated lies in 1..n. For n = 9, the
    ''' divisor is 1 to 9. Randomize reseeds on every call.
    ''' </summary>
    Private Function Numero(ByVal n As Integer) As Integer
        Randomize()
        Numero = CInt(Int((n * Rnd()) + 1))
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Ticks 0 to 3 show random fractions of each value, tick 4 shows the real values, and tick
        ' 5 stops the timer.
        Select Case Vuelta
            Case 4
                For Each dr As DataRow In dt1.Rows
                    For Each d As DataPoint In Chart1.Series("Series1").Points
                        ' Every point whose legend equals the row key is updated. With duplicate
                        ' keys, the last matching row wins.
                        If d.LegendText = dr(0) Then
                            d.YValues(0) = dr(1)
                            d.Label = dr(1)
                        End If
                    Next
                Next
            Case 5
                Timer1.Enabled = False
                ' Set to -1 so the increment below leaves it at 0 for the next CargaDatos.
                Vuelta = -1
            Case Else
                For Each dr As DataRow In dt1.Rows
                    For Each d As DataPoint In Chart1.Series("Series1").Points
                        If d.LegendText = dr(0) Then
                            ' Column 1 must be numeric. Example: a value of 90 divided by a random
                            ' 4 gives 22.5, which Math.Round (round-half-to-even) makes 22.
                            d.YValues(0) = Math.Round(dr(1) / Numero(9), 0)
                            d.Label = d.YValues(0)
                        End If
                    Next
                Next
        End Select
        Vuelta += 1
    End Sub
    ''' <summary>
    ''' Same five-step schedule as Timer1_Tick, applied to dt2 and Series2 with Vuelta2.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Select Case Vuelta2
            Case 4
                For Each dr As DataRow In dt2.Rows
                    For Each d As DataPoint In Chart1.Series("Series2").Points
                        If d.LegendText = dr(0) Then
                            d.YValues(0) = dr(1)
                            d.Label = dr(1)
                        End If
                    Next
                Next
            Case 5
                Timer2.Enabled = False
                Vuelta2 = -1
            Case Else
                For Each dr As DataRow In dt2.Rows
                    For Each d As DataPoint In Chart1.Series("Series2").Points
                        If d.LegendText = dr(0) Then
                            d.YValues(0) = Math.Round(dr(1) / Numero(9), 0)
                            d.Label = d.YValues(0)
                        End If
                    Next
                Next
        End Select
        Vuelta2 += 1
    End Sub
    ''' <summary>
    ''' Same five-step schedule as Timer1_Tick, applied to dt3 and Series3 with Vuelta3.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Select Case Vuelta3
            Case 4
                For Each dr As DataRow In dt3.Rows
                    For Each d As DataPoint In Chart1.Series("Series3").Points
                        If d.LegendText = dr(0) Then
                            d.YValues(0) = dr(1)
                            d.Label = dr(1)
                        End If
                    Next
                Next
            Case 5
                Timer3.Enabled = False
                Vuelta3 = -1
            Case Else
                For Each dr As DataRow In dt3.Rows
                    For Each d As DataPoint In Chart1.Series("Series3").Points
                        If d.LegendText = dr(0) Then
                            d.YValues(0) = Math.Round(dr(1) / Numero(9), 0)
                            d.Label = d.YValues(0)
                        End If
                    Next
                Next
        End Select
        Vuelta3 += 1
    End Sub
End Class
