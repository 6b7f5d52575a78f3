''' <summary>
''' Custom-drawn control that paints its Text turned a quarter turn, so it reads from bottom to top.
''' The Text property keeps its value in labelText and repaints on each change. Resizing also
''' repaints. OnPaint covers the whole current size, then draws the rotated string with ForeColor
''' and Font.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(VerticalLabel), "Varticallabel.ico")> _
Public Class VerticalLabel
    Inherits System.Windows.Forms.Control
    ''' <summary>
    ''' Backing value for Text; OnPaint draws this field, not the base control's text.
    ''' </summary>
    Dim labelText As String
    Private components As System.ComponentModel.Container

    Public Sub New()
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' The designer container is released only when disposing is True, and the base control always
    ''' finishes its own disposal.
    ''' </summary>
    Protected Overrides Sub Dispose( _
                ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()

        Me.Size = New System.Drawing.Size(24, 100)

    End Sub
    Protected Overrides Sub OnPaint( _
                ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim labelColor As System.Drawing.Color
        Dim labelBorder As Single
        Dim labelPen As New System.Drawing.Pen(labelColor, labelBorder)
        Dim labelBrush As New System.Drawing.SolidBrush(labelColor)
        Dim Brush As New System.Drawing.SolidBrush(ForeColor)
        MyBase.OnPaint(e)
        Dim labelWidth As Single = Me.Size.Width
        Dim labelHeight As Single = Me.Size.Height
        ' Draw Rectangle for Control.
        e.Graphics.DrawRectangle( _
            labelPen, 0, 0, labelWidth, labelHeight)
        e.Graphics.FillRectangle( _
            labelBrush, 0, 0, labelWidth, labelHeight)
        'We must reverse the Text.
        e.Graphics.TranslateTransform(0, labelHeight)
        ' Moving the origin to the bottom-left corner and rotating 270 degrees points the x axis
        ' upward. The string drawn at (0, 0) therefore starts at the bottom edge and runs up, so a
        ' 24x100 control gives it 100 pixels of length and 24 of height.
        e.Graphics.RotateTransform(270)
        e.Graphics.DrawString( _
            labelText, _
            Font, _
            Brush, 0, 0)
        ' The pen and brushes are created on every paint, so each is disposed here to free its
        ' drawing handle.
        labelPen.Dispose()
        labelBrush.Dispose()
        Brush.Dispose()

    End Sub

    Private Sub VTextBox_Resize( _
                ByVal sender As Object, _
                ByVal e As System.EventArgs) Handles Me.Resize
        ' Painting depends on the current width and height, so any resize needs a full repaint.
        Invalidate()
    End Sub
    <System.ComponentModel.Category("Verticallabel")> <System.ComponentModel.Description("Text is displayed vertiaclly in container")> Overrides Property Text() As String
        Get
            Text = labelText
        End Get
        Set(ByVal Value As String)
            labelText = Value
            ' Repaints so the new text shows at once.
            Invalidate()
        End Set
    End Property
End Class
