Imports RG.Controls

''' <summary>
''' The start of the window and the joins its pieces lacked: Load, the buttons of the bar, the
''' credit customer of the manual screen, the Rentas state, the Envios list and the print data.
''' </summary>
Partial Public Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

#Region "Inicio"

    ''' <summary>
    ''' Usuario is set by the host before Load. Reads the config, the permissions and the user's
    ''' stations, then opens the manual screen.
    ''' </summary>
    Private Sub frmFacturasE_Load(sender As Object, e As EventArgs) Handles Me.Load
        LeerConfig()
        ObtienePermisos()
        Dim dtEstaciones As DataTable = Estaciones()
        ' Each list gets its own copy: lists bound to one table would move together.
        For Each cmb As ComboBox In {cmbEstacionesCM, cboEstacion}
            cmb.DisplayMember = "NOMBRE"
            cmb.ValueMember = "ID"
            cmb.DataSource = dtEstaciones.Copy()
        Next
        CtrDatos1.DatosEstaciones = dtEstaciones.Copy()
        CtrDatos1.PermisoAgregarFactura = PermisoAgregarFactura
        CtrPoliza1.DatosEstaciones = dtEstaciones.Copy()
        Titulo = "Facturas de Credito"
        Icono = My.Resources.invoice
        EstadoInicio3()
        Lugar = 1
        EstadoInicio1()
    End Sub

    ''' <summary>
    ''' PathReportes and the service address from SIO8Config.xml beside the program; the file is
    ''' created with the defaults when it is missing.
    ''' </summary>
    Private Sub LeerConfig()
        Dim Funct As New Functions_Datos
        Dim Ruta As String = Application.StartupPath & "\SIO8Config.xml"
        If Not Funct.ExisteArchivo(Ruta) Then
            Dim xml As New XMLDoc
            xml.AgregarNodo("Paths", New ArrayList From {"PathReportes", "Path_ws"}, New ArrayList From {"C:\GalnodorSystem\Reportes\", ws.Url})
            xml.CrearXml(Ruta, "Configuracion")
        End If
        PathReportes = Funct.LeerXML(Ruta, "/Configuracion/Paths/PathReportes")
        ws.Url = Funct.LeerXML(Ruta, "/Configuracion/Paths/Path_ws")
    End Sub

    Private Sub ObtienePermisos()
        For Each p As wsFactura.TipoPermiso In ws.ObtenerPermisosEspeciales("Facturacion", Usuario).Permisos
            If p.Descripcion = "Facturacion Tickets" Then PermisoAgregarFactura = p.Valor
        Next
    End Sub

    ''' <summary>ID/NOMBRE table of the stations permitted to Usuario.</summary>
    Private Function Estaciones() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("ID")
        dt.Columns.Add("NOMBRE")
        For Each est As wsFactura.Estacion In ws.ListaEstaciones_Desktop(Usuario)
            dt.Rows.Add(est.NoEstacion, est.NombreEstacion)
        Next
        Return dt
    End Function

    ''' <summary>Cancelar, Guardar and Guardar e Imprimir of the manual (Lugar 1) and Rentas (Lugar 2) screens.</summary>
    Private Sub frmFacturasE_BotonPresionado(Nombre As String) Handles Me.BotonPresionado
        If Lugar = 1 Then ObtenerTransaccionesM() Else ObtenerTransacciones_Rentas()
        If Nombre = "Guardar" Or Nombre = "Guardar e Imprimir" Then
            If Not Guardar() Then Exit Sub
            ' Printing reads the folio Guardar kept, which the clean-up below resets.
            If Nombre = "Guardar e Imprimir" Then ImprimirDirecto()
        ElseIf Nombre <> "Cancelar" Then
            Exit Sub
        End If
        If Lugar = 1 Then
            Limpiar1()
            EstadoInicio1()
        Else
            Limpiar3()
            EstadoInicio3()
        End If
    End Sub

#End Region

#Region "Manual"

    ''' <summary>The credit data of cliente in Area at the station emp, shown on the manual screen.</summary>
    Private Sub BuscaClienteCredito()
        clientecredito_actual = ws.ObtieneClienteCredito(emp.NoEmpresa, emp.IntEstacion, cliente.RFC, Area, emp.IntZona)
        With clientecredito_actual
            txtRFC.Text = .RFC
            txtNoCliente.Text = cliente.ClienteUnico
            txtCURP.Text = cliente.CURP
            txtTelefono.Text = .Telefono
            txtNombreCliente.Text = .NombreFiscal
            Dim direccion As New wsFactura.Direccion
            direccion.Calle = .Direccion
            direccion.NoExterior = .noext
            direccion.NoInterior = .noint
            direccion.Colonia = .colonia
            direccion.Ciudad = .Ciudad & ", " & .Estado & ", " & .Pais
            direccion.CP = .Codigo
            direccion.ID = Area
            ctrDireccion.Direccion = direccion
            txtTipo.Text = .TipoPago
            txtNumeroCta.Text = .CuentaPago
            lblCorreo.Text = .email
        End With
    End Sub

    ''' <summary>The F4 search: columns RFC and NOMBRE; type 0 searches by name (service mode 1).</summary>
    Private Function BusquedaCliente(ByVal valor As String, ByVal tipo As Integer) As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("RFC") : dt.Columns.Add("NOMBRE")
        For Each c As wsFactura.BusquedaCliente In ws.BuscaClientes(valor, If(tipo = 0, 1, 0))
            dt.Rows.Add(c.RFC, c.NombreFiscal)
        Next
        Return dt
    End Function

    Private Sub BackgroundWorker3_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker3.RunWorkerCompleted
        busqueda.Datos = dtb
        busqueda.Cargando = False
        If e.Error IsNot Nothing Then Mensaje("Error al Buscar " & e.Error.Message)
    End Sub

#End Region

#Region "Rentas"

    Private Sub EstadoNuevo3()
        If CtrDatos1.Empresa.RFCEmpresa <> "" Then
            Lugar = 2
            QuitarBotones()
            AgregarBoton("Cancelar", My.Resources.close, Nothing)
            AgregarBoton("Guardar e Imprimir", My.Resources.print_diskette, Nothing)
            AgregarBoton("Guardar", My.Resources.diskette, Nothing)
            dgrentas.Enabled = False
            CtrDatos1.Habilita()
            Limpiar3()
            Empresa_Actual = CtrDatos1.Empresa
        Else
            Mensaje("No Seleccionaste una Estacion Valida por favor Valida tu Seleccion")
        End If
    End Sub

#End Region

#Region "Envios"

    Private Sub cboEstacion_SelectedValueChanged(sender As Object, e As EventArgs) Handles cboEstacion.SelectedValueChanged
        ' While the list is being bound SelectedValue is not yet an ID.
        Try
            emp1 = ws.ObtieneEmpresa(cboEstacion.SelectedValue)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Enter or F2 lists the station's credit invoices within the dates, folios, serie and RFC given.</summary>
    Private Sub cboEstacion_KeyDown(sender As Object, e As KeyEventArgs) Handles cboEstacion.KeyDown
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.F2 Then
            dtFacturas = New DataTable
            dtFacturas.Columns.Add("Seleccionar", GetType(Boolean))
            For Each columna As String In {"Serie", "Factura", "Fecha", "RFC", "Cliente", "Total", "RFCEmpresa"}
                dtFacturas.Columns.Add(columna)
            Next
            For Each f As wsFactura.FacturaCredito In ws.ListaFacturaCreditos(emp1.NoEstacion, dtFecha_inicial.Value.Date, dtFecha_final.Value.Date,
                                                                              Val(txtFolio_inicial.Text), Val(txtFolio_final.Text), txtSerie.Text.Trim, txtEnviosRFC.Text.Trim)
                dtFacturas.Rows.Add(False, f.LetraFolio, f.NoFactura, Format(f.Fecha, "yyyy-MM-dd"), f.RFC, f.NombreFiscal, Format(f.Total, "0.00"), f.RFCEmpresa)
            Next
            dgListaFacturaCreditos.DataSource = dtFacturas
            seleccionados = False
            hay_seleccionados = 0
        End If
    End Sub

    ''' <summary>Checks every listed invoice, or unchecks them all when they were checked.</summary>
    Private Sub btnSeleccionaTodos_Click(sender As Object, e As EventArgs) Handles btnSeleccionaTodos.Click
        dgListaFacturaCreditos.EndEdit()
        seleccionados = Not seleccionados
        For Each r As DataRow In dtFacturas.Rows
            r("Seleccionar") = seleccionados
        Next
        hay_seleccionados = If(seleccionados, dtFacturas.Rows.Count, 0)
    End Sub

    ''' <summary>Prints each checked invoice, with the progress in frmPopUpImpresion.</summary>
    Private Sub btnPrintAll_Click(sender As Object, e As EventArgs) Handles btnPrintAll.Click
        dgListaFacturaCreditos.EndEdit()
        Dim marcadas As DataRow() = If(dtFacturas.Columns.Contains("Seleccionar"), dtFacturas.Select("Seleccionar = True"), {})
        hay_seleccionados = marcadas.Length
        If hay_seleccionados = 0 Then
            Mensaje("Seleccione al menos una factura")
            Exit Sub
        End If
        procesadas = 0 : correctas = 0 : Errores = 0
        frmImp = New frmPopUpImpresion
        frmImp.Totales = hay_seleccionados
        frmImp.Show()
        For Each r As DataRow In marcadas
            NoFactura = r("Factura") : LetraFolio = r("Serie") : RFCEmpresa = r("RFCEmpresa")
            frmImp.Factura = LetraFolio & "-" & NoFactura
            Try
                ImprimirDirecto()
                correctas += 1
            Catch ex As Exception
                Errores += 1
            End Try
            procesadas += 1
            frmImp.Procesadas = procesadas : frmImp.Correctas = correctas : frmImp.Errores = Errores
            Application.DoEvents()
        Next
        frmImp.Cerrar()
    End Sub

#End Region

#Region "Impresion"

    ''' <summary>The invoice's print data in the report's table (dsFactura.dtFactura), one row per line.</summary>
    Private Function TablaFacturaImp(ByVal Factura As Integer, ByVal Letra As String, ByVal RFC As String) As DataTable
        Dim ds As New dsFactura
        Dim f As wsFactura.FacturaImpresion = ws.ObtieneDatosFacturaImp(Factura, Letra, RFC)
        For Each d As wsFactura.FacturaDet In f.Detalle
            Dim r As dsFactura.dtFacturaRow = ds.dtFactura.NewdtFacturaRow
            With f.Encabezado
                r.NoFactura = f.NoFactura : r.LetraFolio = .LetraFolio : r.FacFechaEmision = Format(f.Fecha, "yyyy-MM-dd HH:mm")
                r.NoEmpresa = .NoEmpresa : r.NomEmpresa = .NombreEmpresa : r.DirEmpresa = .DireccionEmpresa
                r.CiudadEmpresa = .CiudadEmpresa : r.CPEmpresa = .CPEmpresa : r.RFCEmpresa = .RFCEmpresa
                r.NoEstacion = .NoEstacion : r.NomEstacion = .NombreEstacion : r.SIICEstacion = .ClaveSIIC
                r.DirEstacion = .DireccionEstacion : r.CiudadEstacion = .CiudadEstacion : r.CPEstacion = .CPEstacion
                r.NomCliente = .NombreFiscal : r.RFCCliente = .RFC : r.DirCliente = .Direccion
                r.CiudadCliente = .CiudadCliente : r.CPCliente = .CPCliente : r.IVA = .IVA
                r.FacMontoIVA = Format(.MontoIVA, "0.00") : r.FacSubtotal = Format(.Subtotal, "0.00") : r.FacTotal = Format(.Total, "0.00")
                r.FacObservaciones = .Observaciones : r.FacTipoPago = .TipoPago : r.FacCtaPago = .CuentaPago
            End With
            r.DetPartida = d.Partida : r.DetDescripcion = d.Descripcion : r.DetUnidad = d.Unidad
            r.DetCantidad = d.Cantidad : r.DetPrecio = Format(d.PrecioU, "0.00") : r.DetMontoIVA = Format(d.MontoIVA, "0.00")
            r.DetSubtotal = Format(d.Subtotal, "0.00") : r.DetTotal = Format(d.Total, "0.00")
            ds.dtFactura.AdddtFacturaRow(r)
        Next
        Return ds.dtFactura
    End Function

#End Region

End Class
