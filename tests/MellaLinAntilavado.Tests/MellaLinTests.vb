Imports MellaLin

''' <summary>007 MellaLin as it starts (module Welridor, user admin): the policy report and the credit notes.</summary>
Public Class MellaLinTests

    ''' <summary>
    ''' Opens the main form as admin and pumps messages once so its startup has run before controls
    ''' are looked up. The caller owns the form and disposes it.
    ''' </summary>
    Private Shared Function Iniciar() As frmPrincipal
        Dim frm As New frmPrincipal With {.Usuario = "admin"}
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Sets the report's date range through its two named pickers.
    ''' </summary>
    Private Shared Sub Rango(reporte As Usr_EXCC2130, del As Date, al As Date)
        Control(Of DateTimePicker)(reporte, "dtpFechaInicial").Value = del
        Control(Of DateTimePicker)(reporte, "dtpFechaFinal").Value = al
    End Sub

    <Fact>
    Public Sub PolizaCobranza_ProcesaUnMesEImprime_MasDeUnMesSeRechaza()
        Using frm = Iniciar()
            Dim reporte = Buscar(Of Usr_EXCC2130)(frm)
            Rango(reporte, #1/1/2025#, #1/31/2025#)
            ' Processing a single month shows no message box.
            Assert.Empty(Atendiendo(Sub() Boton(frm, "Procesar")))
            Assert.True(reporte.Puedo_imprimir)
            Assert.True(reporte.Datos.Rows.Count >= 4)

            Boton(frm, "Imprimir")
            ' Imprimir is expected to open exactly one viewer, bound to the same DataTable
            ' instance the report holds.
            Dim visor = Application.OpenForms.OfType(Of RG.Reports.frmViewer).Single()
            Assert.Equal("rptEXCC2130", visor.Text)
            Assert.Same(reporte.Datos, visor.Datos)
            visor.Close()

            ' One month exactly passes; a day more is refused and the data stays as they were.
            Rango(reporte, #1/31/2025#, #3/1/2025#)
            Assert.Equal({"No se puede consultar, mas de un mes!"}, Atendiendo(Sub() Boton(frm, "Procesar")))
            ' A range ending on the last day of the following month counts as one month, so the
            ' date check passes.
            Rango(reporte, #1/31/2025#, #2/28/2025#)
            Assert.True(reporte.Validacion_Fechas())
        End Using
    End Sub

    ''' <summary>Searches texto in the catalogue that opens (as typed and Enter) and picks the first row.</summary>
    Private Shared Sub Elige(cat As Form, texto As String)
        ' The text box is filled and llena_grid is called with the same text, as Enter would do,
        ' so the grid holds the matches before a row is picked.
        Control(Of TextBox)(cat, "txtDescripcion").Text = texto
        Privado(cat, "llena_grid", texto)
        Dim grid = Control(Of DataGridView)(cat, "dgResultados")
        grid.CurrentCell = grid.Rows(0).Cells(0)
        ' The content-click handler is invoked for row 0, column 0, after CurrentCell is set to
        ' that cell, as a click on the first result would do.
        Privado(cat, "dgResultados_CellContentClick", grid, New DataGridViewCellEventArgs(0, 0))
    End Sub

    ''' <summary>Customer, branch, invoice FA-5001 and note type picked; amount, payment form and account given.</summary>
    Private Shared Function NotaCapturada(frm As frmPrincipal) As usrEXCC2020
        Dim notas = Buscar(Of usrEXCC2020)(frm)
        frm.SeleccionaOpcion(1)
        Atendiendo(Sub() Boton(frm, "Nuevo"))
        ' Each catalogue button opens a modal window that Atendiendo hands to Elige. An empty
        ' search text picks the first row of the full list.
        Atendiendo(Sub() Control(Of Button)(notas, "btnCliente").PerformClick(), Sub(cat) Elige(cat, "TRANSPORTES"))
        Atendiendo(Sub() Control(Of Button)(notas, "btnFilial").PerformClick(), Sub(cat) Elige(cat, ""))
        Atendiendo(Sub() Control(Of Button)(notas, "btnTipoNota").PerformClick(), Sub(cat) Elige(cat, ""))
        Control(Of TextBox)(notas, "txtLetraFactura").Text = "FA"
        Control(Of TextBox)(notas, "txtFactura").Text = "5001"
        ' btnFactura looks up the invoice from the series and number typed in the two boxes above.
        Control(Of Button)(notas, "btnFactura").PerformClick()
        Control(Of TextBox)(notas, "txtConcepto").Text = "DESCUENTO"
        Control(Of TextBox)(notas, "txtImporte").Text = "116"
        Control(Of ComboBox)(notas, "cmbFormaPago").SelectedIndex = 2
        Control(Of TextBox)(notas, "txtCuentaPago").Text = "1234"
        Return notas
    End Function

    <Fact>
    Public Sub NotaCredito_DelClienteAlDocumentoGenerado_ConSuXmlYPdf()
        Using frm = Iniciar()
            Dim notas = NotaCapturada(frm)
            Assert.Equal("1001", Control(Of TextBox)(notas, "txtCliente").Text)
            Assert.Equal("DESCUENTO", Control(Of TextBox)(notas, "txtNombreTipoNota").Text)
            ' Series and folio are read before Facturar, because the note is cleared afterwards
            ' and intFolioNota goes back to 0.
            Dim serie = notas.strLetraNota, folio = notas.intFolioNota
            Assert.Equal("NCA", serie)

            Dim mensajes = Atendiendo(Sub() Boton(frm, "Facturar"))
            Assert.Equal({$"Proceso Existoso!  Documento generado NCA-{folio}"}, mensajes)
            Dim carpeta = IO.Path.Combine(Application.StartupPath, "Temporales")
            ' Files are named after series plus folio under Temporales, so folio 7 would give
            ' NCA7.xml and NCA7.pdf.
            Dim xml = IO.Path.Combine(carpeta, $"NCA{folio}.xml")
            Assert.Contains($"Folio=""{folio}""", IO.File.ReadAllText(xml))
            Assert.StartsWith("%PDF", IO.File.ReadAllText(IO.Path.Combine(carpeta, $"NCA{folio}.pdf")))
            ' The customer's notes in the catalogue: the one picked is fetched again.
            IO.File.Delete(xml)
            Atendiendo(Sub() Control(Of Button)(notas, "btnCliente").PerformClick(), Sub(cat) Elige(cat, "TRANSPORTES"))
            Atendiendo(Sub() Control(Of Button)(notas, "btnNotas").PerformClick(), Sub(cat) Elige(cat, CStr(folio)))
            Assert.True(IO.File.Exists(xml))
            ' The note starts over, and the next one takes the following folio.
            Assert.Equal(0, notas.intFolioNota)
            Atendiendo(Sub() Boton(frm, "Nuevo"))
            ' Nuevo takes the folio after the one just used, folio + 1.
            Assert.Equal(folio + 1, notas.intFolioNota)
        End Using
    End Sub

    <Fact>
    Public Sub Facturar_CadaCompuertaDetieneLaNotaConSuMensaje()
        Using frm = Iniciar()
            Dim notas = NotaCapturada(frm)
            Dim importe = Control(Of TextBox)(notas, "txtImporte"), fecha = Control(Of DateTimePicker)(notas, "dtpFecha")
            Dim forma = Control(Of ComboBox)(notas, "cmbFormaPago"), cuenta = Control(Of TextBox)(notas, "txtCuentaPago")
            ' Each gate must show exactly one message box, because Single fails the test when none
            ' or several appear.
            Dim Facturar = Function() Atendiendo(Sub() Boton(frm, "Facturar")).Single()

            ' The gates are provoked in order, and each step fixes the previous fault, so every
            ' message comes from the next gate in line.
            forma.SelectedIndex = -1
            Assert.Equal("Seleccione la forma de pago", Facturar())
            forma.SelectedIndex = 0 : cuenta.Text = ""
            Assert.Equal("Capture la cuenta de pago", Facturar())
            cuenta.Text = "1234" : importe.Text = "999999"
            Assert.Equal("El importe debe ser mayor a 0 y no mayor al saldo de la factura", Facturar())
            importe.Text = "116"
            Dim folio = notas.intFolioNota
            ' Folio 15 is set to hit a note that exists. The real folio is restored right after,
            ' so the later gates run with a free one.
            notas.intFolioNota = 15
            Assert.Equal("La nota NCA-15 ya existe", Facturar())
            notas.intFolioNota = folio
            ' A date before the invoice's own date falls outside the allowed range.
            fecha.Value = #1/4/2025#
            Assert.Equal("La fecha de la nota debe estar entre la fecha de la factura y hoy", Facturar())
            ' The saves are gates too: a document without header or detail is refused by the service.
            fecha.Value = Today
            Dim generado As Boolean
            ' The save step is called directly so its message is captured and its Boolean result
            ' kept.
            Assert.Equal({"No se pudo generar el documento: Nota sin encabezado o detalle"}, Atendiendo(Sub() generado = notas.Validacion_GeneraDocumento()))
            Assert.False(generado)
            ' Nothing was saved: the folio is still free.
            Assert.True(notas.Validacion_ExisteNota())
        End Using
    End Sub

End Class
