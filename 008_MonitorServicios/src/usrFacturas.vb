''' <summary>
''' Shows one column per business name in the two-row table controles1, with the name on top and its
''' total as a clickable link beneath, and polls its host for fresh data. The host assigns Datos,
''' which rebuilds every column and restarts Timer1. On the next tick the timer stops itself and
''' raises Ejecutar, so the host can fetch data and assign Datos again. Clicking a total raises
''' ClickTotal with that business name and Tipo. Set the colour properties before Datos, because new
''' labels read them only when they are built.
''' </summary>
Public Class usrFacturas
    Event Ejecutar(Tipo As String, sender As Object)
    Event ClickTotal(RazonSocial As String, Tipo As String)
#Region "Propiedades"
    Public Property Tipo As String
        Get
            Return lblTipo.Text
        End Get
        Set(value As String)
            lblTipo.Text = value
        End Set
    End Property
    Public WriteOnly Property Color As Color
        Set(value As Color)
            lblTipo.BackColor = value

        End Set
    End Property
    ''' <summary>
    ''' These fonts are shared by every instance, so the labels rebuilt on each refresh do not each
    ''' create a font.
    ''' </summary>
    Private Shared ReadOnly FuenteEtiqueta As New Font("Arial Rounded MT Bold", 8)
    Private Shared ReadOnly FuenteTotal As New Font("Arial Rounded MT Bold", 18)
    ''' <summary>
    ''' This value is read only when columns are built, so a change shows from the next Datos
    ''' assignment.
    ''' </summary>
    Dim _ColorColumnas As Color
    Public WriteOnly Property ColorColumnas As Color
        Set(value As Color)
            _ColorColumnas = value
        End Set
    End Property
    Dim _Colorletras As Color
    Public WriteOnly Property ColorLetras As Color
        Set(value As Color)
            lblTipo.ForeColor = value
            _Colorletras = value
        End Set
    End Property
    ''' <summary>
    ''' The value is in seconds: 30 gives an interval of 30000 ms. A value of 0 or less is rejected
    ''' by the timer's Interval setter.
    ''' </summary>
    Public WriteOnly Property TiempoActualizacion As Integer
        Set(value As Integer)
            Timer1.Interval = value * 1000
        End Set
    End Property
    ''' <summary>
    ''' Each row needs RazonSocial and Total columns, and Total must convert to Integer. An empty
    ''' table shows one message column instead. The timer is re-enabled on every assignment.
    ''' </summary>
    Public WriteOnly Property Datos As DataTable
        Set(value As DataTable)
            QuitarColumnas()
            If value.Rows.Count > 0 Then
                For Each fila As DataRow In value.Rows
                    AgregarRazonSocial(fila("RazonSocial"), fila("Total"))
                Next
            Else
                AgregarMensaje("No hay Facturas Pendientes")
            End If
            Timer1.Enabled = True
        End Set
    End Property
#End Region
#Region "Metodos"
    Private Sub AgregarMensaje(Mensaje As String)


        Dim column1 As New ColumnStyle
        column1.SizeType = SizeType.AutoSize
        controles1.ColumnStyles.Add(column1)

        Dim lbl As New Label
        lbl.AutoSize = True
        lbl.Text = Mensaje
        lbl.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        lbl.TextAlign = ContentAlignment.MiddleCenter
        lbl.Margin = New Padding(0)
        lbl.Padding = New Padding(0)
        lbl.Font = FuenteEtiqueta
        ' This is the index of the column just added, so the message sits in the totals row and
        ' row 0 stays empty.
        Dim col As Integer = controles1.ColumnStyles.Count - 1

        controles1.Controls.Add(lbl, col, 1)
    End Sub
    Private Sub AgregarRazonSocial(RazonSocial As String, Total As Integer)


        Dim column1 As New ColumnStyle
        column1.SizeType = SizeType.AutoSize
        controles1.ColumnStyles.Add(column1)

        Dim lbl As New Label
        lbl.AutoSize = True
        lbl.Text = RazonSocial
        lbl.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        lbl.TextAlign = ContentAlignment.MiddleCenter
        lbl.Margin = New Padding(2, 0, 2, 0)
        lbl.Padding = New Padding(0)
        lbl.Font = FuenteEtiqueta
        lbl.BackColor = _ColorColumnas
        lbl.ForeColor = _Colorletras
        Dim LinkTotal As New LinkLabel
        LinkTotal.AutoSize = True
        ' The link's Name carries the business name, which LinkClick reads back from sender.
        LinkTotal.Name = RazonSocial
        LinkTotal.Text = Total
        LinkTotal.Anchor = AnchorStyles.Left Or AnchorStyles.Right
        ' No centred TextAlign: Mono's LinkLabel draws nothing when its text is centred in a wider box.
        LinkTotal.Font = FuenteTotal
        LinkTotal.Margin = New Padding(0)
        LinkTotal.Padding = New Padding(0)
        AddHandler LinkTotal.Click, AddressOf LinkClick
        Dim col As Integer = controles1.ColumnStyles.Count - 1

        controles1.Controls.Add(lbl, col, 0)
        controles1.Controls.Add(LinkTotal, col, 1)
    End Sub
    Private Sub QuitarColumnas()
        ' The controls are copied before Clear so they can still be disposed after removal, which
        ' frees the discarded labels.
        Dim anteriores As New List(Of Control)(controles1.Controls.Cast(Of Control)())
        controles1.Controls.Clear()
        ' Clearing the styles resets the column count, so new columns start again at index 0.
        controles1.ColumnStyles.Clear()
        For Each ctl As Control In anteriores
            ctl.Dispose()
        Next
    End Sub

    Private Sub LinkClick(sender As Object, e As EventArgs)

        ' Raised once the click has finished: a refresh while the list is open disposes this label.
        BeginInvoke(Sub() RaiseEvent ClickTotal(sender.name, Tipo))

    End Sub
#End Region
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabling before raising means one request per data delivery; polling stops until the
        ' host assigns Datos again.
        Timer1.Enabled = False
        ' Me is passed so the host can tell which instance is asking for data.
        RaiseEvent Ejecutar(Tipo, Me)
    End Sub

    Private Sub usrFacturas_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Polling starts at load, so the first tick requests data before any Datos has been
        ' assigned.
        Timer1.Enabled = True
    End Sub
End Class
