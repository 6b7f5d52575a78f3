' Saves, validates and lays out the client editing control. ValidarCliente checks the form fields
' and then the email and address grids, and it reports the first stage that fails through the
' Mensaje event. GuardarCambiosCliente builds a wsFactura.Cliente from the form and sends it to
' the ws service, followed by its addresses, emails, business names and, when RadioButton2 is
' checked, its representative. Each of these saves except email deletions is logged with
' RegistrarMovimientos. Diseno_Fisica and Diseno_Moral switch the validation rules, labels and
' activity list between the two client types, while EstadoNuevo1 and EstadoConsultaCl change the
' control's mode and then raise their events.
Partial Public Class ctrCliente
    Inherits System.Windows.Forms.UserControl

#Region "Funciones"

    ''' <summary>
    ''' Saves in a fixed order: client, addresses, emails, email deletions, business names,
    ''' representative. Any exception stops the sequence and its message is raised through Mensaje,
    ''' and nothing here undoes the calls that already ran. Call ValidarCliente first, because this
    ''' method does not check the grids itself.
    ''' </summary>
    Public Sub GuardarCambiosCliente()
        Try
            Dim cListadirecciones As New List(Of wsFactura.Direccion)
            Dim cListaInsertarD As New List(Of wsFactura.Direccion)
            Dim wsCliente As New wsFactura.Cliente
            ' Sized to every grid row, and each row fills one slot below whether or not its
            ' address cell is empty.
            Dim arrCorreos(dgCorreos.Rows.Count - 1) As wsFactura.Correo
            With wsCliente
                .RFC = txtRFC_CL.Text
                ' Identity fields come from Cliente_Actual, the client loaded for editing, and the
                ' remaining fields come from the form.
                .ClienteUnico = Cliente_Actual.ClienteUnico
                .NombreFiscal = txtNombre_CL.Text
                .CURP = txtCurp_CL.Text
                .Telefono = txtTelefono_CL.Text
                .ID = Cliente_Actual.ID
                .Tipo = Cliente_Actual.Tipo
                .Vales = chkVales.Checked
                .Comision = txtComision.Text
                .FechaNacimiento = txtFechaNacimiento_CL.Text
                .AutoridadIdentificacion = txtAutoridad_CL.Text
                .NumeroIdentificacion = txtNumeroIdentificacion_CL.Text
                .PaisNacionalidad = cmbPais_CL.SelectedValue
                .ActividadEconomica = cmbActividad_CL.SelectedValue
                .TipoIdentificacion = cmbTipoIdentificacion_CL.SelectedValue
                ' The radio buttons override the Tipo copied from Cliente_Actual, and if neither
                ' is checked the loaded type is kept.
                If RadioButton1.Checked Then .Tipo = 1
                If RadioButton2.Checked Then .Tipo = 2
                ' Type 2 stores blank surnames, which matches Diseno_Moral disabling the surname
                ' boxes.
                If .Tipo = 2 Then
                    .ApellidoMaterno = ""
                    .ApellidoPaterno = ""
                Else
                    .ApellidoMaterno = txtApMaterno_cl.Text
                    .ApellidoPaterno = txtApPaterno_cl.Text
                End If
                'Agregar las Zonas del Cliente
                Dim ZOnas As String = ""
                ' Each checked zone appends a fixed code plus a comma. The first check uses =
                ' rather than +=, but it runs first, so it simply starts the list.
                If chkNorte.Checked Then ZOnas = "ONO9507278T4,"
                If chkGolfo.Checked Then ZOnas += "ESA930602UV1,"
                If chkCentro.Checked Then ZOnas += "ESE930624B79,"
                If chkPeninsular.Checked Then ZOnas += "ESP0612185S9,"
                ' Trims the trailing comma. For example, with Norte and Centro checked,
                ' "ONO9507278T4,ESE930624B79," becomes "ONO9507278T4,ESE930624B79". With no zone
                ' checked, Zonas stays "".
                If ZOnas <> "" Then
                    ZOnas = ZOnas.Remove(ZOnas.Length - 1, 1)
                End If
                .Zonas = ZOnas
            End With
            ' The client is updated before its addresses and emails, which are stamped with
            ' wsCliente.ID.
            ws.ModificaCliente(wsCliente)
            ws.RegistrarMovimientos(_Usuario, "#501 Modifica Cliente", FConverts.ClasstoXML(Of wsFactura.Cliente)(wsCliente))
            Dim ArrInsertar(), ArrModificar() As wsFactura.Direccion
            Dim i As Integer
            ' Stops at Rows.Count - 2, so the grid's last row is treated as the blank entry row
            ' and never read.
            For i = 0 To dgDirecciones.Rows.Count - 2
                Dim Direc As New wsFactura.Direccion
                With Direc
                    ' An empty cell becomes "", or "0" for the house numbers and 0 for the city
                    ' and ID. Commas in the text fields are replaced with spaces.
                    .Calle = CStr(IIf(IsNothing(dgDirecciones.Rows(i).Cells(0).Value), "", dgDirecciones.Rows(i).Cells(0).Value)).Replace(",", " ")
                    .NoExterior = CStr(IIf(IsNothing(dgDirecciones.Rows(i).Cells(1).Value), "0", dgDirecciones.Rows(i).Cells(1).Value)).Replace(",", " ")
                    .NoInterior = CStr(IIf(IsNothing(dgDirecciones.Rows(i).Cells(2).Value), "0", dgDirecciones.Rows(i).Cells(2).Value)).Replace(",", " ")
                    .Colonia = CStr(IIf(IsNothing(dgDirecciones.Rows(i).Cells(3).Value), "", dgDirecciones.Rows(i).Cells(3).Value)).Replace(",", " ")
                    .CP = CStr(IIf(IsNothing(dgDirecciones.Rows(i).Cells(4).Value), "", dgDirecciones.Rows(i).Cells(4).Value)).Replace(",", " ")
                    .IdCiudad = IIf(IsNothing(dgDirecciones.Rows(i).Cells(5).Value), 0, dgDirecciones.Rows(i).Cells(5).Value)

                    .Cliente = wsCliente.ID
                    ' Column 8 holds the stored address ID, and 0 or an empty cell sends the row
                    ' to the insert list.
                    .ID = IIf(IsNothing(dgDirecciones.Rows(i).Cells(8).Value), 0, dgDirecciones.Rows(i).Cells(8).Value)
                End With
                ' For example, three rows with IDs 0, 12 and 15 give one address to insert and two
                ' to modify.
                If Direc.ID = 0 Then
                    cListaInsertarD.Add(Direc)
                Else
                    cListadirecciones.Add(Direc)
                End If
            Next
            Dim Index As Integer = 0
            ' With an empty list this becomes ReDim (-1), a zero-length array, so the Length
            ' checks below skip that service call.
            ReDim ArrInsertar(cListaInsertarD.Count - 1)
            For Each D1 As wsFactura.Direccion In cListaInsertarD
                ArrInsertar(Index) = D1
                Index += 1
            Next
            Index = 0
            ReDim ArrModificar(cListadirecciones.Count - 1)
            For Each D1 As wsFactura.Direccion In cListadirecciones
                ArrModificar(Index) = D1
                Index += 1
            Next
            If ArrInsertar.Length > 0 Then
                ws.AltaDireccion(ArrInsertar)
                ws.RegistrarMovimientos(_Usuario, "#501 Alta de Direccion", FConverts.ClasstoXML(Of wsFactura.Direccion())(ArrInsertar))
            End If
            If ArrModificar.Length > 0 Then
                ws.ModificaDireccion(ArrModificar)
                ws.RegistrarMovimientos(_Usuario, "#501 Modifica Direccion", FConverts.ClasstoXML(Of wsFactura.Direccion())(ArrModificar))
            End If

            i = 0
            ' Column 0 holds the stored email ID (0 for a new one) and column 1 the address. Both
            ' branches build the same Correo apart from the ID.
            For Each M As DataGridViewRow In dgCorreos.Rows
                Dim Mail As New wsFactura.Correo
                With Mail
                    If M.Cells(1).Value <> "" Then
                        If M.Cells(0).Value = 0 Then
                            .Correo1 = M.Cells(1).Value
                            .Cliente = wsCliente.ID
                            .ID = 0
                        Else
                            .Correo1 = M.Cells(1).Value
                            .Cliente = wsCliente.ID
                            .ID = M.Cells(0).Value
                        End If
                    End If
                End With
                arrCorreos(i) = Mail
                i += 1
            Next
            ' All slots are sent in a single call, new (ID 0) and existing alike.
            ws.ModificaCorreos(arrCorreos)
            ws.RegistrarMovimientos(_Usuario, "#501 Modifica Correos", FConverts.ClasstoXML(Of wsFactura.Correo())(arrCorreos))
            'Elimina Correos
            For Each cor As wsFactura.Correo In Correos_Actuales
                Dim Existe As Boolean = False
                For Each drCor As DataGridViewRow In dgCorreos.Rows
                    If drCor.Cells(0).Value = cor.ID Then
                        Existe = True
                        Exit For
                    End If
                Next
                If Existe = False Then
                    ws.EliminaCorreos(cor.ID)
                End If
            Next
            'Agregar Razones Sociales
            If ListaRazones.Count > 0 Then
                ' ListaRazones is copied into a String array, and the save is keyed by
                ' Cliente_Actual.RFC rather than the edited txtRFC_CL value.
                Dim arrRS(ListaRazones.Count - 1) As String
                For i = 0 To ListaRazones.Count - 1
                    arrRS(i) = ListaRazones(i)
                Next
                ws.GuardarRazonSocial(Cliente_Actual.RFC, arrRS)
                ws.RegistrarMovimientos(_Usuario, "#501 Alta de Razon Social", FConverts.ClasstoXML(Of String())(arrRS))
            End If
            ' The representative is saved only for the RadioButton2 type, and only when its name
            ' box is filled.
            If RadioButton2.Checked Then
                If txtNombre_Apo.Text <> "" Then
                    With Apoderado_Actual
                        .IDCliente = Cliente_Actual.ID
                        .Nombre = txtNombre_Apo.Text
                        .ApellidoP = txtApP_apo.Text
                        .ApellidoM = txtApM_apo.Text
                        .AutEmite = txtAut_apo.Text
                        .CURP = txtCurp_apo.Text
                        .RFC = txtRFC_apo.Text
                        .NombreIdent = cmbTipoIdentificacion_apo.SelectedValue
                        .NumeroIdent = txtNumID_apo.Text
                        ' The birth date is sent as yyyy-MM-dd text, for example "1980-03-07".
                        .FechaNac = Format(dtp_apo.Value, "yyyy-MM-dd")
                    End With
                    ' QuitaApoderado runs before AgregarApoderado, and both use the same client
                    ' ID.
                    ws.QuitaApoderado(Apoderado_Actual.IDCliente)
                    ws.AgregarApoderado(Apoderado_Actual)
                    ws.RegistrarMovimientos(_Usuario, "#501 Alta de Apoderado", FConverts.ClasstoXML(Of wsFactura.Apoderado)(Apoderado_Actual))
                End If
            End If
            RaiseEvent Mensaje("Cliente Guardado Correctamente")
        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Prepares the form for the RadioButton1 type. The RFC gets the "RFCFisica" rule, the surnames
    ''' are validated and enabled, and activities come from dtActividades. The representative panel
    ''' is hidden, and every representative box is removed from Validador without being re-added.
    ''' </summary>
    Private Sub Diseno_Fisica()
        With Validador
            ' Each control is removed from Validador before being re-added with the rule for this
            ' type.
            .QuitaControl_a_Validar(txtRFC_CL)
            .QuitaControl_a_Validar(txtApMaterno_cl)
            .QuitaControl_a_Validar(txtApPaterno_cl)
            .AgregarControl_a_Validar(txtRFC_CL, "RFCFisica")
            .AgregarControl_a_Validar(txtApMaterno_cl, "Apellidos")
            .AgregarControl_a_Validar(txtApPaterno_cl, "Apellidos")
            'Quitar Validaciones del Apoderado
            .QuitaControl_a_Validar(txtNombre_Apo)
            .QuitaControl_a_Validar(txtApM_apo)
            .QuitaControl_a_Validar(txtApP_apo)
            .QuitaControl_a_Validar(txtAut_apo)
            .QuitaControl_a_Validar(txtCurp_apo)
            .QuitaControl_a_Validar(txtNumID_apo)
            .QuitaControl_a_Validar(txtRFC_apo)
        End With
        ' Unchecks the other radio button explicitly, since the two types are switched in code.
        RadioButton2.Checked = False
        btnRazon.Enabled = False
        txtApPaterno_cl.Enabled = True
        txtApMaterno_cl.Enabled = True
        lblNombreCliente.Text = "Nombre:"
        lblFechaNac.Text = "Fecha Nacimiento:"
        cmbActividad_CL.DataSource = dtActividades
        cmbActividad_CL.DisplayMember = "NOMBRE"
        cmbActividad_CL.ValueMember = "ID"
        CollapsePanel5.Visible = False
    End Sub
    ''' <summary>
    ''' Mirrors Diseno_Fisica for the RadioButton2 type. The RFC uses "RFCMoral", the surnames are
    ''' disabled and not validated, the labels change to business name and founding date, and
    ''' activities come from dtGiros. The representative panel is shown and its boxes are validated.
    ''' </summary>
    Private Sub Diseno_Moral()
        With Validador
            .QuitaControl_a_Validar(txtRFC_CL)
            .AgregarControl_a_Validar(txtRFC_CL, "RFCMoral")
            .QuitaControl_a_Validar(txtApMaterno_cl)
            .QuitaControl_a_Validar(txtApPaterno_cl)
            'Quitar Validaciones del Apoderado Para agregarlas nuevamente
            .QuitaControl_a_Validar(txtNombre_Apo)
            .QuitaControl_a_Validar(txtApM_apo)
            .QuitaControl_a_Validar(txtApP_apo)
            .QuitaControl_a_Validar(txtAut_apo)
            .QuitaControl_a_Validar(txtCurp_apo)
            .QuitaControl_a_Validar(txtNumID_apo)
            .QuitaControl_a_Validar(txtRFC_apo)
            .AgregarControl_a_Validar(txtNombre_Apo, "Nombre")
            .AgregarControl_a_Validar(txtApM_apo, "Apellidos")
            .AgregarControl_a_Validar(txtApP_apo, "Apellidos")
            .AgregarControl_a_Validar(txtAut_apo, "Otros")
            .AgregarControl_a_Validar(txtCurp_apo, "CURP")
            .AgregarControl_a_Validar(txtNumID_apo, "Otros")
            ' The representative's RFC is checked with the person rule "RFCFisica", not the
            ' company rule.
            .AgregarControl_a_Validar(txtRFC_apo, "RFCFisica")

        End With
        RadioButton1.Checked = False
        btnRazon.Enabled = True
        txtApPaterno_cl.Enabled = False
        txtApMaterno_cl.Enabled = False
        lblNombreCliente.Text = "Razon Social:"
        lblFechaNac.Text = "Fecha Constitucion:"
        cmbActividad_CL.DataSource = dtGiros
        cmbActividad_CL.DisplayMember = "NOMBRE"
        cmbActividad_CL.ValueMember = "ID"
        CollapsePanel5.Visible = True
    End Sub

    ''' <summary>
    ''' Checks each stage in order and stops at the first failure, raising Mensaje with its text.
    ''' The stages are: form fields via Validador, at least one email, at least one address, email
    ''' formats, address fields, and finally the city and house numbers.
    ''' </summary>
    Public Function ValidarCliente() As Boolean
        ' Validar_al_Final is set only for the duration of the ValidarTodo call and is reset right
        ' after it.
        Validador.Validar_al_Final = True
        Validador.ValidarTodo()
        Validador.Validar_al_Final = False
        If Validador.HayErrores Then
            RaiseEvent Mensaje("Por favor verifique los campos marcados con error")
            Return False
        Else
            'Validar Solo un Correo

            If dgCorreos.Rows.Count - 1 = 0 Then
                RaiseEvent Mensaje("Debe Registrar por lo menos un Correo")
                Return False
            Else
                'Validamos Una Direccion
                If dgDirecciones.Rows.Count = 1 Then
                    RaiseEvent Mensaje("Debe Registrar por lo menos una Direccion")
                    Return False
                Else
                    'Validamos por Correo.
                    Dim ErrorMail, ErrorDirec As String
                    ErrorMail = ""
                    ' Every bad email is collected into a single message, one line each, before
                    ' the method returns.
                    For i = 0 To dgCorreos.Rows.Count - 2
                        Dim verificamail As Validaciones.ValidarDatos = Validaciones.clsValidacion.ValidarVariable(dgCorreos.Rows(i).Cells(1).Value, "Facturacion", "EMAIL")
                        If verificamail.ConError Then
                            ErrorMail &= "El correo " & dgCorreos.Rows(i).Cells(1).Value & " tiene Error Reviselo Por favor" & vbCrLf
                        End If
                    Next
                    If ErrorMail <> "" Then
                        RaiseEvent Mensaje(ErrorMail)
                        Return False
                    Else
                        'Validamos Direcciones
                        Dim EsID9999 As Boolean = False
                        ErrorDirec = ""
                        For i = 0 To dgDirecciones.Rows.Count - 2
                            ' Flags a row whose city (column 5) is 0 or whose exterior or interior
                            ' number is a single space. The flag is reported only when no field
                            ' errors were found. For example, two rows with valid fields, the
                            ' second with city 0, return False with the city message.
                            If dgDirecciones.Rows(i).Cells(5).Value = 0 Or dgDirecciones.Rows(i).Cells(1).Value = " " Or dgDirecciones.Rows(i).Cells(2).Value = " " Then EsID9999 = True
                            'Se Validaran las Direcciones
                            Dim verificaDir As Validaciones.ValidarDatos = Validaciones.clsValidacion.ValidarVariable(dgDirecciones.Rows(i).Cells(0).Value, "Facturacion", "CALLE")
                            If verificaDir.ConError Then
                                ErrorDirec &= "La Calle " & dgDirecciones.Rows(i).Cells(0).Value & " tiene Error Reviselo Por favor" & vbCrLf
                            End If
                            verificaDir = Validaciones.clsValidacion.ValidarVariable(dgDirecciones.Rows(i).Cells(1).Value, "Facturacion", "NoExt")
                            If verificaDir.ConError Then
                                ErrorDirec &= "El No Exterior " & dgDirecciones.Rows(i).Cells(1).Value & " tiene Error Reviselo Por favor" & vbCrLf
                            End If
                            verificaDir = Validaciones.clsValidacion.ValidarVariable(dgDirecciones.Rows(i).Cells(2).Value, "Facturacion", "NoInt")
                            If verificaDir.ConError Then
                                ErrorDirec &= "El No Interior " & dgDirecciones.Rows(i).Cells(2).Value & " tiene Error Reviselo Por favor" & vbCrLf
                            End If
                            verificaDir = Validaciones.clsValidacion.ValidarVariable(dgDirecciones.Rows(i).Cells(3).Value, "Facturacion", "Colonia")
                            If verificaDir.ConError Then
                                ErrorDirec &= "La Colonia " & dgDirecciones.Rows(i).Cells(3).Value & " tiene Error Reviselo Por favor" & vbCrLf
                            End If
                            verificaDir = Validaciones.clsValidacion.ValidarVariable(dgDirecciones.Rows(i).Cells(4).Value, "Facturacion", "CP")
                            If verificaDir.ConError Then
                                ErrorDirec &= "El Codigo Postal " & dgDirecciones.Rows(i).Cells(4).Value & " tiene Error Reviselo Por favor" & vbCrLf
                            End If
                        Next
                        If ErrorDirec <> "" Then
                            RaiseEvent Mensaje(ErrorDirec)
                            Return False
                        Else
                            If EsID9999 Then
                                RaiseEvent Mensaje("Revise las Direcciones del cliente, no pueden quedar ID Ciudad en 0, Campos Vacios")
                                Return False
                            Else
                                Return True
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Puts the control in new-client mode with RadioButton1 checked by default. NuevoCliente is
    ''' set before Limpiar1 runs, and the Nuevo event is raised last.
    ''' </summary>
    Public Overloads Sub EstadoNuevo1()
        Habilita()
        chkVales.Checked = False
        RadioButton1.Checked = True 'Poner Por default el Check de Persona Fisica
        NuevoCliente = True
        Limpiar1()
        RaiseEvent Nuevo()
    End Sub

    ''' <summary>
    ''' Calls Habilita and then raises Consultar, without clearing any fields.
    ''' </summary>
    Public Overloads Sub EstadoConsultaCl()
        Habilita()
        RaiseEvent Consultar()
    End Sub

#End Region

End Class
