' Looks up a customer through the ws web service, searching by RFC when Enter is pressed in the
' RFC box, and loads the personal data, addresses, e-mails, barcodes, trade names and legal
' representative into the form. BuscaClienteCL is the entry point: it calls Limpiar1 to reset
' state, then fills the *_Actual fields, which the grid and button handlers later read by row
' index. Habilita and DesHabilita switch between an editing state, gated by the Habilita... flags,
' and a search state where only the RFC box is usable. Diseno wraps the group boxes into
' collapsible sections, and AgregaValidaciones registers the text boxes with Validador.
Imports RG.Controls
Partial Public Class ctrCliente
    Inherits System.Windows.Forms.UserControl

#Region "Variables"

#End Region

#Region "Metodos"
    ''' <summary>
    ''' Registers each input with Validador under a rule name, so Validador.LimpiarValidaciones in
    ''' Limpiar1 can reset them all. Both surnames share the "Apellidos" rule, and the authority, ID
    ''' number and phone boxes use "Otros". The flag arguments are the same for every control except
    ''' the phone box, whose third flag is False.
    ''' </summary>
    Private Sub AgregaValidaciones()
        With Validador
            .AgregarControl_a_Validar(txtRFC_CL, "RFCFisica",, _
                                   True, True, True, _
                                   False, False, True, _
                                   True, True)
            .AgregarControl_a_Validar(txtNombre_CL, "Nombre",, _
                                       True, True, True, _
                                       False, False, True, _
                                       True, True)
            .AgregarControl_a_Validar(txtApMaterno_cl, "Apellidos",, _
                                       True, True, True, _
                                       False, False, True, _
                                       True, True)
            .AgregarControl_a_Validar(txtApPaterno_cl, "Apellidos",, _
                                       True, True, True, _
                                       False, False, True, _
                                       True, True)
            .AgregarControl_a_Validar(txtAutoridad_CL, "Otros",, _
                                       True, True, True, _
                                       False, False, True, _
                                       True, True)
            .AgregarControl_a_Validar(txtCurp_CL, "CURP",, _
                                       True, True, True, _
                                       False, False, True, _
                                       True, True)
            .AgregarControl_a_Validar(txtNumeroIdentificacion_CL, "Otros",, _
                                       True, True, True, _
                                       False, False, True, _
                                       True, True)
            .AgregarControl_a_Validar(txtTelefono_CL, "Otros",, _
                                      True, True, False, _
                                      False, False, True, _
                                      True, True)

        End With
    End Sub

    ''' <summary>
    ''' Puts the form into edit mode, with each section enabled according to its Habilita... flag.
    ''' The vales checkbox and the trade-name button additionally need HabilitaPrincipal: IIf yields
    ''' False whenever HabilitaPrincipal is False.
    ''' </summary>
    Private Sub Habilita()
        GpDatos.Enabled = HabilitaDatosCliente
        gpVales.Enabled = HabilitaDatosVales
        GpDirecciones.Enabled = HabilitaDirecciones
        tlpApoderado.Enabled = HabilitaApoderado
        tlpOtros.Enabled = HabilitaOtros
        chkVales.Enabled = IIf(HabilitaPrincipal, HabilitaDatosVales, False)
        ' CollapsePanel3.Visible is assigned twice in this method; the later assignment from
        ' chkVales.Checked is the value that remains.
        CollapsePanel3.Visible = chkVales.Enabled
        txtNombre_CL.Enabled = HabilitaPrincipal
        txtApMaterno_cl.Enabled = HabilitaPrincipal
        txtApPaterno_cl.Enabled = HabilitaPrincipal
        RadioButton1.Enabled = HabilitaPrincipal
        RadioButton2.Enabled = HabilitaPrincipal
        ' The RFC box is locked while a customer is loaded, so the key used for the lookup stays
        ' fixed; DesHabilita reopens it.
        txtRFC_CL.Enabled = False
        CollapsePanel3.Visible = chkVales.Checked
        ' The representative panel and the trade-name button apply only to the RadioButton2
        ' customer type; RadioButton1 always hides and disables them, whatever the flags say.
        If RadioButton1.Checked Then
            CollapsePanel5.Visible = False
            btnRazon.Enabled = False
        Else
            CollapsePanel5.Visible = HabilitaApoderado
            btnRazon.Enabled = IIf(HabilitaPrincipal, HabilitaRazones, False)
        End If
    End Sub

    ''' <summary>
    ''' Search mode, the mirror of Habilita: every data section is disabled and hidden, and only the
    ''' RFC box accepts input, so the next step has to be a lookup.
    ''' </summary>
    Private Sub DesHabilita()
        GpDatos.Enabled = False
        gpVales.Enabled = False
        GpDirecciones.Enabled = False
        tlpApoderado.Enabled = False
        tlpOtros.Enabled = False
        chkVales.Enabled = False
        CollapsePanel3.Visible = False
        btnRazon.Enabled = False
        txtNombre_CL.Enabled = False
        txtApMaterno_cl.Enabled = False
        txtApPaterno_cl.Enabled = False
        RadioButton1.Enabled = False
        RadioButton2.Enabled = False
        txtRFC_CL.Enabled = True
        CollapsePanel3.Visible = False
        CollapsePanel5.Visible = False
    End Sub

    ''' <summary>
    ''' CollapsePanel3 and CollapsePanel5 are assigned to fields rather than locals because
    ''' Habilita, DesHabilita and chkVales_CheckedChanged toggle their visibility later. The other
    ''' three panels are only needed while the layout is built.
    ''' </summary>
    Private Sub Diseno()
        Dim Principal As New usrGroupPanel
        Dim Datos As New usrCollapsePanel
        Dim Direcciones As New usrCollapsePanel
        CollapsePanel3 = New usrCollapsePanel
        Dim Otros As New usrCollapsePanel
        CollapsePanel5 = New usrCollapsePanel

        GpDatos.Dock = DockStyle.Top
        Datos.AgregarControl(GpDatos)
        Datos.Titulo = "Datos Personales"
        Datos.Panel_Colapsado = True
        Datos.Dock = DockStyle.Fill
        Datos.ColorFondo = Color.FromArgb(210, 71, 38)
        Datos.ColorLetra = Color.White
        Datos.FuenteLetra = New Font("Arial", 10)
        Datos.Estilo = 1

        GpDirecciones.Dock = DockStyle.Fill
        Direcciones.AgregarControl(GpDirecciones)
        Direcciones.Titulo = "Domicilios"
        Direcciones.Panel_Colapsado = True
        Direcciones.Dock = DockStyle.Fill
        Direcciones.ColorFondo = Color.FromArgb(210, 71, 38)
        Direcciones.ColorLetra = Color.White
        Direcciones.FuenteLetra = New Font("Arial", 10)
        Direcciones.Estilo = 1

        tlpOtros.Dock = DockStyle.Fill
        Otros.AgregarControl(tlpOtros)
        Otros.Titulo = "Otros"
        Otros.Panel_Colapsado = True
        Otros.Dock = DockStyle.Fill
        Otros.ColorFondo = Color.FromArgb(210, 71, 38)
        Otros.ColorLetra = Color.White
        Otros.FuenteLetra = New Font("Arial", 10)
        Otros.Estilo = 1

        gpVales.Dock = DockStyle.Top
        CollapsePanel3.AgregarControl(gpVales)
        CollapsePanel3.Titulo = "Vales"
        CollapsePanel3.Panel_Colapsado = True
        CollapsePanel3.Dock = DockStyle.Fill
        CollapsePanel3.ColorFondo = Color.FromArgb(210, 71, 38)
        CollapsePanel3.ColorLetra = Color.White
        CollapsePanel3.FuenteLetra = New Font("Arial", 10)
        CollapsePanel3.Estilo = 1

        tlpApoderado.Dock = DockStyle.Top
        CollapsePanel5.AgregarControl(tlpApoderado)
        CollapsePanel5.Titulo = "Representante Legal"
        CollapsePanel5.Panel_Colapsado = True
        CollapsePanel5.Dock = DockStyle.Fill
        CollapsePanel5.ColorFondo = Color.FromArgb(210, 71, 38)
        CollapsePanel5.ColorLetra = Color.White
        CollapsePanel5.FuenteLetra = New Font("Arial", 10)
        CollapsePanel5.Estilo = 1

        ' Sections are stacked in the order they are added: personal data, addresses, others,
        ' vales, legal representative.
        Principal.AgregarPanel(Datos)
        Principal.AgregarPanel(Direcciones)
        Principal.AgregarPanel(Otros)
        Principal.AgregarPanel(CollapsePanel3)
        Principal.AgregarPanel(CollapsePanel5)
        tlpPrincipal.Dock = DockStyle.Fill
        Principal.Dock = DockStyle.Fill
        paneldatos.Controls.Add(Principal)

    End Sub

    ''' <summary>
    ''' Clears every *_Actual field and every grid. Because of this, BuscaClienteCL's loaders can
    ''' append rows without leftovers from the previous customer. ListaRazones is recreated here,
    ''' which Razones relies on before calling Clear.
    ''' </summary>
    Private Sub Limpiar1()
        Cliente_Actual = Nothing
        Direccion_Actual = Nothing
        Codigos_Actuales = Nothing
        Apoderado_Actual = Nothing
        Anexo_Actual = Nothing
        Cod_Actual = Nothing
        dgCorreos.Rows.Clear()
        dgDirecciones.Rows.Clear()
        txtNombre_CL.Text = ""
        txtCurp_CL.Text = ""
        txtTelefono_CL.Text = ""
        chkVales.Checked = False
        ' Assigning the integer 0 to Text converts implicitly to the string "0".
        txtComision.Text = 0
        chkNorte.Checked = False
        chkPeninsular.Checked = False
        chkCentro.Checked = False
        chkGolfo.Checked = False
        dgCodigos.Rows.Clear()
        ListaRazones = New List(Of String)
        txtFechaNacimiento_CL.Text = ""
        txtApMaterno_cl.Text = ""
        txtApPaterno_cl.Text = ""
        txtAutoridad_CL.Text = ""
        txtNumeroIdentificacion_CL.Text = ""
        txtNombre_Apo.Text = ""
        txtApM_apo.Text = ""
        txtApP_apo.Text = ""
        txtRFC_apo.Text = ""
        txtCurp_apo.Text = ""
        txtAut_apo.Text = ""
        txtNumID_apo.Text = ""
        Validador.LimpiarValidaciones()

    End Sub

    ''' <summary>
    ''' The counter linea tracks the index of the row just added, so cell 0 gets the e-mail ID and
    ''' cell 1 the address. Correos_Actuales keeps the service list for the code popups in
    ''' Button5_Click and dgCodigos_CellDoubleClick.
    ''' </summary>
    Private Sub CorreosCL()
        dgCorreos.Rows.Clear()
        Correos_Actuales = ws.ObtieneCorreos(Cliente_Actual.ID)
        Dim linea As Integer = 0
        For Each correo As wsFactura.Correo In Correos_Actuales
            dgCorreos.Rows.Add()
            With dgCorreos.Rows(linea)
                .Cells(0).Value = correo.ID
                .Cells(1).Value = correo.Correo1
            End With
            linea += 1
        Next
    End Sub

    ''' <summary>
    ''' An empty RFC on the returned customer means no match. In that case the typed RFC is checked
    ''' against both the RFCFisica and RFCMoral rules; since Or evaluates both calls, passing either
    ''' one counts as valid. Only then, and only with PermisoAgregarCliente, is the user offered
    ''' registration. A match needs PermisoBuscarCliente before anything is shown.
    ''' </summary>
    Private Sub BuscaClienteCL(ByVal Valor As Object, ByVal Tipo As TipoBusqueda)
        Limpiar1()
        ' The new instance is replaced right away by the service result; only that result is read
        ' afterwards.
        Cliente_Actual = New wsFactura.Cliente
        Cliente_Actual = ws.ObtieneClienteGARRIDOR(Valor, 0, Tipo)
        If Cliente_Actual.RFC = "" Then
            If Validaciones.clsValidacion.ValidarVariable(txtRFC_CL.Text, "Facturacion", "RFCFisica").ConError = False Or _
            Validaciones.clsValidacion.ValidarVariable(txtRFC_CL.Text, "Facturacion", "RFCMoral").ConError = False Then
                If PermisoAgregarCliente Then
                    If MsgBox("El Cliente No Existe, Desea Registrarlo?", vbQuestion + vbYesNo + vbDefaultButton1, "Clientes") = vbYes Then
                        EstadoNuevo1()
                        txtNombre_CL.Focus()
                    End If
                Else
                    MsgBox("El Cliente No Existe", vbInformation + vbOKOnly, "Clientes")
                End If
            Else
                MsgBox("RFC Invalido", vbInformation + vbOKOnly, "Clientes")
            End If
        Else
            If PermisoBuscarCliente Then
                EstadoConsultaCl()
                ' Tipo 1 selects RadioButton1 and the Diseno_Fisica layout; any other value
                ' selects RadioButton2 and Diseno_Moral. Setting Checked may also raise
                ' CheckedChanged, which calls the same layout method again.
                If Cliente_Actual.Tipo = 1 Then
                    RadioButton1.Checked = True
                    Diseno_Fisica()
                Else
                    RadioButton2.Checked = True
                    Diseno_Moral()
                End If

                With Cliente_Actual
                    txtRFC_CL.Text = .RFC
                    txtCurp_CL.Text = .CURP
                    txtTelefono_CL.Text = .Telefono
                    txtNombre_CL.Text = .NombreFiscal
                    chkVales.Checked = .Vales
                    txtComision.Text = .Comision
                    txtFechaNacimiento_CL.Text = .FechaNacimiento
                    txtApMaterno_cl.Text = Trim(.ApellidoMaterno)
                    txtApPaterno_cl.Text = Trim(.ApellidoPaterno)
                    txtAutoridad_CL.Text = Trim(.AutoridadIdentificacion)
                    txtNumeroIdentificacion_CL.Text = Trim(.NumeroIdentificacion)
                    cmbPais_CL.SelectedValue = .PaisNacionalidad
                    cmbActividad_CL.SelectedValue = .ActividadEconomica
                    ' Zones come as one comma-separated string. Each recognised code ticks its
                    ' checkbox and unknown codes are ignored, so "A,B" with only A known ticks a
                    ' single box.
                    Dim zonas() As String = .Zonas.Split(",")
                    For Each zona In zonas
                        Select Case zona
                            Case "ONO9507278T4"
                                chkNorte.Checked = True
                            Case "ESP0612185S9"
                                chkPeninsular.Checked = True
                            Case "ESE930624B79"
                                chkCentro.Checked = True
                            Case "ESA930602UV1"
                                chkGolfo.Checked = True
                        End Select
                    Next
                End With
                'Domicilios
                Direcciones()
                ' Correos
                CorreosCL()
                'CODIGOS
                Codigos()
                'APODERADO
                Razones()
                ' The loaders above run after Limpiar1 has emptied the grids and recreated
                ' ListaRazones, which the next Razones call depends on.
                Apoderado_Actual = ws.ObtenerApoderado(Cliente_Actual.ID)
                With Apoderado_Actual
                    txtNombre_Apo.Text = .Nombre
                    txtApP_apo.Text = .ApellidoP
                    txtApM_apo.Text = .ApellidoM
                    txtAut_apo.Text = .AutEmite
                    txtCurp_apo.Text = .CURP
                    txtRFC_apo.Text = .RFC
                    cmbTipoIdentificacion_apo.SelectedValue = .NombreIdent
                    txtNumID_apo.Text = .NumeroIdent
                    ' DateTimePicker.Value throws ArgumentOutOfRangeException outside
                    ' MinDate..MaxDate, for example a default 0001-01-01 date. The error is
                    ' swallowed and the picker is reset to today's date.
                    Try
                        dtp_apo.Value = .FechaNac
                    Catch ex As Exception
                        dtp_apo.Value = Date.Today
                    End Try
                End With
                ' TIPO DE IDENTIFICACION
                cmbTipoIdentificacion_CL.SelectedValue = Cliente_Actual.TipoIdentificacion
                ' A vales customer opened without HabilitaDatosVales is locked down: only
                ' tlpOtros, which holds the barcode controls, stays enabled. This overrides
                ' whatever EstadoConsultaCl set.
                If Cliente_Actual.Vales Then
                    If HabilitaDatosVales = False Then
                        MsgBox("El cliente esta marcado para venta de vales, solo puede agregar o quitar codigos de barras los demas datos solo los coordinadores pueden consultarlo y/o modificarlo", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Clientes")
                        GpDatos.Enabled = False
                        gpVales.Enabled = False
                        GpDirecciones.Enabled = False
                        tlpApoderado.Enabled = False
                        tlpOtros.Enabled = True
                        chkVales.Enabled = False
                        btnRazon.Enabled = False
                        txtNombre_CL.Enabled = False
                        txtApMaterno_cl.Enabled = False
                        txtApPaterno_cl.Enabled = False
                        RadioButton1.Enabled = False
                        RadioButton2.Enabled = False
                    End If
                End If
            Else
                MsgBox("No Tiene Permisos para buscar clientes", vbInformation + vbOKOnly, "Clientes")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rows are filled in the same order as Codigos_Actuales, which is what lets Button6_Click and
    ''' dgCodigos_CellDoubleClick map a grid row index straight back to the list entry. Active codes
    ''' are shown green and inactive ones tomato red.
    ''' </summary>
    Private Sub Codigos()
        dgCodigos.Rows.Clear()
        Codigos_Actuales = ws.ObtenerCodigos(Cliente_Actual.ID)
        For Each Codigo As wsFactura.CodigoBarra In Codigos_Actuales
            dgCodigos.Rows.Add()
            ' Count - 1 targets the row just appended, which holds only if this grid has no
            ' trailing new-row placeholder.
            With dgCodigos.Rows(dgCodigos.Rows.Count - 1)
                .Cells(0).Value = Codigo.Codigo
                If Codigo.Activo Then
                    .Cells(1).Value = "ACTIVO"
                    .DefaultCellStyle.BackColor = Color.LimeGreen
                    .DefaultCellStyle.ForeColor = Color.White
                Else
                    .Cells(1).Value = "INACTIVO"
                    .DefaultCellStyle.BackColor = Color.Tomato
                    .DefaultCellStyle.ForeColor = Color.White
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Refills ListaRazones in place from the trade names the service returns for the customer's
    ''' RFC. The list is later handed to the trade-name popup in btnRazon_Click.
    ''' </summary>
    Private Sub Razones()
        ListaRazones.Clear()
        For Each razon In ws.ConsultaRazonSocial(Cliente_Actual.RFC)
            ListaRazones.Add(razon)
        Next
    End Sub

    ''' <summary>
    ''' The grid is not cleared here; Limpiar1 does that beforehand. Column 7 is skipped because it
    ''' is the city-picker button handled in dgDirecciones_CellContentClick, and column 8 keeps the
    ''' address ID.
    ''' </summary>
    Private Sub Direcciones()
        Direcciones_Actuales = ws.ObtieneDirecciones(Cliente_Actual.ID)
        For Each direccion In Direcciones_Actuales
            dgDirecciones.Rows.Add()
            ' Count - 2 assumes the grid keeps the new-row placeholder last, since Rows.Add
            ' inserts before it. For example, after the first Add the count is 2, so the new data
            ' row is at index 0.
            With dgDirecciones.Rows(dgDirecciones.Rows.Count - 2)
                .Cells(0).Value = direccion.Calle
                .Cells(1).Value = direccion.NoExterior
                .Cells(2).Value = direccion.NoInterior
                .Cells(3).Value = direccion.Colonia
                .Cells(4).Value = direccion.CP
                .Cells(5).Value = direccion.IdCiudad
                .Cells(6).Value = direccion.Ciudad
                .Cells(8).Value = direccion.ID
            End With
        Next

    End Sub

#End Region

#Region "Enums"
    ''' <summary>
    ''' Passed to ObtieneClienteGARRIDOR as the search type, so Valor is read as an RFC or as a customer
    ''' ID.
    ''' </summary>
    Enum TipoBusqueda
        ''' <summary>
        ''' With no explicit values, RFC is 0 and ClienteUnico is 1.
        ''' </summary>
        RFC
        ClienteUnico
    End Enum

#End Region

#Region "Delegados"
    Public Delegate Sub BuscarEventHandler()
    Public Delegate Sub ConsultarEventHandler()
    ''' <summary>
    ''' Mensaje carries a status text to the host, raised after a barcode is saved or removed.
    ''' </summary>
    Public Delegate Sub MensajeEventHandler(ByVal msg As String)
    Public Delegate Sub NuevoEventHandler()

#End Region

#Region "Eventos"
    ''' <summary>
    ''' Enter moves focus along name, then CURP, then phone.
    ''' </summary>
    Private Sub txtNombreCL_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNombre_CL.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCurp_CL.Focus()
        End If
    End Sub

    Private Sub txtCurp_CL_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCurp_CL.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTelefono_CL.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter searches by the typed RFC; F4 raises Buscar so the host can offer its own search.
    ''' </summary>
    Private Sub txtRFCCL_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRFC_CL.KeyDown
        If e.KeyCode = Keys.Enter Then
            BuscaClienteCL(txtRFC_CL.Text, TipoBusqueda.RFC)
        End If

        If e.KeyCode = Keys.F4 Then
            RaiseEvent Buscar()
        End If
    End Sub

    ''' <summary>
    ''' Only column 7, the city button, opens the city picker over dtCiudades. The returned value is
    ''' split on "-": the first part goes to the city ID cell and the second to the city name cell,
    ''' so "5-Ciudad" fills cells 5 and 6 with "5" and "Ciudad".
    ''' </summary>
    Private Sub dgDirecciones_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDirecciones.CellContentClick
        If e.ColumnIndex = 7 Then
            Dim popUp As New RG.Controls.frmBuscar
            popUp.FiltroActivos = False
            Dim Lista As New List(Of String)
            Lista.Add("Nombre")
            Lista.Add("ID")
            popUp.Filtros = Lista
            popUp.Campo_Retorno = "Retorno"
            popUp.Columna_Esconder = "Retorno"
            popUp.Datos = dtCiudades
            If popUp.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Separados() As String = popUp.Valor.Split("-")
                dgDirecciones.Rows(e.RowIndex).Cells(5).Value = Separados(0)
                dgDirecciones.Rows(e.RowIndex).Cells(6).Value = Separados(1)
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' The popup starts from the current trade names. On OK its Correos list replaces ListaRazones,
    ''' with duplicates dropped by Contains. An exception inside the loop is swallowed and can leave
    ''' the list partly filled. fondo is disposed whatever the dialog result.
    ''' </summary>
    Private Sub btnRazon_Click(sender As Object, e As EventArgs) Handles btnRazon.Click
        Dim PopUp As New frmPopUpCorreos
        PopUp.Razones = ListaRazones
        If ModShared.MostrarPopUp(PopUp, False) = Windows.Forms.DialogResult.OK Then
            Try
                ListaRazones.Clear()
                For Each Razon As String In PopUp.Correos
                    If Not (ListaRazones.Contains(Razon)) Then
                        ListaRazones.Add(Razon)
                    End If
                Next
            Catch ex As Exception

            End Try
        End If
        fondo.Dispose()
    End Sub

    ''' <summary>
    ''' Commission and zone checkboxes can only be edited while the customer is marked for vales,
    ''' and the vales panel is shown only then.
    ''' </summary>
    Private Sub chkVales_CheckedChanged(sender As Object, e As EventArgs) Handles chkVales.CheckedChanged
        If chkVales.Checked Then
            txtComision.ReadOnly = False
            chkNorte.Enabled = True
            chkPeninsular.Enabled = True
            chkCentro.Enabled = True
            chkGolfo.Enabled = True
            CollapsePanel3.Visible = True
        Else
            txtComision.ReadOnly = True
            chkNorte.Enabled = False
            chkPeninsular.Enabled = False
            chkCentro.Enabled = False
            chkGolfo.Enabled = False
            CollapsePanel3.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Creates a new barcode for the loaded customer, so Cliente_Actual must be set. The popup gets
    ''' the already loaded addresses and e-mails to choose from. On OK the grid is reloaded from the
    ''' service.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim PopUp As New frmPopUpCodigos
        PopUp.Direcciones = Direcciones_Actuales
        PopUp.Correos = Correos_Actuales
        PopUp.Cliente = Cliente_Actual.ID
        If ModShared.MostrarPopUp(PopUp, False) = Windows.Forms.DialogResult.OK Then
            RaiseEvent Mensaje("Codigo Guardado Correctamente")
            Codigos()
        End If
        fondo.Dispose()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If MsgBox("Seguro que desea eliminar este codigo?", vbYesNo + vbQuestion, "Elimina Codigo") = vbYes Then
            ' Nothing happens if no row is selected. After the delete the list is reloaded from the
            ' service, so row indexes line up again.
            If Codigos_Actuales Is Nothing OrElse dgCodigos.SelectedRows.Count = 0 Then Exit Sub
            ' The selected row index is used as a position in Codigos_Actuales, which relies on
            ' Codigos filling the grid in list order.
            Cod_Actual = Codigos_Actuales(dgCodigos.SelectedRows(0).Index)
            ws.QuitarCodigos(Cod_Actual.IDCliente, Cod_Actual.Codigo)
            RaiseEvent Mensaje("Codigo Eliminado Correctamente")
            Codigos()
        End If
    End Sub

    ''' <summary>
    ''' A row index of -1 means the header was double-clicked and is ignored. Any other row opens
    ''' the matching code for editing, along with its address and the customer's address and e-mail
    ''' lists.
    ''' </summary>
    Private Sub dgCodigos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCodigos.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Cod_Actual = Codigos_Actuales(e.RowIndex)
        Dim PopUp As New frmPopUpCodigos
        PopUp.Direcciones = Direcciones_Actuales
        PopUp.Correos = Correos_Actuales
        PopUp.Direccion = Cod_Actual.Direccion
        PopUp.CodigoBarra = Cod_Actual
        If ModShared.MostrarPopUp(PopUp, False) = Windows.Forms.DialogResult.OK Then
            RaiseEvent Mensaje("Codigo Guardado Correctamente")
            Codigos()
        End If
        fondo.Dispose()
    End Sub

    ''' <summary>
    ''' Switching between the two customer types rebuilds the layout; only the button that becomes
    ''' checked acts, so each change runs one layout method.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            Diseno_Fisica()
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            Diseno_Moral()
        End If
    End Sub

#End Region

End Class
