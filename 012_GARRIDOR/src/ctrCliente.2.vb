' Collects the data typed into this client control and sends it to the wsFactura web service to
' register a new client. The constructor prepares the layout and the validator. Inicio binds the
' lookup combos to DataTables that the host must assign first. GuardarCliente reads the text
' boxes, check boxes and the address and email grids into service objects, and sends the client,
' first address and first email in one AltaCliente call. Only when that result code is 0 are the
' extra addresses, emails, business names and legal representative saved under the returned
' number, and each write is followed by a RegistrarMovimientos log entry.
Imports Validaciones
Imports RG.Functions

Partial Public Class ctrCliente
    Inherits System.Windows.Forms.UserControl

#Region "Variables de Acceso"

    Public Property ws As wsFactura.wsFactura
    Public Property PermisoAgregarCliente As Boolean
    Public Property PermisoBuscarCliente As Boolean
    Public Property HabilitaDatosCliente As Boolean
    Public Property HabilitaDatosVales As Boolean
    Public Property HabilitaOtros As Boolean
    Public Property HabilitaDirecciones As Boolean
    Public Property HabilitaApoderado As Boolean
    Public Property HabilitaPrincipal As Boolean
    Public Property HabilitaRazones As Boolean

    Public Property dtActividades As DataTable
    Public Property dtGiros As DataTable
    Public Property dtCiudades As DataTable
    Public Property dtTiposIdentificacion As DataTable
    Public Property dtPaises As DataTable
    Public Validador As New ctrValidador
    ''' <summary>
    ''' Business names gathered elsewhere in the control; GuardarCliente copies them to an array and
    ''' saves them under the client's RFC after a successful AltaCliente.
    ''' </summary>
    Public ListaRazones As New List(Of String)
    ''' <summary>
    ''' Write-only; the value is kept in _Usuario and sent as the user on every RegistrarMovimientos
    ''' log entry.
    ''' </summary>
    Public WriteOnly Property Usuario As String
        Set(ByVal value As String)
            _Usuario = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning an RFC runs BuscaClienteCL in RFC mode straight away, so setting this property
    ''' triggers a search instead of storing the value.
    ''' </summary>
    Public WriteOnly Property RFCSeleccionado As String
        Set(ByVal value As String)
            BuscaClienteCL(value, TipoBusqueda.RFC)
        End Set
    End Property

