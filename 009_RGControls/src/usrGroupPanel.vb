''' <summary>
''' Stacks usrCollapsePanel sections in tlpControls and listens to each one's header clicks. Unless
''' MultiplesPanelesVisibles is True, clicking one panel collapses every other panel, so only one
''' stays open.
''' </summary>
Public Class usrGroupPanel

    Public Sub AgregarPanel(ByVal Panel As usrCollapsePanel)
        ' Places the panel before appending its row style, so with 2 styles it goes into row 0.
        tlpControls.Controls.Add(Panel, 0, tlpControls.RowStyles.Count - 2)
        Dim row As New RowStyle
        row.Height = Panel.Height
        row.SizeType = SizeType.AutoSize
        tlpControls.RowStyles.Add(row)
        Panel.Margin = New Padding(0)
        AddHandler Panel.Panel_Click, AddressOf Multiclicks

    End Sub

    Dim _Multiples As Boolean
    Property MultiplesPanelesVisibles As Boolean
        Get
            Return _Multiples
        End Get
        Set(ByVal value As Boolean)
            _Multiples = value
        End Set
    End Property
    ''' <summary>
    ''' Panels are matched by title. The clicked panel has already toggled itself and is skipped,
    ''' and any other panel sharing its title is skipped too.
    ''' </summary>
    Private Sub Multiclicks(ByVal nombre As String)
        If Not _Multiples Then
            Dim C As usrCollapsePanel
            For Each C In tlpControls.Controls
                If C.Titulo = nombre Then
                Else
                    C.Panel_Colapsado = True
                End If
            Next
        End If
    End Sub
End Class
