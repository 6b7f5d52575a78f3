' Connects the invoicing form to its web service, records this workstation's name, IP addresses
' and version there, and unlocks the module only if the version meets the service's minimum. When
' the version passes, load fills shared form fields with stations, catalogs, payment types, banks
' and cities. It gives the station table and the add permissions to the CtrDatos controls, opens
' the first screen the user may see, and adds a menu button for each allowed screen. One handler
' for the base form's BotonPresionado event routes each toolbar button name by the current Lugar
' value to that screen's routines: collect transactions, Guardar, print, clear and reset.
Imports RG.Functions
Imports GARRIDOR.wsFactura
Imports RG.Controls
Imports Tools.Tools

Partial Public Class frmFacturasE
    Inherits RG.Controls.frmPlantilla

    'Pantallas

    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' LeerConfig runs first because the service check below builds its list of candidate
        ' servers from Path_ws and the settings.
        LeerConfig()

        ' Cleared first, so the label stays empty if the service check throws and the load stops.
        lblServidor.Text = ""

        ' The candidates are the authority (host and optional port) of Path_ws followed by the
        ' comma-separated Servidores_ws setting; an authority A:8080 and a setting B,C give three
        ' candidates A:8080, B and C. If none validates, the exception ends the load, so nothing
        ' below runs and neither timer starts.
        If Not ValidaServicios(ws, "/FacturacionServices/wsFacturacion.asmx", _
                               (New Uri(Path_ws).Authority & "," & My.Settings.Servidores_ws).Split(",")) _
        Then Throw New Exception("No se pudo conectar con el servicio web")

        lblServidor.Text = ws.Url.Split("/")(2)
        ' The proxy timeout is in milliseconds: 10 * 60 * 1000 = 600000 ms, or ten minutes, for
        ' long invoicing calls.
        ws.Timeout = 10 * 60 * 1000

        ' Timer2 starts only when a server name was read from the URL.
        If Not lblServidor.Text = "" Then
            Timer2.Enabled = True
        End If

        Dim NombreEquipo As String = My.Computer.Name
        Dim IPAddressCompleta As String = ""

        ' A host can resolve to several addresses, and they are joined with a trailing separator,
        ' so two addresses give "a - b - ". A failed lookup stores a fixed text, which is still
        ' sent with the version log.
        Try
            Dim IPAddress = System.Net.Dns.GetHostAddresses(NombreEquipo)
            For contador = 0 To IPAddress.Length - 1
                IPAddressCompleta = IPAddressCompleta & IPAddress(contador).ToString & " - "
            Next
        Catch ex As Exception
            IPAddressCompleta = "No se pudo Obtener"
        End Try

        ' The label's text is expected in the form "Version X.Y.Z"; the prefix is removed before
        ' the parts are compared.
        Dim Version As String = Label1.Text

        ' A failed version log only shows a message; the minimum-version check still runs.
        Try
            ws.BitacoraVersion(NombreEquipo, IPAddressCompleta, Version)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Version Invalida", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Compares major, then minor, then patch. Both strings are expected to have three
        ' dot-separated parts, and Val turns any non-numeric part into 0. App 2.3.1 against
        ' minimum 2.4.0 fails on the minor part; 3.0.0 against 2.9.9 passes on the major part;
        ' 2.4.0 against 2.4.0 passes because the patch test is >=.
        Dim VersionMinima() = ws.ObtieneVersionMinima.Split(".")
        Dim versionApp() = Version.Replace("Version ", "").Split(".")
        Dim VersionAutorizada As Boolean = False

        If Val(versionApp(0)) = Val(VersionMinima(0)) Then
            If Val(versionApp(1)) = Val(VersionMinima(1)) Then
                If Val(versionApp(2)) >= Val(VersionMinima(2)) Then
                    VersionAutorizada = True
                End If
            ElseIf Val(versionApp(1)) > Val(VersionMinima(1)) Then
                VersionAutorizada = True
            End If
        ElseIf Val(versionApp(0)) > Val(VersionMinima(0)) Then
            VersionAutorizada = True
        End If

        ' Icon and title are set whether or not the version passes.
        Icono = My.Resources.invoice
        Titulo = "Facturas"

        ' Tab headers are made 1 pixel high, so pages change only when code sets SelectedIndex.
        TabControl1.ItemSize = New Size(0, 1)

        ' Only an authorized version loads permissions, stations and catalogs; otherwise the form
        ' only shows the message page.
        If VersionAutorizada Then
            ObtienePermisos()
            ObtenerEstaciones()

            Dim Estaciones As New DataTable
            Dim EstacionesTodas As New DataTable

            ' The same station table goes to five data controls, and each control gets a different
            ' add permission: invoice, additive, vouchers, manual and manual vouchers.
            Estaciones = Me.Estaciones

            CtrDatos1.PermisoAgregarFactura = PermisoAgregarFactura
            CtrDatos1.DatosEstaciones = Estaciones

            CtrDatos2.PermisoAgregarFactura = PermisoAgregarAditivo
            CtrDatos2.DatosEstaciones = Estaciones

            CtrDatos3.PermisoAgregarFactura = PermisoAgregarVales
            CtrDatos3.DatosEstaciones = Estaciones

            CtrDatos4.PermisoAgregarFactura = PermisoAgregarManual
            CtrDatos4.DatosEstaciones = Estaciones

            CtrDatos5.PermisoAgregarFactura = PermisoAgregarValesManual
            CtrDatos5.DatosEstaciones = Estaciones

            ' The configuration combo is bound to EstacionesTodas, while the data controls and
            ' cmbEstaciones use Estaciones.
            EstacionesTodas = Me.EstacionesTodas

            cmbConfEst.DataSource = EstacionesTodas
            cmbConfEst.DisplayMember = "NOMBRE"
            cmbConfEst.ValueMember = "ID"

            ' The catalogs are fetched once here and kept in form fields for the client and
            ' invoice screens.
            dtTiposIdentificacion = Catalogos(wsFactura.Catalogos.Identificaciones)

            dtActividadesEconomicas = Catalogos(wsFactura.Catalogos.Actividades)

            dtGiros = Catalogos(wsFactura.Catalogos.Giros)

            dtPaises = Catalogos(wsFactura.Catalogos.Paises)

            ' The first true screen flag in this order chooses the opening screen: Factura,
            ' Aditivos, Vales, Buscar, Clientes, Config, Reportes, Generales, Manual, ValesManual,
            ' Aviso. PantallaCapturaVales has no branch here; it only adds a menu button.
            If PantallaFactura Then

                EstadoInicio()

            ElseIf PantallaAditivos Then

                EstadoInicio5()

            ElseIf PantallaVales Then

                EstadoInicio6()

            ElseIf PantallaBuscar Then

                EstadoInicio2()

            ElseIf PantallaClientes Then

                EstadoInicio1()

            ElseIf PantallaConfig Then

                EstadoInicio3()

            ElseIf PantallaReportes Then

                EstadoInicio4()

            ElseIf PantallaGenerales Then

                EstadoInicio8()

            ElseIf PantallaManual Then

                EstadoInicio9()

            ElseIf PantallaValesManual Then

                EstadoInicio7()

            ElseIf PantallaAviso Then

                ' The Aviso page is tab 11. The permission checks run in sequence, so when several
                ' are granted the last one wins: Eliminar over Buscar over Agregar.
                TabControl1.SelectedIndex = 11 'Aviso
                lblAviso.Text = ws.ObtenerAviso
                If PermisoAgregarAviso Then
                    picIcono.Image = My.Resources.important
                End If
                If PermisoBuscarAviso Then
                    picIcono.Image = My.Resources.info_256
                End If
                If PermisoEliminarAviso Then
                    picIcono.Image = My.Resources.close1
                End If

            Else

                ' Tab 7 is the message page, used both for no permissions and for an outdated
                ' version.
                TabControl1.SelectedIndex = 7
                lblMensaje.Text = "Usted no cuenta con permisos para ver ninguna pantalla de este modulo, Por favor contacte con un administrador para revisar sus permisos."

            End If

            ' On this grid only the remove button is visible; search and add are hidden.
            CtrGrid1.MostrarBotonQuitar = True
            CtrGrid1.MostrarBotonBuscar = False
            CtrGrid1.MostrarBotonAgregar = False

            ' The ticket table, payment types, banks and side menu are built after the opening
            ' screen is chosen, and only on the authorized path.
            CrearTablaTickets()

            dtTipos = TiposPagos()

            dtBancos = Bancos()

            CreaBotonesMenuD()

            Dim ciudades() As wsFactura.Ciudad

            ' Retorno joins id and description, so id 5 with "Centro" gives "5-Centro".
            dtciudades.Columns.Add("ID")
            dtciudades.Columns.Add("Nombre")
            dtciudades.Columns.Add("Retorno")

            ' Each city returned by the service becomes one row in dtciudades.
            ciudades = ws.ListaCiudades

            For contador = 0 To ciudades.Length - 1

                Dim objciud As Ciudad = ciudades(contador)
                Dim dr As DataRow = dtciudades.NewRow

                dr(0) = objciud.IdCiudad
                dr(1) = objciud.Descripcion
                dr(2) = objciud.IdCiudad & "-" & objciud.Descripcion

                dtciudades.Rows.Add(dr)

            Next

            ' The station combo uses the same station table as the data controls.
            cmbEstaciones.DataSource = Estaciones
            cmbEstaciones.DisplayMember = "NOMBRE"
            cmbEstaciones.ValueMember = "ID"

        Else
            ' Shows the current and required versions from the already split parts.
            TabControl1.SelectedIndex = 7
            lblMensaje.Text = "No cuenta con la version mas reciente de esta aplicacion. " & vbNewLine &
                            " Version Actual: " & versionApp(0) & "." & versionApp(1) & "." & versionApp(2) & vbNewLine &
                            " Version Requerida: " & VersionMinima(0) & "." & VersionMinima(1) & "." & VersionMinima(2)
        End If

        ' Timer1 starts after both the authorized and the outdated-version branch.
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' Lugar chooses the screen: 0 fuel invoice, 1 clients, 2 search, 4 configuration, 5 additives,
    ''' 6 vouchers, 8 client-voucher report, 9 manual invoice, 12 manual vouchers. Any other Lugar
    ''' value ignores the button.
    ''' </summary>
    Private Sub form_BotonPresionado(Nombre As String) Handles Me.BotonPresionado
        Select Case Lugar
            Case 0
                Select Case Nombre
                    Case "Nuevo"
                        EstadoNuevo()
                    Case "Guardar"
                        ' Limpiar and the reset run only when Guardar returns True, so a failed
                        ' save keeps what the user typed.
                        If Guardar() Then
                            Limpiar()
                            EstadoInicio()
                        End If

                    Case "Guardar e Imprimir"
                        If Guardar() Then
                            ' ImprimirDirecto runs only after a successful save and before Limpiar
                            ' clears the screen.
                            ImprimirDirecto()
                            Limpiar()
                            EstadoInicio()
                        End If
                    Case "Cancelar"
                        EstadoInicio()
                End Select

            Case 1
                Select Case Nombre
                    Case "Nuevo"
                        DatosCliente.EstadoNuevo1()
                    Case "Guardar"
                        ' Both save buttons must pass client validation first; on failure the
                        ' client screen stays as it is.
                        If DatosCliente.ValidarCliente Then
                            DatosCliente.GuardarCliente()
                            EstadoInicio1()
                        End If
                    Case "Guardar Cambios"
                        If DatosCliente.ValidarCliente() Then
                            DatosCliente.GuardarCambiosCliente()
                            EstadoInicio1()
                        End If
                    Case "Cancelar"
                        EstadoInicio1()
                End Select

            Case 2
                Select Case Nombre
                    Case "Reenviar"
                        ' Historial is the selected search result. Resend, print and vouchers act
                        ' only when its status is "Emitida"; any other status does nothing and
                        ' shows no message.
                        If Not IsNothing(Historial) Then
                            If Historial.Estatus = "Emitida" Then
                                ReenviarFactura(Historial.RFCEmpresa, Historial.LetraFolio, Historial.NoFactura, Historial.Correo)
                            End If
                        Else
                            Mensaje("Seleccione una Factura para Reenviarla")
                        End If
                    Case "Regresar"
                        EstadoInicio2()
                    Case "Cancelar"
                        If Not IsNothing(Historial) Then
                            ' Cancelling does not check the status, and the search runs again so
                            ' the list shows the new state.
                            CancelarFactura(Historial.RFCEmpresa, Historial.LetraFolio, Historial.NoFactura)
                            BuscarHistorial()
                        Else
                            Mensaje("Seleccione una Factura para Cancelarla")
                        End If
                    Case "Imprimir"
                        If Not IsNothing(Historial) Then
                            If Historial.Estatus = "Emitida" Then
                                ' Imprimir and ImprimirVales take no arguments, so the selected
                                ' record's company RFC, folio letter and invoice number are copied
                                ' into form fields before each call.
                                RFCEmpresa = Historial.RFCEmpresa
                                LetraFolio = Historial.LetraFolio
                                NoFactura = Historial.NoFactura
                                Imprimir()
                            End If
                        Else
                            Mensaje("Seleccione una Factura para Imprimirla")
                        End If
                    Case "Vales"
                        If Not IsNothing(Historial) Then
                            If Historial.Estatus = "Emitida" Then
                                RFCEmpresa = Historial.RFCEmpresa
                                LetraFolio = Historial.LetraFolio
                                NoFactura = Historial.NoFactura
                                ImprimirVales()
                            End If
                        Else
                            Mensaje("Seleccione una Factura para Imprimir los Vales si tiene vales")
                        End If
                    Case "ReEmitir"
                        If Not IsNothing(Historial) Then
                            ' Re-issuing is allowed only for status "Error Timbre", and the
                            ' service's returned text is shown as the message.
                            If Historial.Estatus = "Error Timbre" Then
                                RFCEmpresa = Historial.RFCEmpresa
                                LetraFolio = Historial.LetraFolio
                                NoFactura = Historial.NoFactura

                                Mensaje(ReEmiteFactura(RFCEmpresa, LetraFolio, NoFactura))
                            Else
                                Mensaje("Solo se pueden Reemitir Facturas con Estatus: Error Timbre")
                            End If
                        Else
                            Mensaje("Seleccione una Factura para ReEmitirla")
                        End If

                    Case "Imprimir Todas"
                        ' Printing all needs no selected record.
                        ImprimirTodas()
                    Case "Consultar"
                        ' Searches first, then switches the screen to its consult state.
                        BuscarHistorial()
                        EstadoConsulta()
                End Select

            Case 4
                Select Case Nombre
                    Case "Guardar"
                        ' The configuration screen handles only Guardar.
                        GuardarConfiguracion()
                End Select
            Case 5
                Select Case Nombre
                    Case "Nuevo"
                        EstadoNuevo5()
                    Case "Guardar"
                        ' Additive transactions are collected on every press, before Guardar, even
                        ' when the save then fails.
                        ObtenerTransacciones()
                        If Guardar() Then
                            Limpiar5()
                            EstadoInicio5()
                        End If

                    Case "Guardar e Imprimir"
                        ObtenerTransacciones()
                        If Guardar() Then
                            ImprimirDirecto()
                            Limpiar5()
                            EstadoInicio5()
                        End If
                    Case "Cancelar"
                        EstadoInicio5()
                End Select
            Case 6
                Select Case Nombre
                    Case "Nuevo"
                        EstadoNuevo6()
                    Case "Guardar"
                        ' The comparison is strictly greater, so a total equal to the minimum is
                        ' rejected (minimum 500 with total 500 shows the message). The amount is
                        ' checked first, then the product, and transactions are collected only
                        ' when both pass.
                        If lblTotalV.Text > ConfEst.MontoMinimo Then
                            If ComboBox1.Text <> "" Then
                                ObtenerTransaccionesV()
                                If Guardar() Then
                                    ' On this screen plain Guardar also prints the vouchers after
                                    ' a successful save.
                                    ImprimirVales()
                                    Limpiar6()
                                    EstadoInicio6()
                                End If
                            Else
                                Mensaje("Seleccione un Producto antes de Guardar")
                            End If
                        Else
                            Mensaje("El monto minimo para vales es de " & ConfEst.MontoMinimo)
                        End If


                    Case "Guardar e Imprimir"
                        If lblTotalV.Text > ConfEst.MontoMinimo Then
                            If ComboBox1.Text <> "" Then
                                ObtenerTransaccionesV()
                                If Guardar() Then
                                    ' Prints the invoice, then the vouchers, before clearing the
                                    ' screen.
                                    ImprimirDirecto()
                                    ImprimirVales()
                                    Limpiar6()
                                    EstadoInicio6()
                                End If
                            Else
                                Mensaje("Seleccione un Producto antes de Guardar")
                            End If
                        Else
                            Mensaje("El monto minimo para vales es de " & ConfEst.MontoMinimo)
                        End If

                    Case "Cancelar"
                        EstadoInicio6()
                End Select
            Case 8
                Select Case Nombre
                    Case "Consultar"
                        ' The report screen only runs the query or exports it.
                        ConsultaReporteClientesVales()
                    Case "Exportar"
                        Exportar()
                End Select
            Case 9
                Select Case Nombre
                    Case "Nuevo"
                        EstadoNuevo9()
                    Case "Guardar"
                        ' Manual-invoice transactions are collected before each save, as on the
                        ' additives screen.
                        ObtenerTransaccionesM()
                        If Guardar() Then
                            Limpiar9()
                            EstadoInicio9()
                        End If

                    Case "Guardar e Imprimir"
                        ObtenerTransaccionesM()
                        If Guardar() Then
                            ImprimirDirecto()
                            Limpiar9()
                            EstadoInicio9()
                        End If
                    Case "Cancelar"
                        EstadoInicio9()
                End Select
            Case 12
                Select Case Nombre
                    Case "Nuevo"
                        EstadoNuevo7()
                    Case "Guardar"
                        ' Manual vouchers use their own total label and product box (ComboBox2),
                        ' with the same checks as screen 6. Plain "Guardar" here prints nothing.
                        If lblTotalVManual.Text > ConfEst.MontoMinimo Then
                            If ComboBox2.Text <> "" Then
                                ObtenerTransaccionesVManual()
                                If Guardar() Then
                                    Limpiar7()
                                    EstadoInicio7()
                                End If
                            Else
                                Mensaje("Seleccione un Producto antes de Guardar")
                            End If
                        Else
                            Mensaje("El monto minimo para vales es de " & ConfEst.MontoMinimo)
                        End If


                    Case "Guardar e Imprimir"
                        ' Same checks as plain Guardar; after the save this prints the invoice
                        ' only, without the vouchers step that screen 6 runs.
                        If lblTotalVManual.Text > ConfEst.MontoMinimo Then
                            If ComboBox2.Text <> "" Then
                                ObtenerTransaccionesVManual()
                                If Guardar() Then
                                    ImprimirDirecto()
                                    Limpiar7()
                                    EstadoInicio7()
                                End If
                            Else
                                Mensaje("Seleccione un Producto antes de Guardar")
                            End If
                        Else
                            Mensaje("El monto minimo para vales es de " & ConfEst.MontoMinimo)
                        End If

                    Case "Cancelar"
                        EstadoInicio7()
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Builds eleven menu buttons with the same colours and a 2-pixel border, but adds only those
    ''' whose screen flag is true. The buttons are added in a fixed order, which differs from the
    ''' order used to choose the opening screen.
    ''' </summary>
    Private Sub CreaBotonesMenuD()
        'Botones Facturacion
        Dim ColorFondo = ModGeneral.ColorFondo(Me.ColorFondo), ColorBorde As Color = Color.Silver, ColorLetra As Color = Color.Silver
        ' Only this fuel-invoice button starts selected; if PantallaFactura is false it is never
        ' added, and no menu button starts selected.
        Dim btn As ctrBotonFijo

        btn = New ctrBotonFijo
        With btn
            .Texto = "Nueva Factura Gasolina"
            .ColorBoton = ColorFondo
            .ColorBorde = ColorBorde
            .ColorLetra = ColorLetra
            .Imagen = My.Resources.invoice_add
            .ImagenSeleccionada = My.Resources.invoice_add1
            .Seleccionado = True
            .TamañoBorde = 2
        End With

        Dim btn3 As ctrBotonFijo = New ctrBotonFijo
        With btn3
            .Texto = "Nueva Factura Aditivos"
            .ColorBoton = ColorFondo
            .ColorBorde = ColorBorde
            .ColorLetra = ColorLetra
            .Imagen = My.Resources.motion_blur
            .ImagenSeleccionada = My.Resources.motion_blur1
            .Seleccionado = False
            .TamañoBorde = 2
        End With

        Dim btn8 As ctrBotonFijo = New ctrBotonFijo
        With btn8
            .Texto = "Nueva Factura Vales"
            .ColorBoton = ColorFondo
            .ColorBorde = ColorBorde
            .ColorLetra = ColorLetra
            .Imagen = My.Resources.check
            .ImagenSeleccionada = My.Resources.check1
            .Seleccionado = False
            .TamañoBorde = 2
        End With

        Dim btn2 As ctrBotonFijo = New ctrBotonFijo
        With btn2
            .Texto = "Busca Factura"
            .ColorBoton = ColorFondo
            .ColorBorde = ColorBorde
            .ColorLetra = ColorLetra
            .Imagen = My.Resources.zoom1
            .ImagenSeleccionada = My.Resources.zoom2
            .Seleccionado = False
            .TamañoBorde = 2
        End With

        Dim btn6 As ctrBotonFijo = New ctrBotonFijo
        With btn6
            .Texto = "Clientes"
            .ColorBoton = ColorFondo
            .ColorBorde = ColorBorde
            .ColorLetra = ColorLetra
            .Imagen = My.Resources.couple
            .ImagenSeleccionada = My.Resources.couple1
            .Seleccionado = False
            .TamañoBorde = 2
        End With

        Dim btn5 As ctrBotonFijo = New ctrBotonFijo
        With btn5
            .Texto = "Configuracion"
            .ColorBoton = ColorFondo
            .ColorBorde = ColorBorde
            .ColorLetra = ColorLetra
            .Imagen = My.Resources.gear
            .ImagenSeleccionada = My.Resources.gear1
            .Seleccionado = False
            .TamañoBorde = 2
        End With

        Dim btn7 As ctrBotonFijo = New ctrBotonFijo
        With btn7
            .Texto = "Reportes"
            .ColorBoton = ColorFondo
            .ColorBorde = ColorBorde
            .ColorLetra = ColorLetra
            .Imagen = My.Resources.stats_pie_chart
            .ImagenSeleccionada = My.Resources.stats_pie_chart1
            .Seleccionado = False
            .TamañoBorde = 2
        End With

        Dim btn4 As ctrBotonFijo = New ctrBotonFijo
        With btn4
            ' The manual-invoice button uses the same images as the fuel-invoice button.
            .Texto = "Nueva Factura Manual"
            .ColorBoton = ColorFondo
            .ColorBorde = ColorBorde
            .ColorLetra = ColorLetra
            .Imagen = My.Resources.invoice_add
            .ImagenSeleccionada = My.Resources.invoice_add1
            .Seleccionado = False
            .TamañoBorde = 2
        End With

        Dim btn9 As ctrBotonFijo = New ctrBotonFijo
        With btn9
            .Texto = "Reporte Cliente Vales"
            .ColorBoton = ColorFondo
            .ColorBorde = ColorBorde
            .ColorLetra = ColorLetra
            .Imagen = My.Resources.contract21
            .ImagenSeleccionada = My.Resources.contract2
            .Seleccionado = False
            .TamañoBorde = 2
        End With

        Dim btn10 As ctrBotonFijo = New ctrBotonFijo
        With btn10
            ' Capture vouchers and manual vouchers share the pencil images.
            .Texto = "Captura Vales"
            .ColorBoton = ColorFondo
            .ColorBorde = ColorBorde
            .ColorLetra = ColorLetra
            .Imagen = My.Resources.invoice_pencil
            .ImagenSeleccionada = My.Resources.invoice_pencil1
            .Seleccionado = False
            .TamañoBorde = 2
        End With

        Dim btn11 As ctrBotonFijo = New ctrBotonFijo
        With btn11
            .Texto = "Factura Manual Vales"
            .ColorBoton = ColorFondo
            .ColorBorde = ColorBorde
            .ColorLetra = ColorLetra
            .Imagen = My.Resources.invoice_pencil
            .ImagenSeleccionada = My.Resources.invoice_pencil1
            .Seleccionado = False
            .TamañoBorde = 2
        End With

        ' Each flag adds its button independently, so the menu holds between zero and eleven
        ' buttons.
        If PantallaFactura Then
            MenuD.AgregarBoton(btn)
        End If
        If PantallaManual Then
            MenuD.AgregarBoton(btn4)
        End If
        If PantallaAditivos Then
            MenuD.AgregarBoton(btn3)
        End If
        If PantallaVales Then
            MenuD.AgregarBoton(btn8)
        End If
        If PantallaBuscar Then
            MenuD.AgregarBoton(btn2)
        End If
        If PantallaClientes Then
            MenuD.AgregarBoton(btn6)
        End If
        If PantallaConfig Then
            MenuD.AgregarBoton(btn5)
        End If
        If PantallaReportes Then
            MenuD.AgregarBoton(btn7)
        End If
        If PantallaGenerales Then
            MenuD.AgregarBoton(btn9)
        End If
        If PantallaCapturaVales Then
            MenuD.AgregarBoton(btn10)
        End If


        If PantallaValesManual Then
            MenuD.AgregarBoton(btn11)
        End If
    End Sub

    ''' <summary>
    ''' This member of the form hides the library IsNothing when called inside this class; it
    ''' returns True only for a Nothing reference, and the search handlers use it to test Historial.
    ''' </summary>
    Public Function IsNothing(obj As Object) As Boolean
        If obj Is Nothing Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
