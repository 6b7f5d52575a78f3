''' <summary>
''' A titled section whose header button, Button1, shows or hides tlpControls, the table holding the
''' child controls added to it. Colapsado stores the collapsed state. Both a header click and the
''' Panel_Colapsado setter keep tlpControls.Visible as its inverse, but only a click raises
''' Panel_Click, passing the title text so an owner can tell which panel was clicked. The font and
''' color properties only store their values, and Estilo copies them onto the header. They must
''' therefore be set before Estilo to show up.
''' </summary>
Public Class usrCollapsePanel
    Private Colapsado As Boolean
    Private _Estilo As Integer
    Private _ColorLetra As Color
    Private _ColorFondo As Color
    Private _FuenteLetra As Font

    ''' <summary>
    ''' Flips the state first, so Panel_Click handlers already see the new visibility, and then
    ''' reports the header text.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Colapsado Then
            Colapsado = False
            tlpControls.Visible = True
        Else
            Colapsado = True
            tlpControls.Visible = False
        End If

        RaiseEvent Panel_Click(Button1.Text)
    End Sub

    Event Panel_Click(ByVal Nombre As String)

    ''' <summary>
    ''' Setting this changes visibility without raising Panel_Click, so an owner can collapse panels
    ''' without triggering its own click handling again.
    ''' </summary>
    Property Panel_Colapsado As Boolean
        Get
            Return Colapsado
        End Get
        Set(ByVal value As Boolean)
            Colapsado = value
            If Colapsado Then
                tlpControls.Visible = False
            Else
                tlpControls.Visible = True
            End If
        End Set
    End Property
    Property Titulo() As String
        Get
            Return Button1.Text
        End Get
        Set(ByVal value As String)
            Button1.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The new AutoSize row is appended first. The control then goes into column 0 of row Count−2,
    ''' which was the last row before this call. For example, with 2 row styles the count becomes 3
    ''' and C lands in row 1.
    ''' </summary>
    Sub AgregarControl(ByVal C As Control)
        Dim row As New RowStyle
        row.Height = C.Height
        row.SizeType = SizeType.AutoSize
        tlpControls.RowStyles.Add(row)
        tlpControls.Controls.Add(C, 0, tlpControls.RowStyles.Count - 2)
    End Sub

    Property FuenteLetra As Font
        Get
            Return _FuenteLetra
        End Get
        Set(ByVal value As Font)
            _FuenteLetra = value
        End Set
    End Property

    Property ColorFondo As Color
        Get
            Return _ColorFondo
        End Get
        Set(ByVal value As Color)
            _ColorFondo = value
        End Set
    End Property

    Property ColorLetra As Color
        Get
            Return _ColorLetra
        End Get
        Set(ByVal value As Color)
            _ColorLetra = value
        End Set
    End Property
    Property Estilo As Integer
        Get
            Return _Estilo
        End Get
        Set(ByVal value As Integer)
            _Estilo = value

            ' Case 0 applies the standard look and only the font. Case 1 applies a flat,
            ' borderless look with the stored colors and font. Any other value is stored but
            ' leaves the button as it was.
            Select Case _Estilo
                Case 0
                    ' Standard
                    With Me.Button1
                        .FlatStyle = Windows.Forms.FlatStyle.Standard
                        .Font = _FuenteLetra
                    End With
                Case 1
                    ' Flat
                    With Me.Button1
                        .FlatStyle = Windows.Forms.FlatStyle.Flat
                        .FlatAppearance.BorderColor = Color.White
                        .FlatAppearance.BorderSize = 0
                        .ForeColor = _ColorLetra
                        .BackColor = _ColorFondo
                        .Font = _FuenteLetra
                    End With
            End Select

        End Set
    End Property

End Class
