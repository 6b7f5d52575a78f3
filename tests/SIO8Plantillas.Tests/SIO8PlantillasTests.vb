Imports SIO8Plantillas

' WinForms under Mono: one test at a time. The tests that start an application need the stand-in
' server on 127.0.0.1:5080 (its data: module SIO8Antilavado, minimum 2.0.5, permissions of "admin").
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class SIO8PlantillasTests

    ''' <summary>
    ''' Depth-first search. Each child is tested and then searched before its next sibling, so the
    ''' first match in that order wins. Gives Nothing when no control matches.
    ''' </summary>
    Private Shared Function Buscar(Of T As Control)(raiz As Control, Optional cumple As Func(Of T, Boolean) = Nothing) As T
        For Each c As Control In raiz.Controls
            Dim x = TryCast(c, T)
            If x IsNot Nothing AndAlso (cumple Is Nothing OrElse cumple(x)) Then Return x
            Dim y = Buscar(c, cumple)
            If y IsNot Nothing Then Return y
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub IniciarAplicacion_CargaPermisosYLanzaInicio()
        ' 2.1.0 is above the minimum of 2.0.5, so IniciarAplicacion raises only Inicio and loads
        ' the user's permission table.
        Using frm As New frmPrincipal With {.Modulo = "SIO8Antilavado", .Version = "2.1.0", .Usuario = "admin"}
            Dim eventos As New List(Of String)
            AddHandler frm.Inicio, Sub() eventos.Add("Inicio")
            AddHandler frm.ErrorVersion, Sub() eventos.Add("ErrorVersion")
            frm.IniciarAplicacion()
            Assert.Equal({"Inicio"}, eventos)
            ' ToDictionary throws on a repeated Descripcion, so the test also expects each
            ' permission to appear once.
            Dim permisos = frm.Permisos_Usuario.Rows.Cast(Of DataRow).ToDictionary(Function(r) CStr(r("Descripcion")), Function(r) CBool(r("Valor")))
            Assert.True(permisos("Reporte_Antilavado"))
            Assert.False(permisos("Exportar"))
        End Using
    End Sub

    <Fact>
    Public Sub IniciarAplicacion_VersionMenorALaMinimaLanzaErrorVersion()
        ' 2.0.4 falls one patch below 2.0.5, so only ErrorVersion is raised and Inicio never
        ' fires.
        Using frm As New frmPrincipal With {.Modulo = "SIO8Antilavado", .Version = "2.0.4", .Usuario = "admin"}
            Dim eventos As New List(Of String)
            AddHandler frm.Inicio, Sub() eventos.Add("Inicio")
            AddHandler frm.ErrorVersion, Sub() eventos.Add("ErrorVersion")
            frm.IniciarAplicacion()
            Assert.Equal({"ErrorVersion"}, eventos)
        End Using
    End Sub

    <Fact>
    Public Sub Opciones_SeleccionYBotonesDeLaBarra()
        Using frm As New frmPrincipal
            Dim opciones As New List(Of String)
            Dim botones As New List(Of String)
            ' The handlers record "index:text" so the assertions check both the order and the
            ' content of the events.
            AddHandler frm.OpcionSeleccionada, Sub(idx, texto) opciones.Add(idx & ":" & texto)
            AddHandler frm.Boton_Click, Sub(pos, texto) botones.Add(pos & ":" & texto)
            Dim reporte As New UserControl With {.Name = "EXCC2130", .Text = "Poliza-Cobranza"}
            Dim notas As New UserControl With {.Name = "EXCC2020", .Text = "Notas-Credito"}
            frm.Show()
            ' Options take indexes in the order they are added, 0 and then 1. Selecting 1 shows
            ' the second control and hides the first.
            frm.AgregarOpcion(reporte, False, "", Nothing, Nothing, True)
            frm.AgregarOpcion(notas, False, "", Nothing, Nothing, True)
            frm.SeleccionaOpcion(1)
            Application.DoEvents()
            Assert.Equal({"1:Notas-Credito"}, opciones)
            Assert.True(notas.Visible)
            Assert.False(reporte.Visible)

            ' The side-menu button of option 0.
            Dim lateral = Buscar(Of RG.Controls.ctrBotonFijo)(frm, Function(b) b.Texto = "Poliza-Cobranza")
            ' Clicking the inner button of the side-menu entry raises OpcionSeleccionada for index
            ' 0 straight away, without pumping messages.
            Buscar(Of Button)(lateral).PerformClick()
            Assert.Equal({"1:Notas-Credito", "0:Poliza-Cobranza"}, opciones)
            Assert.True(reporte.Visible)

            ' The first added bar button reports position 0. DoEvents pumps pending messages
            ' before the button is looked up.
            frm.AgregarBoton("Procesar", Nothing, Nothing)
            Application.DoEvents()
            Buscar(Of Button)(frm, Function(b) b.Text = "Procesar").PerformClick()
            Assert.Equal({"0:Procesar"}, botones)
        End Using
    End Sub

    <Fact>
    Public Sub LorsaNix_ArrancaYNuevoAbreForm1()
        Using frm As New LorsaNix.frmPrincipal
            frm.Show()
            Application.DoEvents()
            Assert.True(frm.Visible)
            Dim nuevo = Buscar(Of Button)(frm, Function(b) b.Text = "Nuevo")
            Assert.NotNull(nuevo)

            ' Nuevo opens Form1 modally; the timer closes it once it is up.
            Dim abierto As Boolean
            ' The timer has to run before PerformClick, because the modal window blocks until it
            ' closes. Its tick runs inside the modal loop, marks abierto and closes Form1. If
            ' Form1 never shows, abierto stays False and the test fails.
            Using t As New Timer With {.Interval = 100}
                AddHandler t.Tick, Sub()
                                       Dim f1 = Application.OpenForms.OfType(Of LorsaNix.Form1).FirstOrDefault()
                                       If f1 IsNot Nothing AndAlso f1.Visible Then abierto = True : f1.Close()
                                   End Sub
                t.Start()
                nuevo.PerformClick()
            End Using
            Assert.True(abierto)
        End Using
    End Sub

End Class
