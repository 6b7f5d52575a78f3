Imports DalmeVel
Imports DalmeVel.Tests.Anfitrion

''' <summary>The rules the jobs rest on: credit refused, line amounts and totals, the " PI" voucher block.</summary>
Public Class ReglasTests

    <Fact>
    Public Sub Credito_ClienteSinCreditoEsRechazado()
        Using a As New Anfitrion
            ' Enter on the station box comes before the RFC is typed, which is the order the
            ' screen is used in.
            Tecla(Campo(Of ComboBox)(a.Frm, "cmbEstacionesCM"), Keys.Enter)
            Dim rfc = Campo(Of TextBox)(a.Frm, "txtRFC")
            rfc.Text = "GOMJ800101AB1"
            Tecla(rfc, Keys.Enter)
            ' The refusal comes up as a message box. Anfitrion's timer closes it and keeps its
            ' text in Mensajes, so the test can check it without clicking anything.
            Assert.Contains("El Cliente No puede facturar credito en esta estacion", a.Mensajes)
            Assert.False(Campo(Of DataGridView)(a.Frm, "dgManual").Enabled)
            ' On a refused customer the grid stays disabled and no name is filled in.
            Assert.Equal("", Campo(Of TextBox)(a.Frm, "txtNombreCliente").Text)

            ' The same customer on the Rentas screen (ctrDatos).
            Dim datos = Campo(Of GARRIDOR.ctrDatos)(a.Frm, "CtrDatos1")
            Tecla(Campo(Of ComboBox)(datos, "cmbEstaciones"), Keys.Enter)
            Dim rfc3 = Campo(Of TextBox)(datos, "txtRFC")
            rfc3.Text = "GOMJ800101AB1"
            Tecla(rfc3, Keys.Enter)
            ' Mensajes keeps every box shown since the window opened, so the count is 2: one
            ' refusal from the Manual screen and one from the Rentas screen.
            Assert.Equal(2, a.Mensajes.Where(Function(m) m = "El Cliente No puede facturar credito en esta estacion").Count())
            Assert.False(Campo(Of DataGridView)(a.Frm, "dgrentas").Enabled)
            ' After a customer with credit, whose address links went on, they go off again.
            rfc3.Text = "TRA990101XY2"
            Tecla(rfc3, Keys.Enter)
            rfc3.Text = "GOMJ800101AB1"
            Tecla(rfc3, Keys.Enter)
            Assert.False(Campo(Of LinkLabel)(datos, "LinkLabel1").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Manual_ImportesPorLineaYTotal()
        Using a As New Anfitrion
            Tecla(Campo(Of ComboBox)(a.Frm, "cmbEstacionesCM"), Keys.Enter)
            Dim rfc = Campo(Of TextBox)(a.Frm, "txtRFC")
            rfc.Text = "TRA990101XY2"
            Tecla(rfc, Keys.Enter)
            Dim g = Campo(Of DataGridView)(a.Frm, "dgManual")
            ' Premium 25.10 and Diesel 24.40 (a date before June 2025 takes the older price 23.90).
            Editar(g, 0, "colNumero1", "1")
            ' The description is set through the cell's Value directly, not through Editar.
            g.Rows(0).Cells("colDescripcion1").Value = "32012 - PREMIUM"
            Editar(g, 0, "colCantidad1", "10")
            Editar(g, 1, "colNumero1", "2")
            g.Rows(1).Cells("colFecha1").Value = "2025-01-20"
            g.Rows(1).Cells("colDescripcion1").Value = "34006 - DIESEL"
            Editar(g, 1, "colCantidad1", "2")
            With g.Rows(0)
                ' 25.10 × 10 litres = 251.
                Assert.Equal(251D, CDec(.Cells("colTotal1").Value))
                ' Subtotal and IVA add back to the line total: 216.379 + 34.621 = 251.
                Assert.Equal(216.379D, Math.Round(CDec(.Cells("colSubtotal1").Value), 4))
                Assert.Equal(34.621D, Math.Round(CDec(.Cells("colMonto1").Value), 4))
            End With
            ' 2 litres × 23.90 = 47.8. The row's date picks the older Diesel price.
            Assert.Equal(47.8D, CDec(g.Rows(1).Cells("colTotal1").Value))
            ' Label7 shows the sum of the line totals as text: 251 + 47.8 = 298.8.
            Assert.Equal("298.8", Campo(Of Label)(a.Frm, "Label7").Text)
        End Using
    End Sub

    <Fact>
    Public Sub Polizas_DiaConPolizaPINoSeGuarda()
        Using a As New Anfitrion
            Campo(Of TabControl)(a.Frm, "TabControl1").SelectedIndex = 3
            Dim pol = Campo(Of ctrPoliza)(a.Frm, "CtrPoliza1")
            Campo(Of DateTimePicker)(pol, "dtFecha").Value = #1/10/2025#
            ' The action is queued before the button is clicked, because the capture form opens
            ' modally inside PerformClick and the timer answers it there.
            a.Responder("frmCapturaCombustible", Sub(f)
                                                     Llamar(f, f.GetType(), "CtrBarraMenusDinamico1_ClickBoton", "Guardar Venta")
                                                     f.Close()
                                                 End Sub)
            Campo(Of Button)(pol, "btnCombustible").PerformClick()
            Assert.Contains("Eliminar poliza antes de modificar!", a.Mensajes)
            ' Nothing is stored for "101" on that day, so the refused save left no sale behind.
            Assert.Empty(New wsCreditos.wsCreditos().Consulta_Poliza_VentaCombustible("101", #1/10/2025#))
        End Using
    End Sub

End Class
