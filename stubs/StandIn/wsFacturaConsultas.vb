' Stands in for the web methods of the invoicing SOAP service ("Facturacion",
' /FacturacionServices/wsFacturacion.asmx) behind 012 GARRIDOR's invoice search, cancel, re-send, re-issue and
' print, its vouchers (print data, use, reports), its per-screen permissions and the customer annex. Written from
' those calls; the rest of the service is in wsFactura.vb. Works on the data of Datos\wsFactura.xml (Facturas,
' ValesConsumidos, Anexos, PermisosUsuario) in memory: a cancelled invoice shows so in the next search, a used voucher is
' refused, and the permissions the configuration screen saves are the ones read at start.
Imports System.ServiceModel

Namespace wsFactura

    Partial Public Interface IwsFactura
        ' Consultas, cancelacion, reimpresion, vales y configuracion (012 GARRIDOR)
        <OperationContract> Function ObtieneHistorialFactura(tipo As Integer, factura As Integer, letraFolio As String, rfc As String, fechaInicial As Date, fechaFinal As Date) As FacturaHistorial()
        <OperationContract> Function ObtieneDetalleHistorialFactura(rfcEmpresa As String, letraFolio As String, noFactura As Integer) As FacturaImpresion
        <OperationContract> Function CancelarFactura(rfc As String, letraFolio As String, factura As Integer, usuario As String, equipo As String, motivo As Integer) As Resultado
        <OperationContract> Function ReenviarFactura(rfcEmpresa As String, letraFolio As String, noFactura As Integer, correo As String) As Resultado
        <OperationContract> Function ReemiteFactura(rfcEmpresa As String, letraFolio As String, noFactura As Integer) As String
        <OperationContract> Function ObtieneValesDatosImp(rfcEmpresa As String, letraFolio As String, noFactura As Integer) As Vale()
        <OperationContract> Function ReportesVales(zona As Integer, anio As Integer, mes As Integer) As Vale()
        <OperationContract> Function ReporteClientesVales(rfcEmpresa As String) As ClienteVales()
        <OperationContract> Function ConsumirVales(codigo As String, noEstacion As Integer, fecha As Date, usuario As String) As Resultado
        <OperationContract> Function ObtienePermisosFac(usuario As String) As Permisos
        <OperationContract> Sub QuitarPermiso(usuario As String)
        <OperationContract> Sub AgregaPermiso(usuario As String, pantalla As String, nuevo As Boolean, modificar As Boolean, eliminar As Boolean, buscar As Boolean)
        <OperationContract> Function ObtenerAnexo(idCliente As Integer) As ClienteAnexo
        <OperationContract> Sub AgregarAnexo(anexo As ClienteAnexo)
        <OperationContract> Sub QuitaAnexo(idCliente As Integer)
    End Interface

    Partial Public Class ServicioFactura

        ''' <summary>
        ''' tipo 1: by customer RFC, folio letter and number (each one when given); 2: a customer's (or all)
        ''' invoices between two dates, at most 7 days apart; 3: a letter's folios from factura to the number in rfc.
        ''' </summary>
        Public Function ObtieneHistorialFactura(tipo As Integer, factura As Integer, letraFolio As String, rfc As String, fechaInicial As Date, fechaFinal As Date) As FacturaHistorial() Implements IwsFactura.ObtieneHistorialFactura
            If tipo = 2 AndAlso (fechaFinal.Date - fechaInicial.Date).TotalDays > 7 Then Throw New FaultException("No se pueden consultar mas de 7 dias de historial")
            Dim hasta = If(tipo = 3, CInt(Val(rfc)), 0)
            SyncLock Candado
                Return Datos.Facturas.Where(Function(f)
                                                Select Case tipo
                                                    Case 2
                                                        Return Igual(rfc, f.Encabezado.RFC) AndAlso f.Fecha.Date >= fechaInicial.Date AndAlso f.Fecha.Date <= fechaFinal.Date
                                                    Case 3
                                                        Return Igual(letraFolio, f.Encabezado.LetraFolio) AndAlso f.NoFactura >= factura AndAlso f.NoFactura <= hasta
                                                    Case Else
                                                        Return Igual(rfc, f.Encabezado.RFC) AndAlso Igual(letraFolio, f.Encabezado.LetraFolio) AndAlso (factura = 0 OrElse f.NoFactura = factura)
                                                End Select
                                            End Function).OrderBy(Function(f) f.Fecha).
                    Select(Function(f) New FacturaHistorial With {.Estatus = f.Estatus, .Fecha = f.Fecha, .Correo = f.Correo, .RFCEmpresa = f.Encabezado.RFCEmpresa,
                                                                  .LetraFolio = f.Encabezado.LetraFolio, .NoFactura = f.NoFactura, .NoEstacion = f.Encabezado.NoEstacion,
                                                                  .NombreEstacion = f.Encabezado.NombreEstacion}).ToArray()
            End SyncLock
        End Function

        ''' <summary>An empty filter lets everything through.</summary>
        Private Shared Function Igual(filtro As String, valor As String) As Boolean
            Return String.IsNullOrWhiteSpace(filtro) OrElse String.Equals(Trim(filtro), valor, StringComparison.OrdinalIgnoreCase)
        End Function

        Private Function Factura(rfcEmpresa As String, letraFolio As String, noFactura As Integer) As FacturaEmitida
            Return Datos.Facturas.FirstOrDefault(Function(f) f.NoFactura = noFactura AndAlso String.Equals(f.Encabezado.LetraFolio, letraFolio, StringComparison.OrdinalIgnoreCase) AndAlso
                                                     String.Equals(f.Encabezado.RFCEmpresa, rfcEmpresa, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>Header and lines of an invoice; an unknown one gives no lines.</summary>
        Public Function ObtieneDetalleHistorialFactura(rfcEmpresa As String, letraFolio As String, noFactura As Integer) As FacturaImpresion Implements IwsFactura.ObtieneDetalleHistorialFactura
            SyncLock Candado
                Dim f = Factura(rfcEmpresa, letraFolio, noFactura)
                Return If(f Is Nothing, New FacturaImpresion With {.Detalle = {}},
                          New FacturaImpresion With {.NoFactura = f.NoFactura, .Fecha = f.Fecha, .Encabezado = f.Encabezado, .Detalle = If(f.Detalle, {})})
            End SyncLock
        End Function

        Public Function CancelarFactura(rfc As String, letraFolio As String, factura As Integer, usuario As String, equipo As String, motivo As Integer) As Resultado Implements IwsFactura.CancelarFactura
            SyncLock Candado
                Dim f = Me.Factura(rfc, letraFolio, factura)
                If f Is Nothing Then Return New Resultado With {.Codigo = 1, .Mensaje = "No existe la factura " & letraFolio & factura, .Excepcion = ""}
                If f.Estatus = "Cancelada" Then Return New Resultado With {.Codigo = 2, .Mensaje = "La factura " & letraFolio & factura & " ya esta cancelada", .Excepcion = ""}
                f.Estatus = "Cancelada"
                Datos.Bitacora.Add(New Movimiento With {.Fecha = Now, .Usuario = usuario, .Texto = "Cancelacion " & rfc & " " & letraFolio & factura & " desde " & equipo})
                Return New Resultado With {.Codigo = 0, .NoFactura = factura, .LetraFolio = letraFolio, .RfcEmpresa = rfc, .Mensaje = "Factura Cancelada Correctamente", .Excepcion = ""}
            End SyncLock
        End Function

        ''' <summary>Records the e-mail sent; the invoice's Correo becomes that address.</summary>
        Public Function ReenviarFactura(rfcEmpresa As String, letraFolio As String, noFactura As Integer, correo As String) As Resultado Implements IwsFactura.ReenviarFactura
            SyncLock Candado
                Dim f = Factura(rfcEmpresa, letraFolio, noFactura)
                If f Is Nothing Then Return New Resultado With {.Codigo = 1, .Mensaje = "No existe la factura " & letraFolio & noFactura, .Excepcion = ""}
                Datos.Reenvios.Add(New Reenvio With {.Fecha = Now, .RFCEmpresa = rfcEmpresa, .LetraFolio = letraFolio, .NoFactura = noFactura, .Correo = correo})
                f.Correo = correo
                Return New Resultado With {.Codigo = 0, .NoFactura = noFactura, .LetraFolio = letraFolio, .RfcEmpresa = rfcEmpresa, .Mensaje = "Factura enviada a " & correo, .Excepcion = ""}
            End SyncLock
        End Function

        ''' <summary>Stamps again an invoice in "Error Timbre", which becomes "Emitida".</summary>
        Public Function ReemiteFactura(rfcEmpresa As String, letraFolio As String, noFactura As Integer) As String Implements IwsFactura.ReemiteFactura
            SyncLock Candado
                Dim f = Factura(rfcEmpresa, letraFolio, noFactura)
                If f Is Nothing Then Return "No existe la factura " & letraFolio & noFactura
                If f.Estatus <> "Error Timbre" Then Return "La factura " & letraFolio & noFactura & " no tiene error de timbre (" & f.Estatus & ")"
                f.Estatus = "Emitida"
                Return "Factura " & letraFolio & noFactura & " Reemitida Correctamente"
            End SyncLock
        End Function

        ''' <summary>
        ''' The vouchers sold: the numbers ValesIni to ValesFin of each voucher line of an invoice, coded as the
        ''' station and the number in 6 digits (station 201, number 821: "201000821"), each worth its share of the
        ''' line; used when ValesConsumidos holds the code.
        ''' </summary>
        Private Function ValesEmitidos() As IEnumerable(Of Vale)
            Return From f In Datos.Facturas, d In If(f.Detalle, {})
                   Where d.ValesIni > 0 AndAlso d.ValesFin >= d.ValesIni
                   From n In Enumerable.Range(d.ValesIni, d.ValesFin - d.ValesIni + 1)
                   Let codigo = f.Encabezado.NoEstacion & n.ToString("000000")
                   Let uso = Datos.ValesConsumidos.FirstOrDefault(Function(c) c.Codigo = codigo)
                   Select New Vale With {.Codigo = codigo, .Importe = Math.Round(d.Total / (d.ValesFin - d.ValesIni + 1), 2), .Producto = d.Descripcion,
                                         .RFCEmpresa = f.Encabezado.RFCEmpresa, .LetraFolio = f.Encabezado.LetraFolio, .NoFactura = f.NoFactura,
                                         .NoEstacion = f.Encabezado.NoEstacion, .Fecha = f.Fecha, .RFC = f.Encabezado.RFC, .NombreFiscal = f.Encabezado.NombreFiscal,
                                         .Consumido = uso IsNot Nothing, .FechaConsumo = If(uso Is Nothing, Date.MinValue, uso.FechaConsumo), .EstacionConsumo = If(uso Is Nothing, 0, uso.EstacionConsumo),
                                         .UsuarioConsumo = uso?.UsuarioConsumo}
        End Function

        Public Function ObtieneValesDatosImp(rfcEmpresa As String, letraFolio As String, noFactura As Integer) As Vale() Implements IwsFactura.ObtieneValesDatosImp
            SyncLock Candado
                Return ValesEmitidos().Where(Function(v) v.NoFactura = noFactura AndAlso String.Equals(v.LetraFolio, letraFolio, StringComparison.OrdinalIgnoreCase) AndAlso
                                                 String.Equals(v.RFCEmpresa, rfcEmpresa, StringComparison.OrdinalIgnoreCase)).ToArray()
            End SyncLock
        End Function

        ''' <summary>The vouchers sold in a month at the stations of a zone (Estacion.intZona).</summary>
        Public Function ReportesVales(zona As Integer, anio As Integer, mes As Integer) As Vale() Implements IwsFactura.ReportesVales
            SyncLock Candado
                Dim estaciones = Datos.Estaciones.Where(Function(e) e.intZona = zona).Select(Function(e) e.NoEstacion).ToList()
                Return ValesEmitidos().Where(Function(v) estaciones.Contains(v.NoEstacion) AndAlso v.Fecha.Year = anio AndAlso v.Fecha.Month = mes).ToArray()
            End SyncLock
        End Function

        ''' <summary>Per company and customer: vouchers sold, used and left; rfcEmpresa "TODAS" takes every company.</summary>
        Public Function ReporteClientesVales(rfcEmpresa As String) As ClienteVales() Implements IwsFactura.ReporteClientesVales
            SyncLock Candado
                Return ValesEmitidos().Where(Function(v) rfcEmpresa = "TODAS" OrElse String.Equals(v.RFCEmpresa, rfcEmpresa, StringComparison.OrdinalIgnoreCase)).
                    GroupBy(Function(v) v.RFCEmpresa & "|" & v.RFC).
                    Select(Function(g) New ClienteVales With {
                        .RFCEmpresa = g.First().RFCEmpresa, .RFC = g.First().RFC, .NombreFiscal = g.First().NombreFiscal,
                        .Vendidos = g.Count(), .ImporteVendido = g.Sum(Function(v) v.Importe),
                        .Consumidos = g.Count(Function(v) v.Consumido), .ImporteConsumido = g.Where(Function(v) v.Consumido).Sum(Function(v) v.Importe),
                        .Pendientes = g.Count(Function(v) Not v.Consumido), .ImportePendiente = g.Where(Function(v) Not v.Consumido).Sum(Function(v) v.Importe)}).
                    OrderBy(Function(c) c.RFCEmpresa).ThenBy(Function(c) c.RFC).ToArray()
            End SyncLock
        End Function

        ''' <summary>Records a voucher used at a station on a date; an unknown or already used code is refused.</summary>
        Public Function ConsumirVales(codigo As String, noEstacion As Integer, fecha As Date, usuario As String) As Resultado Implements IwsFactura.ConsumirVales
            SyncLock Candado
                Dim v = ValesEmitidos().FirstOrDefault(Function(x) x.Codigo = Trim(codigo))
                If v Is Nothing Then Return New Resultado With {.Codigo = 1, .Mensaje = "El vale " & codigo & " no existe", .Excepcion = ""}
                If v.Consumido Then Return New Resultado With {.Codigo = 2, .Mensaje = "El vale " & codigo & " ya fue consumido el " & v.FechaConsumo.ToString("dd/MM/yyyy") & " en la estacion " & v.EstacionConsumo, .Excepcion = ""}
                Datos.ValesConsumidos.Add(New Vale With {.Codigo = v.Codigo, .Consumido = True, .FechaConsumo = fecha, .EstacionConsumo = noEstacion, .UsuarioConsumo = usuario})
                Return New Resultado With {.Codigo = 0, .Mensaje = "Vale " & v.Codigo & " consumido: " & v.Importe.ToString("0.00"), .Excepcion = ""}
            End SyncLock
        End Function

        ''' <summary>
        ''' The configuration screen's screens and flags (nuevo, modificar, eliminar, buscar) as the descriptions that
        ''' ObtenerPermisosEspeciales gives at start, in the pairing the screen's code sets out.
        ''' </summary>
        Private Shared ReadOnly Pantallas As New Dictionary(Of String, String()) From {
            {"Factura", {"Facturacion Tickets", Nothing, Nothing, Nothing}},
            {"Aditivos", {"Facturacion Aditivos", Nothing, Nothing, Nothing}},
            {"Vales", {"Facturacion Vales", Nothing, Nothing, Nothing}},
            {"Vales1", {"ReEmitir Facturas", Nothing, Nothing, "ReImprimir Vales (Solo Sistemas)"}},
            {"Buscar", {"Imprimir Facturas", "Reenviar Facturas", "Cancelar Facturas", "Buscar Facturas"}},
            {"Clientes", {"Crear Clientes", "Modificar Clientes", "Marcar Clientes para Ventas de Vales", "Buscar Clientes"}},
            {"Configuracion", {"Configuracion", Nothing, Nothing, Nothing}},
            {"Reportes", {"Consultar Reportes", Nothing, Nothing, Nothing}},
            {"Generales", {"Consultar Reporte Clientes Vales", Nothing, Nothing, Nothing}},
            {"Manual", {"Facturacion Manual", Nothing, Nothing, Nothing}},
            {"CapturaVales", {"Capturar Vales", Nothing, Nothing, Nothing}}}

        Private Function Tiene(usuario As String, descripcion As String) As Boolean
            Return descripcion IsNot Nothing AndAlso Datos.PermisosUsuario.Any(Function(p) p.Modulo = "Facturacion" AndAlso p.Valor AndAlso p.Descripcion = descripcion AndAlso
                                                                                   String.Equals(p.Usuario, usuario, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function ObtienePermisosFac(usuario As String) As Permisos Implements IwsFactura.ObtienePermisosFac
            SyncLock Candado
                Return New Permisos With {.Pantallas = Pantallas.Where(Function(p) p.Value.Any(Function(d) Tiene(usuario, d))).
                    Select(Function(p) New PantallaPermisos With {.Pantalla = p.Key, .PermisoNuevo = Tiene(usuario, p.Value(0)), .PermisoModificar = Tiene(usuario, p.Value(1)),
                                                                 .PermisoEliminar = Tiene(usuario, p.Value(2)), .PermiteBuscar = Tiene(usuario, p.Value(3))}).ToArray()}
            End SyncLock
        End Function

        ''' <summary>Takes away the permissions the configuration screen manages (the others, such as Aviso, stay).</summary>
        Public Sub QuitarPermiso(usuario As String) Implements IwsFactura.QuitarPermiso
            SyncLock Candado
                Dim manejadas = Pantallas.Values.SelectMany(Function(d) d).Where(Function(d) d IsNot Nothing).ToList()
                Datos.PermisosUsuario.RemoveAll(Function(p) p.Modulo = "Facturacion" AndAlso manejadas.Contains(p.Descripcion) AndAlso
                                                    String.Equals(p.Usuario, usuario, StringComparison.OrdinalIgnoreCase))
            End SyncLock
        End Sub

        Public Sub AgregaPermiso(usuario As String, pantalla As String, nuevo As Boolean, modificar As Boolean, eliminar As Boolean, buscar As Boolean) Implements IwsFactura.AgregaPermiso
            If Not Pantallas.ContainsKey(pantalla) Then Exit Sub
            Dim banderas = {nuevo, modificar, eliminar, buscar}
            SyncLock Candado
                For i = 0 To 3
                    If banderas(i) AndAlso Pantallas(pantalla)(i) IsNot Nothing Then
                        Datos.PermisosUsuario.Add(New PermisoUsuario With {.Usuario = usuario, .Modulo = "Facturacion", .Descripcion = Pantallas(pantalla)(i), .Valor = True})
                    End If
                Next
            End SyncLock
        End Sub

        ''' <summary>A customer without an annex gets an empty one (blank texts).</summary>
        Public Function ObtenerAnexo(idCliente As Integer) As ClienteAnexo Implements IwsFactura.ObtenerAnexo
            SyncLock Candado
                Return If(Datos.Anexos.FirstOrDefault(Function(a) a.IDCliente = idCliente),
                          New ClienteAnexo With {.IDCliente = idCliente, .TipoPersona = "", .PaisNac = "", .Nacionalidad = "", .AutEmite = "", .Actividad = "", .NombreIdent = "", .NumeroIdent = ""})
            End SyncLock
        End Function

        Public Sub AgregarAnexo(anexo As ClienteAnexo) Implements IwsFactura.AgregarAnexo
            SyncLock Candado
                Datos.Anexos.Add(anexo)
            End SyncLock
        End Sub

        Public Sub QuitaAnexo(idCliente As Integer) Implements IwsFactura.QuitaAnexo
            SyncLock Candado
                Datos.Anexos.RemoveAll(Function(a) a.IDCliente = idCliente)
            End SyncLock
        End Sub

    End Class

End Namespace
