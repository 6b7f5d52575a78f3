' Stands in for the document portal's getDocumento (HTTP GET /CFDPortalWs/getDocumento?rfcemisor=&serie=&folio=&tipo=XML|PDF)
' that 007 MellaLin's frmCatalogo calls: for a credit note of wsWelridor's data (Service1StandIn) whose document
' has been generated, issued by that RFC, it answers the note's XML or a one-page PDF built from the note;
' otherwise an empty body ("not generated yet").
Imports Microsoft.AspNetCore.Http

Namespace wsWelridor

    Public Module PortalDocumentos

        Public Function getDocumento(rfcemisor As String, serie As String, folio As String, tipo As String) As IResult
            Dim n As NotaW
            SyncLock Service1StandIn.Candado
                Dim D = Service1StandIn.D
                n = D.Notas.FirstOrDefault(Function(x) x.Generada AndAlso x.strLetraFolio = serie AndAlso x.dblNota = Val(folio) AndAlso
                                               D.Zonas.Any(Function(z) z.Zona = x.Zona AndAlso z.RFCEmisor = rfcemisor))
            End SyncLock
            If n Is Nothing Then Return Results.Bytes(Array.Empty(Of Byte)(), "application/octet-stream")
            If String.Equals(tipo, "PDF", StringComparison.OrdinalIgnoreCase) Then
                Return Results.Bytes(Pdf({$"Nota de credito {n.strLetraFolio}-{n.dblNota}", $"Emisor {rfcemisor}  Cliente {n.lngCliente}",
                                          $"Fecha {n.datFecha:yyyy-MM-dd}  Factura {n.strLetraFactura}-{n.dblFactura}", $"{n.strConcepto}",
                                          $"Subtotal {n.dblSubtotal:0.00}  IVA {n.dblIVANota:0.00}  Total {n.dblMontoNota:0.00}"}), "application/pdf")
            End If
            Dim xml = $"<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf &
                      $"<Comprobante TipoDeComprobante=""E"" Serie=""{n.strLetraFolio}"" Folio=""{n.dblNota}"" Fecha=""{n.datFecha:yyyy-MM-ddT00:00:00}"" SubTotal=""{n.dblSubtotal:0.00}"" Total=""{n.dblMontoNota:0.00}"">" & vbLf &
                      $"  <Emisor Rfc=""{rfcemisor}"" /><Receptor Cliente=""{n.lngCliente}"" /><Relacionado Factura=""{n.strLetraFactura}-{n.dblFactura}"" />" & vbLf &
                      $"  <Impuestos TotalImpuestosTrasladados=""{n.dblIVANota:0.00}"" />" & vbLf & "</Comprobante>" & vbLf
            Return Results.Bytes(Text.Encoding.UTF8.GetBytes(xml), "text/xml")
        End Function

        ''' <summary>A one-page PDF with the lines in Helvetica.</summary>
        Private Function Pdf(lineas As String()) As Byte()
            Dim contenido As New Text.StringBuilder("BT /F1 14 Tf 50 780 Td 18 TL")
            For Each l In lineas
                contenido.Append(" (" & l.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") '")
            Next
            contenido.Append(" ET")
            Dim objetos = {"<< /Type /Catalog /Pages 2 0 R >>", "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
                           "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Contents 4 0 R /Resources << /Font << /F1 5 0 R >> >> >>",
                           $"<< /Length {contenido.Length} >>" & vbLf & "stream" & vbLf & contenido.ToString() & vbLf & "endstream",
                           "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica >>"}
            Dim sb As New Text.StringBuilder("%PDF-1.4" & vbLf)
            Dim posiciones As New List(Of Integer)
            For i = 0 To objetos.Length - 1
                posiciones.Add(sb.Length)
                sb.Append($"{i + 1} 0 obj" & vbLf & objetos(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref = sb.Length
            sb.Append($"xref" & vbLf & $"0 {objetos.Length + 1}" & vbLf & "0000000000 65535 f " & vbLf)
            For Each p In posiciones
                sb.Append(p.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            sb.Append($"trailer << /Size {objetos.Length + 1} /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            Return Text.Encoding.ASCII.GetBytes(sb.ToString())
        End Function

    End Module

End Namespace
