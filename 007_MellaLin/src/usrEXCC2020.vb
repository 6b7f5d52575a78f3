''' <summary>
''' EXCC2020 Notas de crédito: una nota de crédito sobre una factura del cliente. Nuevo toma la serie y el
''' folio de la nota; Facturar pasa las validaciones, guarda encabezado, detalle y movimiento, genera el
''' documento (wsWelridor) y baja su XML y PDF del portal de documentos. Cliente, filial, tipo de nota y
''' notas anteriores se eligen en frmCatalogo.
''' </summary>
Public Class usrEXCC2020

    Public Event Mensaje(ByVal texto As String)

    ''' <summary>Serie y folio de la nota en curso (0 = sin folio: falta Nuevo).</summary>
    Public Property strLetraNota As String = ""
    Public Property intFolioNota As Integer
    Public Property Estaciones As DataTable
    Public Property Usuario As String = ""

    Private _EstacionesCargadas As Boolean
    ''' <summary>Con True llena las estaciones (las de Estaciones; sin tabla, las del usuario en wsFactura).</summary>
    Public Property EstacionesCargadas As Boolean
        Get
            Return _EstacionesCargadas
        End Get
        Set(ByVal value As Boolean)
            _EstacionesCargadas = value
            If Not value Then Exit Property
            If Estaciones Is Nothing Then Estaciones = ConvertToDataTable(wsFac.ListaEstaciones_Desktop(Usuario))
            cmbEstacion.DataSource = Estaciones
            cmbEstacion.DisplayMember = "NombreEstacion"
            cmbEstacion.ValueMember = "NoEstacion"
        End Set
    End Property

    ' La factura encontrada con Buscar y la nota generada por Validacion_GeneraDocumento.
    Private Factura As wsWelridor.clsqryEXCC2020_FacturasEnc
    Private NotaGenerada As Boolean

    Public Sub New()
        InitializeComponent()
        cmbFormaPago.Items.AddRange(New Object() {"Efectivo", "Cheque", "Transferencia", "Tarjeta"})
    End Sub

    Private ReadOnly Property Estacion As Integer
        Get
            Return CInt(Val(cmbEstacion.SelectedValue))
        End Get
    End Property

    ''' <summary>La empresa y la zona de la estación elegida.</summary>
    Private Sub CargaEmpresa()
        empresa = wsFac.ObtieneEmpresa(Estacion)
        zona = empresa.IntZona
    End Sub

    ''' <summary>Deja la pantalla lista para una nota nueva.</summary>
    Public Sub inicio_EXCC2020()
        Cliente = "" : NombreCliente = "" : Filial = "" : NombreFilial = "" : Sucursal = "" : NombreSucursal = ""
        TipoNota = "" : NombreTipoNota = "" : intDepto = 0
        For Each t In New TextBox() {txtCliente, txtNombreCliente, txtFilial, txtNombreFilial, txtLetraFactura, txtFactura, txtTipoNota, txtNombreTipoNota, txtConcepto, txtImporte, txtCuentaPago}
            t.Text = ""
        Next
        cmbFormaPago.SelectedIndex = -1
        dtpFecha.Value = Today
        lblFactura.Text = ""
        Factura = Nothing
        strLetraNota = "" : intFolioNota = 0 : NotaGenerada = False
        lblNota.Text = "-"
        If EstacionesCargadas Then CargaEmpresa()
    End Sub

    ''' <summary>
    ''' Sin nota generada toma de wsWelridor la serie y el siguiente folio de nota de la zona; con la nota ya
    ''' generada baja su XML y su PDF del portal (frmCatalogo.Extraer_Nota) y muestra el PDF.
    ''' </summary>
    Public Function Extraer_Nota() As Boolean
        Try
            CargaEmpresa()
            If Not NotaGenerada Then
                Dim folio = ws.qryEXCC2020_LetraFolio_NotaCredito(zona)
                If folio.Length = 0 Then
                    RaiseEvent Mensaje("No hay folio de notas de crédito para la zona " & zona)
                    Return False
                End If
                strLetraNota = folio(0).strLetraFolio
                intFolioNota = CInt(folio(0).dblFolio) + 1
                lblNota.Text = strLetraNota & "-" & intFolioNota
                Return True
            End If
            serieNota = strLetraNota
            NumeroNota = CStr(intFolioNota)
            Using cat As New frmCatalogo
                AddHandler cat.Mensaje, AddressOf Catalogo_Mensaje
                Return cat.Extraer_Nota()
            End Using
        Catch ex As Exception
            RaiseEvent Mensaje(ex.Message)
            Return False
        End Try
    End Function

    Private Sub Catalogo_Mensaje(ByVal texto As String)
        RaiseEvent Mensaje(texto)
    End Sub

    ''' <summary>Abre frmCatalogo en el modo dado y espera la elección.</summary>
    Private Sub AbreCatalogo(ByVal modo As String)
        CargaEmpresa()
        formulario_origen = modo
        Using cat As New frmCatalogo
            AddHandler cat.Mensaje, AddressOf Catalogo_Mensaje
            cat.ShowDialog(Me)
        End Using
    End Sub

    Private Sub btnCliente_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCliente.Click
        AbreCatalogo("Cliente")
        txtCliente.Text = Cliente
        txtNombreCliente.Text = NombreCliente
    End Sub

    Private Sub btnFilial_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFilial.Click
        If Cliente = "" Then RaiseEvent Mensaje("Seleccione el cliente") : Exit Sub
        AbreCatalogo("Filial")
        txtFilial.Text = Filial
        txtNombreFilial.Text = NombreFilial & If(NombreSucursal = "", "", " / " & NombreSucursal)
    End Sub

    Private Sub btnTipoNota_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTipoNota.Click
        AbreCatalogo("TipoNota")
        txtTipoNota.Text = TipoNota
        txtNombreTipoNota.Text = NombreTipoNota
    End Sub

    ''' <summary>Las notas anteriores del cliente en la serie; al elegir una se bajan su XML y PDF.</summary>
    Private Sub btnNotas_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNotas.Click
        If Cliente = "" Then RaiseEvent Mensaje("Seleccione el cliente") : Exit Sub
        CargaEmpresa()
        serieNota = ws.qryEXCC2020_LetraFolio_NotaCredito(zona).Select(Function(f) f.strLetraFolio).FirstOrDefault()
        AbreCatalogo("Notas")
    End Sub

    ''' <summary>Busca la factura (serie y número) del cliente y filial elegidos.</summary>
    Private Sub btnFactura_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFactura.Click
        Factura = Nothing
        lblFactura.Text = ""
        If Cliente = "" Then RaiseEvent Mensaje("Seleccione el cliente") : Exit Sub
        CargaEmpresa()
        Dim f = ws.qryEXCC2020_FacturasEnc(zona, txtLetraFactura.Text, txtFactura.Text, CInt(Cliente), CInt(Val(Sucursal)), CInt(Val(Filial)))
        If f.Length = 0 Then RaiseEvent Mensaje("No se encontró la factura") : Exit Sub
        Factura = f(0)
        lblFactura.Text = String.Format("Fecha {0:d}  Total {1:N2}  Saldo {2:N2}", Factura.datFecha, Factura.dblTotal, Factura.dblSaldo)
    End Sub

    Private ReadOnly Property Importe As Decimal
        Get
            Return CDec(Val(txtImporte.Text))
        End Get
    End Property

    Public Function Validacion_FormaPago() As Boolean
        If cmbFormaPago.SelectedIndex >= 0 Then Return True
        RaiseEvent Mensaje("Seleccione la forma de pago")
        Return False
    End Function

    Public Function Validacion_CuentaPago() As Boolean
        If txtCuentaPago.Text.Trim <> "" Then Return True
        RaiseEvent Mensaje("Capture la cuenta de pago")
        Return False
    End Function

    ''' <summary>La nota lleva cliente, tipo de nota, la factura encontrada y un importe mayor a 0 y no mayor a su saldo.</summary>
    Public Function Validacion_Detalle() As Boolean
        If Cliente = "" OrElse TipoNota = "" OrElse Factura Is Nothing Then
            RaiseEvent Mensaje("Capture cliente, factura y tipo de nota")
            Return False
        End If
        If Importe <= 0 OrElse Importe > Factura.dblSaldo Then
            RaiseEvent Mensaje("El importe debe ser mayor a 0 y no mayor al saldo de la factura")
            Return False
        End If
        Return True
    End Function

    ''' <summary>La nota debe tener folio (Nuevo) y no estar registrada todavía.</summary>
    Public Function Validacion_ExisteNota() As Boolean
        If intFolioNota = 0 Then
            RaiseEvent Mensaje("Presione Nuevo para tomar el folio de la nota")
            Return False
        End If
        Dim r = ws.qryEXCC2020_ValidacionRegistro(zona, strLetraNota, CStr(intFolioNota), CStr(Estacion))
        If r.Length > 0 AndAlso r(0).intRegistros > 0 Then
            RaiseEvent Mensaje("La nota " & strLetraNota & "-" & intFolioNota & " ya existe")
            Return False
        End If
        Return True
    End Function

    ''' <summary>La fecha de la nota no puede ser anterior a la de la factura ni posterior a hoy.</summary>
    Public Function Validacion_FechaNota() As Boolean
        If dtpFecha.Value.Date >= Factura.datFecha.Date AndAlso dtpFecha.Value.Date <= Today Then Return True
        RaiseEvent Mensaje("La fecha de la nota debe estar entre la fecha de la factura y hoy")
        Return False
    End Function

    Private ReadOnly Property Subtotal As Decimal
        Get
            Return Math.Round(Importe / (1 + empresa.IVA), 2)
        End Get
    End Property

    Private Function Registro(ByVal r() As wsWelridor.clsqryEXCC2020_ValidacionRegistro, ByVal paso As String) As Boolean
        If r.Length > 0 AndAlso r(0).intRegistros > 0 Then Return True
        RaiseEvent Mensaje("No se pudo " & paso & If(r.Length > 0 AndAlso r(0).strMensaje <> "", ": " & r(0).strMensaje, ""))
        Return False
    End Function

    Public Function Validacion_GuardaEncabezado() As Boolean
        Return Registro(ws.qryEXCC2020_GuardaEncabezado(zona, intFolioNota, Estacion, CInt(Cliente), CInt(Val(Sucursal)), CInt(Val(Filial)), CInt(Factura.dblFactura), dtpFecha.Value.Date,
                                                         CInt(TipoNota), txtConcepto.Text, Subtotal, Importe - Subtotal, Importe, Format(Importe, "0.00") & " M.N.", Usuario, Environment.MachineName, 0, Factura.strLetraFolio, ""),
                        "guardar el encabezado")
    End Function

    Public Function Validacion_GuardaDetalle() As Boolean
        Return Registro(ws.qryEXCC2020_GuardaDetalle(zona, intFolioNota, Estacion, CInt(TipoNota), 1, 1, 0, Subtotal, empresa.IVA * 100, Importe - Subtotal, strLetraNota, Factura.dblFactura),
                        "guardar el detalle")
    End Function

    ''' <summary>El abono de la nota a la factura en la cuenta del cliente.</summary>
    Public Function Validacion_GuardaMovimiento() As Boolean
        Return Registro(ws.qryEXCC2020_GuardaMovimientosDetalle(zona, intFolioNota, 1, empresa.NoEmpresa, Estacion, CInt(Cliente), CInt(Val(Sucursal)), CInt(Val(Filial)), "A", Importe, dtpFecha.Value.Date,
                                                                intFolioNota, 1, cmbFormaPago.Text, txtCuentaPago.Text, Factura.strLetraFolio, CInt(Factura.dblFactura), 1, "NC", strLetraNota, Usuario, Environment.MachineName),
                        "generar el movimiento")
    End Function

    Public Function Validacion_GeneraDocumento() As Boolean
        NotaGenerada = Registro(ws.qryEXCC2020_Layout_NotasCred(zona, intFolioNota, strLetraNota, Estacion), "generar el documento")
        Return NotaGenerada
    End Function

    Private Sub cmbEstacion_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cmbEstacion.SelectionChangeCommitted
        inicio_EXCC2020()
    End Sub

End Class
