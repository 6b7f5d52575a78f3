Imports System.Drawing.Printing

''' <summary>
''' Stand-in for the RDLC report viewer, which cannot run under Mono. It does not read the .rdlc file
''' named by PathReporte: it lays the DataTable in Datos out as a plain table (the report name, a
''' header row with the column names, then one line per row, as many pages as it takes) on the sheet
''' given to Iniciar, shows the pages in a preview of its own and prints them on Impresora through
''' System.Drawing.Printing. (Mono's PrintPreviewControl needs an installed printer even to preview.)
''' </summary>
Public Class frmViewer
    Inherits Form

    Public Enum TipoConsulta
        PersonalizadoRS
    End Enum

    Public Property PathReporte As String = ""
    Public Property Maximizado As Boolean
    Public Property Tipo_Consulta As TipoConsulta
    Public Property Impresora As String = ""
    Public Property Datos As DataTable

    Public WithEvents Documento As New PrintDocument
    Private WithEvents btnImprimir As New ToolStripButton("Imprimir")
    Private WithEvents btnAnterior As New ToolStripButton("<")
    Private WithEvents btnSiguiente As New ToolStripButton(">")
    Private lblPagina As New ToolStripLabel
    Private picHoja As New PictureBox With {.SizeMode = PictureBoxSizeMode.AutoSize}
    Private Letra As New Font("Arial", 8)
    Private LetraTitulo As New Font("Arial", 8, FontStyle.Bold)
    Private Hoja As Papel
    Private Fila As Integer
    ''' <summary>The first row of each page of the preview.</summary>
    Private Inicios As New List(Of Integer)
    Private Pagina As Integer

    Public Sub New()
        Dim Barra As New ToolStrip
        Barra.Items.AddRange(New ToolStripItem() {btnImprimir, btnAnterior, lblPagina, btnSiguiente})
        Dim Fondo As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.Gray}
        Fondo.Controls.Add(picHoja)
        Controls.Add(Fondo)
        Controls.Add(Barra)
        Size = New Size(900, 700)
    End Sub

    Public ReadOnly Property Paginas As Integer
        Get
            Return Inicios.Count
        End Get
    End Property

    Public Sub Iniciar(ByVal Hoja As Papel)
        Me.Hoja = Hoja
        If Impresora <> "" Then Documento.PrinterSettings.PrinterName = Impresora
        Documento.DocumentName = IO.Path.GetFileNameWithoutExtension(PathReporte.Replace("\"c, "/"c))
        Documento.DefaultPageSettings.PaperSize = New PaperSize("Papel", Centesimas(Hoja.Ancho), Centesimas(Hoja.Alto))
        Documento.DefaultPageSettings.Margins = New Margins(Centesimas(Hoja.MargenIzquierdo), Centesimas(Hoja.MargenDerecho),
                                                            Centesimas(Hoja.MargenSuperior), Centesimas(Hoja.MargenInferior))
        Text = Documento.DocumentName
        ' Lays the whole table out once to learn where each page starts.
        Inicios.Clear()
        Fila = 0
        Using Imagen As Bitmap = NuevaHoja(), g As Graphics = Graphics.FromImage(Imagen)
            Do
                Inicios.Add(Fila)
            Loop While DibujarPagina(g, AreaHoja())
        End Using
        MostrarPagina(0)
        If Maximizado Then WindowState = FormWindowState.Maximized
        Show()
    End Sub

    ''' <summary>Centimetres to the hundredths of an inch that System.Drawing.Printing uses.</summary>
    Private Shared Function Centesimas(ByVal cm As Double) As Integer
        Return CInt(Math.Round(cm / 2.54 * 100))
    End Function

    ''' <summary>A blank sheet at 100 dpi, so that one pixel is the printer's hundredth of an inch.</summary>
    Private Function NuevaHoja() As Bitmap
        Dim Imagen As New Bitmap(Centesimas(Hoja.Ancho), Centesimas(Hoja.Alto))
        Imagen.SetResolution(100, 100)
        Using g As Graphics = Graphics.FromImage(Imagen)
            g.Clear(Color.White)
        End Using
        Return Imagen
    End Function

    Private Function AreaHoja() As Rectangle
        Return New Rectangle(Centesimas(Hoja.MargenIzquierdo), Centesimas(Hoja.MargenSuperior),
                             Centesimas(Hoja.Ancho - Hoja.MargenIzquierdo - Hoja.MargenDerecho), Centesimas(Hoja.Alto - Hoja.MargenSuperior - Hoja.MargenInferior))
    End Function

    Private Sub MostrarPagina(ByVal Indice As Integer)
        Pagina = Indice
        Fila = Inicios(Indice)
        Dim Imagen As Bitmap = NuevaHoja()
        Using g As Graphics = Graphics.FromImage(Imagen)
            DibujarPagina(g, AreaHoja())
        End Using
        If picHoja.Image IsNot Nothing Then picHoja.Image.Dispose()
        picHoja.Image = Imagen
        lblPagina.Text = "Página " & (Indice + 1) & " de " & Inicios.Count
    End Sub

    ''' <summary>
    ''' Draws one page from row Fila on, inside Area, and leaves Fila at the first row not drawn.
    ''' Returns True while rows remain for another page.
    ''' </summary>
    Private Function DibujarPagina(ByVal g As Graphics, ByVal Area As Rectangle) As Boolean
        Dim AltoLinea As Single = Letra.GetHeight(g)
        Dim AnchoColumna As Single = CSng(Area.Width / Datos.Columns.Count)
        Dim Formato As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
        Dim y As Single = Area.Top
        ' Every page repeats the report name and the column names.
        g.DrawString(Documento.DocumentName, LetraTitulo, Brushes.Black, Area.Left, y)
        y += AltoLinea * 2
        For c As Integer = 0 To Datos.Columns.Count - 1
            g.DrawString(Datos.Columns(c).ColumnName, LetraTitulo, Brushes.Black, New RectangleF(Area.Left + c * AnchoColumna, y, AnchoColumna, AltoLinea), Formato)
        Next
        y += AltoLinea
        g.DrawLine(Pens.Black, Area.Left, y, Area.Right, y)
        While Fila < Datos.Rows.Count AndAlso y + AltoLinea <= Area.Bottom
            For c As Integer = 0 To Datos.Columns.Count - 1
                g.DrawString(Convert.ToString(Datos.Rows(Fila)(c)), Letra, Brushes.Black, New RectangleF(Area.Left + c * AnchoColumna, y, AnchoColumna, AltoLinea), Formato)
            Next
            y += AltoLinea
            Fila += 1
        End While
        Return Fila < Datos.Rows.Count
    End Function

    Private Sub btnAnterior_Click(sender As Object, e As EventArgs) Handles btnAnterior.Click
        If Pagina > 0 Then MostrarPagina(Pagina - 1)
    End Sub

    Private Sub btnSiguiente_Click(sender As Object, e As EventArgs) Handles btnSiguiente.Click
        If Pagina < Inicios.Count - 1 Then MostrarPagina(Pagina + 1)
    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Try
            Documento.Print()
        Catch ex As InvalidPrinterException
            MessageBox.Show(ex.Message, Text)
        End Try
    End Sub

    Private Sub Documento_BeginPrint(sender As Object, e As PrintEventArgs) Handles Documento.BeginPrint
        Fila = 0
    End Sub

    Private Sub Documento_PrintPage(sender As Object, e As PrintPageEventArgs) Handles Documento.PrintPage
        e.HasMorePages = DibujarPagina(e.Graphics, e.MarginBounds)
    End Sub

End Class
