''' <summary>
''' A sheet of paper for frmViewer, in centimetres: New Papel(27.94, 21.59, 0.762, 0.762, 0.977, 0.977)
''' is letter size (11 x 8.5 inches). The order of the four margins is inferred from the callers.
''' </summary>
Public Class Papel

    Public Property Alto As Double
    Public Property Ancho As Double
    Public Property MargenIzquierdo As Double
    Public Property MargenDerecho As Double
    Public Property MargenSuperior As Double
    Public Property MargenInferior As Double

    Public Sub New(ByVal Alto As Double, ByVal Ancho As Double, ByVal MargenIzquierdo As Double, ByVal MargenDerecho As Double, ByVal MargenSuperior As Double, ByVal MargenInferior As Double)
        Me.Alto = Alto
        Me.Ancho = Ancho
        Me.MargenIzquierdo = MargenIzquierdo
        Me.MargenDerecho = MargenDerecho
        Me.MargenSuperior = MargenSuperior
        Me.MargenInferior = MargenInferior
    End Sub

End Class
