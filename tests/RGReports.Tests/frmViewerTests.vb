Imports RG.Reports

Public Class frmViewerTests

    Private Shared Function Tabla(ByVal Renglones As Integer) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Folio", GetType(Integer))
        dt.Columns.Add("Cliente")
        dt.Columns.Add("Total", GetType(Decimal))
        For i As Integer = 1 To Renglones
            dt.Rows.Add(i, "Cliente " & i, i * 10.5D)
        Next
        Return dt
    End Function

    Private Shared ReadOnly Carta As New Papel(27.94, 21.59, 0.762, 0.762, 0.977, 0.977)

    <Fact>
    Public Sub Iniciar_MuestraLaTablaEnVistaPrevia()
        Using Visor As New frmViewer With {.PathReporte = "C:\Reportes\rptFactura.rdlc", .Tipo_Consulta = frmViewer.TipoConsulta.PersonalizadoRS, .Datos = Tabla(5)}
            Visor.Iniciar(Carta)
            Assert.True(Visor.Visible)
            Assert.Equal("rptFactura", Visor.Text)
            Assert.Equal(1, Visor.Paginas)
        End Using
    End Sub

    <Fact>
    Public Sub TablaMasLargaQueUnaHoja_SeReparteEnVariasHojas()
        Using Vertical As New frmViewer With {.Datos = Tabla(300)}, Horizontal As New frmViewer With {.Datos = Tabla(300)}
            Vertical.Iniciar(Carta)
            Horizontal.Iniciar(New Papel(21.59, 27.94, 0.762, 0.762, 0.977, 0.977))
            Assert.True(Vertical.Paginas > 1)
            ' A shorter sheet holds fewer rows, so the same table takes more sheets.
            Assert.True(Horizontal.Paginas > Vertical.Paginas)
        End Using
    End Sub

End Class
