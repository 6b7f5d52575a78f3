' Lays report tiles out over three pages of a six-column grid, each page a separate table panel,
' and lets three links switch which page is shown. Assigning the report list runs Acomodar, which
' walks pages and rows, moving a column cursor along each row. It hands each tile that fits to
' AgregarBoton, which picks the page's table and gives the tile a column span of its size plus
' one.
Imports RG.Functions
Public Class ctrMenuReportes

    Dim _Reportes As List(Of btnMosaicoReporte)
    ''' <summary>
    ''' Setting the list runs the layout at once, so the list must not be Nothing; its For Each
    ''' would throw.
    ''' </summary>
    Public WriteOnly Property Reportes As List(Of btnMosaicoReporte)
        Set(ByVal lst As List(Of btnMosaicoReporte))
            _Reportes = lst
            Acomodar()
        End Set
    End Property

    ''' <summary>
    ''' tam 0, 1 or 2 gives a span of 1, 2 or 3 columns, and pagina 0 to 2 picks the table. Any
    ''' other value adds nothing.
    ''' </summary>
    Private Sub AgregarBoton(ByVal col As Integer, ByVal fil As Integer, ByVal tam As Integer, ByVal ctr As btnMosaicoReporte, ByVal pagina As Integer)
        ctr.Dock = DockStyle.Fill
        Select Case pagina
            Case 0
                Select Case tam
                    Case 0
                        tblReportes.SetColumnSpan(ctr, 1)
                        tblReportes.Controls.Add(ctr, col, fil)
                    Case 1
                        tblReportes.SetColumnSpan(ctr, 2)
                        tblReportes.Controls.Add(ctr, col, fil)
                    Case 2
                        tblReportes.SetColumnSpan(ctr, 3)
                        tblReportes.Controls.Add(ctr, col, fil)
                End Select
            Case 1
                Select Case tam
                    Case 0
                        tblReportes2.SetColumnSpan(ctr, 1)
                        tblReportes2.Controls.Add(ctr, col, fil)
                    Case 1
                        tblReportes2.SetColumnSpan(ctr, 2)
                        tblReportes2.Controls.Add(ctr, col, fil)
                    Case 2
                        tblReportes2.SetColumnSpan(ctr, 3)
                        tblReportes2.Controls.Add(ctr, col, fil)
                End Select
            Case 2
                Select Case tam
                    Case 0
                        tblReportes3.SetColumnSpan(ctr, 1)
                        tblReportes3.Controls.Add(ctr, col, fil)
                    Case 1
                        tblReportes3.SetColumnSpan(ctr, 2)
                        tblReportes3.Controls.Add(ctr, col, fil)
                    Case 2
                        tblReportes3.SetColumnSpan(ctr, 3)
                        tblReportes3.Controls.Add(ctr, col, fil)
                End Select
        End Select
    End Sub

    Private Sub Acomodar()
        Dim col As Integer = 0
        Dim fil As Integer = 0
        Dim pag As Integer = 0
        ' Holds the tiles already placed, so later passes over the list skip them and no tile is
        ' added twice.
        Dim actualizados As New ArrayList
        While pag < 3
            While fil < 3
                ' Each row is a full pass over the unplaced tiles in list order.
                For Each ctr As btnMosaicoReporte In _Reportes
                    If Not actualizados.Contains(ctr) Then
                        Select Case ctr.Tamaño
                            Case 0
                                'Agarra uno 
                                If col <= 5 Then
                                    AgregarBoton(col, fil, 0, ctr, pag)
                                    actualizados.Add(ctr)
                                End If
                                ' The cursor moves on even when the tile did not fit. After that,
                                ' no later tile in the same pass fits, because col only grows.
                                col += 1

                            ' A size-1 tile fits when its second column is at most 5. Example: at
                            ' col 4 it takes columns 4 and 5 and moves col to 6.
                            Case 1
                                If col + 1 <= 5 Then
                                    AgregarBoton(col, fil, 1, ctr, pag)
                                    actualizados.Add(ctr)
                                End If
                                col += 2

                            Case 2

                                ' Example: sizes 2, 1, 0 in one row go to columns 0, 3 and 5,
                                ' leaving col at 6.
                                If col + 2 <= 5 Then
                                    AgregarBoton(col, fil, 2, ctr, pag)
                                    actualizados.Add(ctr)
                                End If
                                col += 3
                        End Select
                    End If
                Next
                ' The cursor returns to column 0 only once it has passed 5. Otherwise the next row
                ' starts from the current col.
                If col > 5 Then
                    col = 0
                End If
                ' Three rows per page and three pages. Tiles still unplaced after page 2, or with
                ' a Tamaño outside 0 to 2, are never added.
                fil += 1
            End While
            fil = 0
            pag += 1
        End While
    End Sub

    ''' <summary>
    ''' Each link shows its own page's table and hides the other two.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        tblReportes2.Visible = False
        tblReportes3.Visible = False
        tblReportes.Visible = True
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        tblReportes.Visible = False
        tblReportes3.Visible = False
        tblReportes2.Visible = True
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked

        tblReportes.Visible = False
        tblReportes2.Visible = False
        tblReportes3.Visible = True
    End Sub
End Class
