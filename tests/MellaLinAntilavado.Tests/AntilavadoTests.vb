Imports SIO8Antilavado

''' <summary>013 SIO8Antilavado as it starts (module Antilavado): the report, its permission and the version check.</summary>
Public Class AntilavadoTests

    <Fact>
    Public Sub Reporte_ConsultaEscribeElAvisoYLimpiar()
        ' Showing the form as admin, who holds Reporte_Antilavado, is what puts a usrReporte into
        ' it. Startup is also expected to leave cfgSIO8Antilavado.xml in the program folder.
        Using frm As New frmPrincipal With {.Usuario = "admin"}
            frm.Show()
            Application.DoEvents()
            Assert.True(IO.File.Exists(IO.Path.Combine(Application.StartupPath, "cfgSIO8Antilavado.xml")))
            Dim reporte = Buscar(Of usrReporte)(frm)
            Control(Of DateTimePicker)(reporte, "dtpFechaInicial").Value = #1/1/2025#
            Control(Of DateTimePicker)(reporte, "dtpFechaFinal").Value = #1/31/2025#
            ' Consultar runs under Atendiendo so that its message box is read and closed instead
            ' of blocking. Exactly one message is expected.
            Dim mensajes = Atendiendo(Sub() Boton(frm, "Consultar"))
            Assert.Equal({"2 clientes alertados, 3 operaciones. Aviso Aviso_202501.xml"}, mensajes)
            Dim encabezados = CType(Control(Of DataGridView)(reporte, "dgEncabezados").DataSource, DataTable)
            Assert.Equal(2, encabezados.Rows.Count)

            ' The notice: one aviso per alerted client with its operations; a company abroad as such.
            Dim doc As archivo
            ' The notice named in RutaAviso is read back and deserialized into the archivo types.
            Using r As New IO.StreamReader(reporte.RutaAviso)
                doc = CType(New Xml.Serialization.XmlSerializer(GetType(archivo)).Deserialize(r), archivo)
            End Using
            Assert.Equal("202501", doc.informe.mes_reportado)
            ' There are two avisos, the first with two operations and the second with one: three
            ' in all, as the message says.
            Assert.Equal({2, 1}, doc.informe.aviso.Select(Function(a) a.detalle_operaciones.Length))
            Dim moral = doc.informe.aviso(1).persona_aviso(0)
            Assert.IsType(Of persona_moral_type)(moral.tipo_persona.Item)
            Assert.IsType(Of extranjero_type)(moral.tipo_domicilio.Item)

            Boton(frm, "Limpiar")
            Assert.Null(Control(Of DataGridView)(reporte, "dgEncabezados").DataSource)
            Assert.Equal("", reporte.RutaAviso)
        End Using
    End Sub

    <Fact>
    Public Sub SinPermisoReporteAntilavado_NoHayReporte()
        ' cajero lacks Reporte_Antilavado, so no usrReporte is expected inside the form.
        Using frm As New frmPrincipal With {.Usuario = "cajero"}
            frm.Show()
            Application.DoEvents()
            Assert.Null(Buscar(Of usrReporte)(frm))
        End Using
    End Sub

    <Fact>
    Public Sub SinServicioDeVersiones_VersionNoValidaCierraLaVentana()
        ' Security's wsLanbeTo addresses (an internal settings class) pointed at a closed port.
        Dim tipo = GetType(Security.ctrPermisos).Assembly.GetType("Security.wsLanbeto.Settings")
        Dim ajustes = CType(tipo.GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        Dim nombres = {"Security_wsLanbeto_wsLanbeTo", "Security_wsLanbeto_wsLanbeTo_Respaldo"}
        ' Both addresses are saved here and restored in Finally, so later tests still reach the
        ' service.
        Dim antes = nombres.Select(Function(n) ajustes(n)).ToArray()
        Try
            For Each n In nombres
                ' Both the main and the backup address are redirected, so neither one answers.
                ajustes(n) = "http://127.0.0.1:9/wsLanbeTo/wsLanbeto.asmx"
            Next
            Using frm As New frmPrincipal With {.Usuario = "admin"}
                Dim mensajes = Atendiendo(Sub() frm.Show())
                Assert.Equal({"Version No Valida"}, mensajes)
                ' The window may end up disposed or only hidden, and either outcome counts.
                Assert.True(frm.IsDisposed OrElse Not frm.Visible)
            End Using
        Finally
            For i = 0 To nombres.Length - 1
                ajustes(nombres(i)) = antes(i)
            Next
        End Try
    End Sub

End Class
