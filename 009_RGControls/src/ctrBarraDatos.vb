''' <summary>
''' Header bar of ctrMenuGral: an image and three lines of text over an optional background image.
''' </summary>
Public Class ctrBarraDatos
    Inherits UserControl

    ''' <summary>
    ''' The picture takes a fixed 90-pixel strip and scales its image to fit inside it, keeping the
    ''' image's proportions.
    ''' </summary>
    Private pic As New PictureBox
    Private lbl1 As New Label, lbl2 As New Label, lbl3 As New Label

    Public Sub New()
        pic.Dock = DockStyle.Left
        pic.Width = 90
        pic.SizeMode = PictureBoxSizeMode.Zoom
        pic.BackColor = Color.Transparent
        Dim tabla As New TableLayoutPanel With {.Dock = DockStyle.Fill, .RowCount = 3, .ColumnCount = 1, .BackColor = Color.Transparent}
        ' Each label gets an equal 33.3 percent row, so the three lines share the bar's height
        ' evenly at any size.
        For Each l As Label In {lbl1, lbl2, lbl3}
            l.Dock = DockStyle.Fill
            l.AutoSize = False
            l.BackColor = Color.Transparent
            tabla.RowStyles.Add(New RowStyle(SizeType.Percent, 33.3!))
            tabla.Controls.Add(l)
        Next
        ' Only the first line is enlarged: 14-point bold in the control's own font family. The
        ' other two keep the default font.
        lbl1.Font = New Font(Font.FontFamily, 14, FontStyle.Bold)
        ' Docking is laid out from the last control added to the first, so pic claims the left
        ' strip first and tabla fills whatever remains.
        Controls.Add(tabla)
        Controls.Add(pic)
    End Sub

    Public Property Dato1 As String
        Get
            Return lbl1.Text
        End Get
        Set(value As String)
            lbl1.Text = value
        End Set
    End Property
    Public Property Dato2 As String
        Get
            Return lbl2.Text
        End Get
        Set(value As String)
            lbl2.Text = value
        End Set
    End Property
    Public Property Dato3 As String
        Get
            Return lbl3.Text
        End Get
        Set(value As String)
            lbl3.Text = value
        End Set
    End Property
    Public Property Imagen As Image
        Get
            Return pic.Image
        End Get
        Set(value As Image)
            pic.Image = value
        End Set
    End Property
    ''' <summary>
    ''' This is the UserControl's own background. The transparent table, labels and picture let it
    ''' show through.
    ''' </summary>
    Public Property ImagenFondo As Image
        Get
            Return BackgroundImage
        End Get
        Set(value As Image)
            BackgroundImage = value
        End Set
    End Property
    Public Property ColorFondo As Color
        Get
            Return BackColor
        End Get
        Set(value As Color)
            BackColor = value
        End Set
    End Property
    ''' <summary>
    ''' The getter reports only lbl1's colour. The setter paints all three labels, so they stay
    ''' alike as long as colour is set only through this property.
    ''' </summary>
    Public Property ColorLetras As Color
        Get
            Return lbl1.ForeColor
        End Get
        Set(value As Color)
            For Each l As Label In {lbl1, lbl2, lbl3}
                l.ForeColor = value
            Next
        End Set
    End Property
End Class