#End Region

    Public Sub New()
        InitializeComponent()
        Diseno()
        ' The validator is set to module Facturacion and to validate field by field rather than at
        ' the end, before AgregaValidaciones registers the rules.
        With Validador
            .Modulo = "Facturacion"
            .Validar_al_Final = False
        End With
        AgregaValidaciones()
    End Sub

    ''' <summary>
    ''' dtTiposIdentificacion and dtPaises must be assigned before Inicio. Both identification
    ''' combos use the same table, with NOMBRE shown and ID as the value, and the control is shown
    ''' last.
    ''' </summary>
    Public Sub Inicio()
        DesHabilita()

        cmbTipoIdentificacion_CL.DataSource = dtTiposIdentificacion
        cmbTipoIdentificacion_CL.DisplayMember = "NOMBRE"
        cmbTipoIdentificacion_CL.ValueMember = "ID"

        cmbTipoIdentificacion_apo.DataSource = dtTiposIdentificacion
        cmbTipoIdentificacion_apo.DisplayMember = "NOMBRE"
        cmbTipoIdentificacion_apo.ValueMember = "ID"

        cmbPais_CL.DataSource = dtPaises
        cmbPais_CL.DisplayMember = "NOMBRE"
        cmbPais_CL.ValueMember = "ID"
        Me.Show()
    End Sub

    ''' <summary>
    ''' Returns the control to its starting state: disabled, not in new-client mode, and with its
    ''' fields cleared.
    ''' </summary>
    Public Sub EstadoInicio1()
        DesHabilita()
        NuevoCliente = False
        Limpiar1()

    End Sub
    Public Sub GuardarCliente()

        Dim NCliente As New wsFactura.Cliente
        With NCliente
            .RFC = txtRFC_CL.Text
            .NombreFiscal = txtNombre_CL.Text
            .CURP = txtCurp_CL.Text
            .Telefono = txtTelefono_CL.Text
            ' Tipo starts at 1 and the radio buttons below override it; when neither is checked it
            ' stays 1.
            .Tipo = 1 ' Modificación MODELO
            .Vales = chkVales.Checked
            .Comision = txtComision.Text
            .FechaNacimiento = txtFechaNacimiento_CL.Text
            .AutoridadIdentificacion = txtAutoridad_CL.Text
            .NumeroIdentificacion = txtNumeroIdentificacion_CL.Text
            .PaisNacionalidad = cmbPais_CL.SelectedValue
            .ActividadEconomica = cmbActividad_CL.SelectedValue
            .TipoIdentificacion = cmbTipoIdentificacion_CL.SelectedValue
            If RadioButton1.Checked Then
                .Tipo = 1
            End If
            If RadioButton2.Checked Then
                .Tipo = 2
            End If
            ' Type 2 clients carry no surnames, so both are sent empty whatever the boxes hold.
            If .Tipo = 2 Then
                .ApellidoMaterno = ""
                .ApellidoPaterno = ""
            Else
                .ApellidoMaterno = txtApMaterno_cl.Text
                .ApellidoPaterno = txtApPaterno_cl.Text
            End If


            ' Each checked zone adds a fixed code followed by a comma, then the trailing comma is
            ' cut. For example, Norte and Centro checked give two codes separated by one comma,
            ' and none checked gives an empty string.
            Dim Zonas As String = ""

            If chkNorte.Checked Then Zonas &= "ONO9507278T4,"
            If chkGolfo.Checked Then Zonas &= "ESA930602UV1,"
            If chkCentro.Checked Then Zonas &= "ESE930624B79,"
            If chkPeninsular.Checked Then Zonas &= "ESP0612185S9,"
            If Zonas <> "" Then Zonas = Zonas.Remove(Zonas.Length - 1, 1)
            .Zonas = Zonas

        End With

        Dim NumeroFactura As Integer
        Dim NDireccion As New wsFactura.Direccion

        ' The first grid row becomes the main address sent with the client, so it must exist.
        ' Empty cells default to an empty string, "0" for the street numbers and 0 for the city
        ' id, and commas in text are turned into spaces.
        With NDireccion
            .Calle = CStr(IIf(IsNothing(dgDirecciones.Rows(0).Cells(0).Value), "", dgDirecciones.Rows(0).Cells(0).Value)).Replace(",", " ")
            .NoExterior = CStr(IIf(IsNothing(dgDirecciones.Rows(0).Cells(1).Value), "0", dgDirecciones.Rows(0).Cells(1).Value)).Replace(",", " ")
            .NoInterior = CStr(IIf(IsNothing(dgDirecciones.Rows(0).Cells(2).Value), "0", dgDirecciones.Rows(0).Cells(2).Value)).Replace(",", " ")
            .Colonia = CStr(IIf(IsNothing(dgDirecciones.Rows(0).Cells(3).Value), "", dgDirecciones.Rows(0).Cells(3).Value)).Replace(",", " ")
            .CP = CStr(IIf(IsNothing(dgDirecciones.Rows(0).Cells(4).Value), "", dgDirecciones.Rows(0).Cells(4).Value)).Replace(",", " ")
            .IdCiudad = IIf(IsNothing(dgDirecciones.Rows(0).Cells(5).Value), 0, dgDirecciones.Rows(0).Cells(5).Value)
        End With

        Dim NCorreo As New wsFactura.Correo
        With NCorreo
            ' Only the second column of the first email row is sent here.
            .Correo1 = dgCorreos.Rows(0).Cells(1).Value
        End With

        Dim r As New wsFactura.Resultado
        r = ws.AltaCliente(NCliente, NDireccion, NCorreo)

        ' These three log entries are written before the result is checked, so they are recorded
        ' whether or not AltaCliente succeeded.
        ws.RegistrarMovimientos(_Usuario, "#500 Alta de Cliente", FConverts.ClasstoXML(Of wsFactura.Cliente)(NCliente))
        ws.RegistrarMovimientos(_Usuario, "#500 Alta de Direccion", FConverts.ClasstoXML(Of wsFactura.Direccion)(NDireccion))
        ws.RegistrarMovimientos(_Usuario, "#500 Alta de Correo", FConverts.ClasstoXML(Of wsFactura.Correo)(NCorreo))

        ' A code of 0 means success; NoFactura then carries the new client's id, which is used as
        ' the owner of every record saved below.
        If r.Codigo = 0 Then
            NumeroFactura = CInt(r.NoFactura)
            NCliente.ID = r.NoFactura
            ' Extra addresses start at row 1 and stop before the last row; with 4 rows the array
            ' holds 2 entries, filled from rows 1 and 2.
            If dgDirecciones.Rows.Count > 2 Then
                Dim NDirecciones(dgDirecciones.Rows.Count - 3) As wsFactura.Direccion

                For i As Integer = 1 To dgDirecciones.Rows.Count - 2

                    Dim Ndir As New wsFactura.Direccion

                    With Ndir
                        .Calle = CStr(IIf(IsNothing(dgDirecciones.Rows(i).Cells(0).Value), "", dgDirecciones.Rows(i).Cells(0).Value)).Replace(",", " ")
                        .NoExterior = CStr(IIf(IsNothing(dgDirecciones.Rows(i).Cells(1).Value), "0", dgDirecciones.Rows(i).Cells(1).Value)).Replace(",", " ")
                        .NoInterior = CStr(IIf(IsNothing(dgDirecciones.Rows(i).Cells(2).Value), "0", dgDirecciones.Rows(i).Cells(2).Value)).Replace(",", " ")
                        .Colonia = CStr(IIf(IsNothing(dgDirecciones.Rows(i).Cells(3).Value), "", dgDirecciones.Rows(i).Cells(3).Value)).Replace(",", " ")
                        .CP = CStr(IIf(IsNothing(dgDirecciones.Rows(i).Cells(4).Value), "", dgDirecciones.Rows(i).Cells(4).Value)).Replace(",", " ")
                        .IdCiudad = IIf(IsNothing(dgDirecciones.Rows(i).Cells(5).Value), 0, dgDirecciones.Rows(i).Cells(5).Value)
                        .Cliente = NCliente.ID
                    End With
                    NDirecciones(i - 1) = Ndir
                Next

                ws.AltaDireccion(NDirecciones)
                ws.RegistrarMovimientos(_Usuario, "#500 Alta de Direccion", FConverts.ClasstoXML(Of wsFactura.Direccion())(NDirecciones))
            End If


            ' Unlike the address loop, the email loop reaches the last row. With 3 rows the array
            ' has 2 slots filled from rows 1 and 2, and a row with an empty email leaves its slot
            ' Nothing.
            If dgCorreos.Rows.Count > 1 Then
                Dim NCorreos(dgCorreos.Rows.Count - 2) As wsFactura.Correo

                For i As Integer = 1 To dgCorreos.Rows.Count - 1

                    If dgCorreos.Rows(i).Cells(1).Value <> "" Then

                        Dim Ncor As New wsFactura.Correo
                        With Ncor
                            .Correo1 = dgCorreos.Rows(i).Cells(1).Value
                            .Cliente = NCliente.ID
                        End With
                        NCorreos(i - 1) = Ncor
                    End If
                Next

                ws.AltaCorreo(NCorreos)
                ws.RegistrarMovimientos(_Usuario, "#500 Alta de Correo", FConverts.ClasstoXML(Of wsFactura.Correo())(NCorreos))
            End If


            'Alta de razon social-------------------------------------------------------------------------------------------------
            If ListaRazones.Count > 0 Then
                Dim Razones(ListaRazones.Count - 1) As String

                For a As Integer = 0 To ListaRazones.Count - 1

                    Razones(a) = ListaRazones.Item(a)

                Next

                ' Business names are keyed by the client's RFC, not by the id returned from
                ' AltaCliente.
                ws.GuardarRazonSocial(NCliente.RFC, Razones)
                ws.RegistrarMovimientos(_Usuario, "#500 Alta de Razon Social", FConverts.ClasstoXML(Of String())(Razones))
            End If
            'Alta de razon social-------------------------------------------------------------------------------------------------

            'Alta de Apoderado
            If RadioButton2.Checked Then
                ' A representative is only saved for type 2 clients with a non-empty name;
                ' Apoderado_Actual is replaced with a fresh object either way.
                Apoderado_Actual = New wsFactura.Apoderado
                If txtNombre_Apo.Text <> "" Then
                    With Apoderado_Actual
                        .IDCliente = r.NoFactura
                        .Nombre = txtNombre_Apo.Text
                        .ApellidoP = txtApP_apo.Text
                        .ApellidoM = txtApM_apo.Text
                        .AutEmite = txtAut_apo.Text
                        .CURP = txtCurp_apo.Text
                        .RFC = txtRFC_apo.Text
                        .NombreIdent = cmbTipoIdentificacion_apo.SelectedValue
                        .NumeroIdent = txtNumID_apo.Text
                        ' The birth date is sent as text in year-month-day form.
                        .FechaNac = Format(dtp_apo.Value, "yyyy-MM-dd")
                    End With
                    ws.AgregarApoderado(Apoderado_Actual)
                    ws.RegistrarMovimientos(_Usuario, "#500 Alta de Apoderado", FConverts.ClasstoXML(Of wsFactura.Apoderado)(Apoderado_Actual))
                End If
            End If

            RaiseEvent Mensaje("Cliente Guardado Correctamente")

        Else
            ' On failure nothing beyond the first three log entries is saved, and the host
            ' receives the service message together with the exception text.
            RaiseEvent Mensaje(r.Mensaje + " Excepcion:" + r.Excepcion)
        End If


    End Sub

End Class
