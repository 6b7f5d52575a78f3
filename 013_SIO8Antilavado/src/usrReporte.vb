Imports System.Xml.Serialization

''' <summary>
''' Reporte antilavado: los clientes alertados (encabezados) y sus operaciones (detalles) del rango de fechas,
''' de wsAntilavado.ReporteAntilavado; con datos escribe el aviso (classXml) en Config.Paths.PathReportes.
''' </summary>
Public Class usrReporte

  ''' <summary>
  ''' This event is the control's only output channel. It carries the empty-period notice, the
  ''' success summary and any exception text, so a host that does not handle it never sees what
  ''' happened.
  ''' </summary>
  Public Event Mensaje(ByVal texto As String)

  ''' <summary>La ruta del último aviso escrito ("" sin aviso).</summary>
  Public Property RutaAviso As String = ""

  ''' <summary>Limpia: el mes anterior completo y las tablas vacías.</summary>
  Public Sub Inicio()
    ' Builds the first day of the current month and derives the range from it. If today falls in
    ' month 1, AddMonths(-1) gives the 1st of month 12 of the previous year, and AddDays(-1) gives
    ' the 31st of month 12 of that year.
    Dim primero As New Date(Today.Year, Today.Month, 1)
    dtpFechaInicial.Value = primero.AddMonths(-1)
    dtpFechaFinal.Value = primero.AddDays(-1)
    dgEncabezados.DataSource = Nothing
    dgDetalles.DataSource = Nothing
    lblAviso.Text = ""
    ' Reset so the host does not read the path of an aviso from an earlier query.
    RutaAviso = ""
  End Sub

  Public Sub Consulta()
    Try
      ' ws is the shared client from ModGlobal, and its Url fallback and 600000 ms Timeout are set
      ' only in ValidaServicio. Passing .Date strips the time of day, so both bounds go out at
      ' midnight.
      Dim reporte As wsAntilavado.clsReporte = ws.ReporteAntilavado(dtpFechaInicial.Value.Date, dtpFechaFinal.Value.Date)
      ' A null array from the service is replaced by an empty typed array. Convertir_A_Datatable
      ' takes its columns from the array's element type, so it still builds an empty table with
      ' headers instead of failing, and Length below works.
      Dim enc = If(reporte.Encabezados, New wsAntilavado.clsReporteEnc() {})
      Dim det = If(reporte.Detalles, New wsAntilavado.clsReporteDet() {})
      dgEncabezados.DataSource = Convertir_A_Datatable(enc)
      dgDetalles.DataSource = Convertir_A_Datatable(det)
      ' The grids are filled before this check, so an empty period still shows empty tables. No
      ' file is written here, and RutaAviso is not touched.
      If enc.Length = 0 Then
        RaiseEvent Mensaje("No hay clientes alertados en el periodo")
        Exit Sub
      End If
      RutaAviso = EscribeAviso(enc, det)
      lblAviso.Text = "Aviso: " & RutaAviso
      RaiseEvent Mensaje(enc.Length & " clientes alertados, " & det.Length & " operaciones. Aviso " & IO.Path.GetFileName(RutaAviso))
    Catch ex As Exception
      ' Any failure in the service call, the serialization or the file write lands here and
      ' becomes only a message. The grids may already show the new data while RutaAviso keeps its
      ' earlier value.
      RaiseEvent Mensaje(ex.Message)
    End Try
  End Sub

  ''' <summary>Un aviso por cliente alertado, con sus operaciones (las del mismo RFC).</summary>
  Private Function EscribeAviso(ByVal enc() As wsAntilavado.clsReporteEnc, ByVal det() As wsAntilavado.clsReporteDet) As String
    Dim avisos As New List(Of aviso_type)
    For Each e In enc
      Dim persona As New tipo_persona_type
      ' Only "M" selects persona moral; any other value, including Nothing, builds a persona
      ' física.
      If e.TipoPersona = "M" Then
        persona.Item = New persona_moral_type With {.denominacion_razon = e.DenominacionRazon, .fecha_constitucion = e.FechaConstitucion, .rfc = e.RFCMoral, .pais_nacionalidad = e.PaisNacionalidad}
      Else
        persona.Item = New persona_fisica_type With {.nombre = e.Nombre, .apellido_paterno = e.ApellidoPaterno, .apellido_materno = e.ApellidoMaterno, .fecha_nacimiento = e.FechaNacimiento,
                                                     .rfc = e.RFC, .curp = e.CURP, .pais_nacionalidad = e.PaisNacionalidad, .actividad_economica = e.ActividadEconomica}
      End If
      Dim domicilio As New tipo_domicilio_type
      ' A null or empty PaisExt selects the domestic address; any foreign country selects the
      ' extranjero fields.
      If String.IsNullOrEmpty(e.PaisExt) Then
        domicilio.Item = New nacional_type With {.colonia = e.Colonia, .calle = e.Calle, .numero_exterior = e.NumeroExterior, .numero_interior = e.NumeroInterior, .codigo_postal = e.CodigoPostal}
      Else
        domicilio.Item = New extranjero_type With {.pais = e.PaisExt, .estado_provincia = e.EstadoExt, .ciudad_poblacion = e.CiudadExt, .colonia = e.ColoniaExt, .calle = e.CalleExt,
                                                   .numero_exterior = e.NumeroExteriorExt, .numero_interior = e.NumeroInteriorExt, .codigo_postal = e.CodigoPostalExt}
      End If
      ' The RFC used to match operations follows the person type. Operations whose RFC matches no
      ' header are left out, and one that matches two headers appears in both avisos.
      Dim rfc = If(e.TipoPersona = "M", e.RFCMoral, e.RFC)
      ' avisos.Count + 1 is read before Add, so the sequence runs 001, 002 and so on. A thousandth
      ' aviso would get "1000", because Format only pads and never truncates.
      avisos.Add(New aviso_type With {
        .referencia_aviso = e.ClaveSujeto & e.MesReportado & Format(avisos.Count + 1, "000"),
        .prioridad = e.Prioridad,
        .alerta = New alerta_type With {.tipo_alerta = e.TipoAlerta},
        .persona_aviso = {New persona_aviso_type With {.tipo_persona = persona, .tipo_domicilio = domicilio,
                                                       .telefono = New telefono_type With {.clave_pais = e.ClavePais, .numero_telefono = e.NumeroTelefono, .correo_electronico = e.CorreoElectronico}}},
        .detalle_operaciones = det.Where(Function(d) d.RFC = rfc).Select(Function(d) New datos_operacion_type With {
          .fecha_operacion = d.datFechaAlta, .codigo_postal = d.CPSucursal, .tipo_operacion = d.TipoOperacion, .instrumento_monetario = d.InstrumentoMonetario,
          .moneda = d.Moneda, .monto_operacion = d.dblTotal}).ToArray()})
    Next
    ' The month and the clave for the whole report come from the first header alone. Consulta only
    ' calls this with at least one header, so enc(0) exists.
    Dim doc As New archivo With {.informe = New informe_type With {.mes_reportado = enc(0).MesReportado,
      .sujeto_obligado = New sujeto_obligado_type With {.clave_sujeto_obligado = enc(0).ClaveSujeto}, .aviso = avisos.ToArray()}}
    ' A relative PathReportes is placed under the program folder; an absolute one is returned
    ' unchanged by Path.Combine.
    Dim carpeta = IO.Path.Combine(Application.StartupPath, Config.Paths.PathReportes)
    IO.Directory.CreateDirectory(carpeta)
    ' The file name depends only on the reported month. A second query for the same month
    ' overwrites the earlier aviso, because StreamWriter(path) replaces an existing file.
    Dim ruta = IO.Path.Combine(carpeta, "Aviso_" & enc(0).MesReportado & ".xml")
    Using w As New IO.StreamWriter(ruta)
      Call New XmlSerializer(GetType(archivo)).Serialize(w, doc)
    End Using
    Return ruta
  End Function

End Class
