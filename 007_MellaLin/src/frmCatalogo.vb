' A lookup form whose behaviour depends on the shared formulario_origen value. Load prepares an
' empty grid, Enter runs the matching search into dgResultados, and clicking a result copies that
' row's columns into shared variables for the calling screen to read. For Cliente, Filial and
' TipoNota the click then closes the form. For Notas it instead downloads the note's XML and PDF
' from the document portal into the temporary folder and opens the PDF. Download problems are
' reported through the Mensaje event rather than message boxes.
Imports MellaLin.xsrClases
Imports System.IO

Public Class frmCatalogo
  ''' <summary>
  ''' Row index of the last clicked result, used only inside the click handler.
  ''' </summary>
  Dim fila As Integer = 0
  ''' <summary>
  ''' Empty body; it is still called before every Close, from both Escape and the menu bar's close
  ''' button.
  ''' </summary>
  Public Sub cerrar()

  End Sub
  Public Event Mensaje(texto As String)

  Private Sub frmCatalogo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Keys.Escape Then
      cerrar()
      Close()
    End If
    If e.KeyCode = Keys.Enter Then
      llena_grid(txtDescripcion.Text)
    End If
  End Sub
  Private Sub frmCatalogo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Try
      ' The same form serves four catalogs, so the label shows which one formulario_origen
      ' selected.
      Label1.Text = formulario_origen
      txtDescripcion.Text = ""
      dgResultados.DataSource = Nothing
      BarraMenu.QuitarBotones()
      BarraMenu.Titulo = "Catalógo"
      BarraMenu.CerrarVisible = True
      BarraMenu.ColorFondo = RG.Controls.ModGeneral.Fondo.Negro
      BarraMenu.ColorLtras = RG.Controls.ModGeneral.ColorLetras.Blanco
      lblRegistros.Text = "Total Registros: " & "0"
      txtDescripcion.Select()
    Catch ex As Exception
      MsgBox(ex.Message.ToString)
    End Try
  End Sub

  Private Sub BarraMenu_Cerrar() Handles BarraMenu.Cerrar
    cerrar()
    Me.Close()
  End Sub

  Private Sub llena_grid(descripcion As String)
    dgResultados.DataSource = Nothing
    ' Only the Cliente search requires text. An empty search exits here before lblRegistros is
    ' updated, leaving the previous count shown. Filial and TipoNota ignore the text entirely.
    If formulario_origen = "Cliente" Then
      If descripcion = "" Then
        Exit Sub
      End If
      BuscaClientes(zona, txtDescripcion.Text)
      dgResultados.DataSource = dtClientes
      dgResultados.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End If
    If formulario_origen = "Filial" Then
      BuscaFilial(zona, Cliente, intDepto)
      dgResultados.DataSource = dtFiliales
      dgResultados.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End If
    If formulario_origen = "TipoNota" Then
      BuscaTipoNota(zona, 0)
      dgResultados.DataSource = dtNotas
      dgResultados.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End If
    If formulario_origen = "Notas" Then
      BuscaNotas(zona, Cliente, serieNota, txtDescripcion.Text)
      dgResultados.DataSource = dtNotas
      dgResultados.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
    End If
    lblRegistros.Text = "Total Registros: " & dgResultados.Rows.Count

  End Sub

  Private Sub dgResultados_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgResultados.CellContentClick
    ' The row comes from CurrentCell. The column names below must match the columns each search
    ' returns, or Cells(name) throws.
    fila = dgResultados.CurrentCell.RowIndex
    If formulario_origen = "Cliente" Then
      Cliente = dgResultados.Rows.Item(fila).Cells("Numero").Value.ToString
      NombreCliente = dgResultados.Rows.Item(fila).Cells("Cliente").Value.ToString
      Me.Close()
    End If
    If formulario_origen = "Filial" Then
      Filial = dgResultados.Rows.Item(fila).Cells("Depto").Value.ToString
      NombreFilial = dgResultados.Rows.Item(fila).Cells("Departamento").Value.ToString
      Sucursal = dgResultados.Rows.Item(fila).Cells("Suc").Value.ToString
      NombreSucursal = dgResultados.Rows.Item(fila).Cells("Sucursal").Value.ToString
      Me.Close()
    End If
    If formulario_origen = "TipoNota" Then
      TipoNota = dgResultados.Rows.Item(fila).Cells("ID").Value.ToString
      NombreTipoNota = dgResultados.Rows.Item(fila).Cells("TipoNota").Value.ToString
      Me.Close()
    End If
    If formulario_origen = "Notas" Then
      serieNota = dgResultados.Rows.Item(fila).Cells("LF").Value.ToString
      NumeroNota = dgResultados.Rows.Item(fila).Cells("NOTA").Value.ToString
      ' Unlike the other origins, the form stays open after a note is opened.
      Extraer_Nota()
    End If

  End Sub

  Public Function Extraer_Nota() As Boolean
    Try
      ' The XML download must succeed. The PDF result is not checked, and the PDF path is opened
      ' either way.
      If obtener_archivos_konesh("xml") = False Then
        Return False
      End If
      obtener_archivos_konesh("pdf")
      ' For example, serieNota "A" and NumeroNota "15" give A15.pdf in CarpetaTemporales, the same
      ' name obtener_archivos_konesh wrote.
      AbrirDocumento(IO.Path.Combine(CarpetaTemporales(), serieNota & NumeroNota & "." & LCase("pdf")))
      Return True

    Catch ex As Exception
      RaiseEvent Mensaje(ex.Message.ToString)
      Return False
    End Try
  End Function

  ''' <summary>
  ''' With no As clause, it returns an Object holding a Boolean. Network and file exceptions are not
  ''' caught here and reach the Catch in Extraer_Nota.
  ''' </summary>
  Public Function obtener_archivos_konesh(tipo As String)
    ' The query sends tipo in upper case ("PDF"), while the saved file uses a lower-case
    ' extension.
    Dim direccion As String = String.Format(My.Settings.MellaLin_PortalDocumentos & "?rfcemisor={0}&serie={1}&folio={2}&tipo={3}", empresa.RFCEmpresa, serieNota, NumeroNota, UCase(tipo))
    Dim wReqNC As System.Net.HttpWebRequest = System.Net.WebRequest.Create(direccion)
    wReqNC.Method = "GET" '"POST/GET" 
    wReqNC.Timeout = 3600000 'El Timeout de la petición de una hora
    direccion = String.Format(My.Settings.MellaLin_PortalDocumentos & "?rfcemisor={0}&serie={1}&folio={2}&tipo={3}", empresa.RFCEmpresa, serieNota, NumeroNota, UCase(tipo))
    wReqNC = System.Net.WebRequest.Create(direccion)
    wReqNC.Method = "GET" '"POST/GET" 
    wReqNC.Timeout = 3600000 'El Timeout de la petición de una hora
    Using wRespNC As System.Net.HttpWebResponse = wReqNC.GetResponse()
      Using sWRNC As System.IO.Stream = wRespNC.GetResponseStream()
        ' FileMode.Create truncates any file of the same name before the first read, so an empty
        ' response leaves an empty file behind.
        Using fs As FileStream = New FileStream(IO.Path.Combine(CarpetaTemporales(), serieNota & NumeroNota & "." & LCase(tipo)), FileMode.Create)
          ' With a single-element buffer, the stream is copied one byte per Read call.
          Dim bytes As Byte() = New Byte() {CByte(255)}
          Dim bytesRead As Integer = sWRNC.Read(bytes, 0, bytes.Length)
          ' If the very first read returns nothing, the note is treated as not yet generated.
          If bytesRead <= 0 Then
            RaiseEvent Mensaje("No se ha generado aun la nota de Credito en Konesh (99)")
            Return False
          End If
          While bytesRead > 0
            fs.Write(bytes, 0, bytesRead)
            bytesRead = sWRNC.Read(bytes, 0, bytes.Length)
          End While
          Return True
        End Using
      End Using
    End Using
  End Function

End Class
