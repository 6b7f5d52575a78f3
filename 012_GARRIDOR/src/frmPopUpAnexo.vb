' Edits one client annex record in a dialog and stores it through the wsFactura web service. The
' caller sets Anexo to load an existing record into the controls, or sets Cliente to put a client
' ID on the default empty record. Anexo replaces the whole object, so Cliente must be set after
' Anexo when both are used. Guardar copies the controls back into that shared object, replaces the
' stored record with it and closes with OK. Cancelar closes with Cancel and saves nothing.
Imports RG.Controls.ModGeneral
Public Class frmPopUpAnexo

    ''' <summary>
    ''' Starts as a new empty record so that Cliente can be set without Anexo.
    ''' </summary>
    Private Anexo_Actual As New wsFactura.ClienteAnexo
    Private ws As New wsFactura.wsFactura
    ''' <summary>
    ''' Stays True for a new record so that its picker date is saved; it is cleared only when a
    ''' stored date cannot be shown.
    ''' </summary>
    Private FechaValida As Boolean = True

    Private Sub frm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Hides home, print, minimize and close, and leaves Save and Cancel as the bar's only
        ' enabled buttons.
        With Me.CtrBarraMenus1
            .ColorFondo = Fondo.Blanco
            .ColorLtras = ColorLetras.Negro
            .Icono = My.Resources.invoice
            .Titulo = "Anexo"
            .BotonMas = False
            .BotonConsultar = False
            .BotonEditar = False
            .BotonNuevo = False
            .BotonGuardar = True
            .BotonCancelar = True
            .BotonAceptar = False
            .HomeVisible = False
            .ImprimirVisible = False
            .MinimizarVisible = False
            .CerrarVisible = False
        End With
    End Sub

    Public WriteOnly Property Cliente() As Integer
        Set(ByVal value As Integer)
            Anexo_Actual.IDCliente = value
        End Set
    End Property

    Public WriteOnly Property Anexo() As wsFactura.ClienteAnexo
        Set(ByVal value As wsFactura.ClienteAnexo)
            Anexo_Actual = value
            With Anexo_Actual
                Me.cmbTipo.Text = .TipoPersona
                Me.txtPais.Text = .PaisNac
                Me.txtNacionalidad.Text = .Nacionalidad
                Me.txtAut.Text = .AutEmite
                Me.txtAct.Text = .Actividad
                Me.chkResidente.Checked = .ResidenteTemp
                Me.txtNombreID.Text = .NombreIdent
                Me.txtNumID.Text = .NumeroIdent
                Try
                    ' The picker throws when a value falls outside MinDate and MaxDate, such as an
                    ' unset date, and the picker then keeps its current value; the stored date is
                    ' then saved back unless the picker is changed.
                    Me.dtpFecha.Value = .FecNacCon
                    FechaValida = True
                Catch ex As Exception
                    FechaValida = False
                End Try

            End With
        End Set
    End Property

    Private Sub dtpFecha_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpFecha.ValueChanged
        ' A user edit means the picker now holds a date to save, even after a failed load.
        FechaValida = True
    End Sub

    Private Sub CtrBarraMenus1_Cancelar() Handles CtrBarraMenus1.Cancelar
        MyBase.DialogResult = Windows.Forms.DialogResult.Cancel
        MyBase.Close()
    End Sub

    Private Sub CtrBarraMenus1_Guardar() Handles CtrBarraMenus1.Guardar
        With Me.Anexo_Actual
            .TipoPersona = Me.cmbTipo.Text
            .PaisNac = Me.txtPais.Text
            .Nacionalidad = Me.txtNacionalidad.Text
            .AutEmite = Me.txtAut.Text
            .Actividad = Me.txtAct.Text
            .ResidenteTemp = Me.chkResidente.Checked
            .NombreIdent = Me.txtNombreID.Text
            .NumeroIdent = Me.txtNumID.Text
            ' The round trip through a yyyy-MM-dd string drops the time of day, so the saved date
            ' falls at midnight.
            If FechaValida Then .FecNacCon = CDate(Format(Me.dtpFecha.Value, "yyyy-MM-dd"))
        End With
        ' The old record is removed before the new one is added; if AgregarAnexo throws, the
        ' stored record is put back and the form stays open.
        Dim Anterior As wsFactura.ClienteAnexo = ws.ObtenerAnexo(Anexo_Actual.IDCliente)
        ws.QuitaAnexo(Anexo_Actual.IDCliente)
        Try
            ws.AgregarAnexo(Anexo_Actual)
        Catch
            ws.AgregarAnexo(Anterior)
            Throw
        End Try
        ' Reached only after AgregarAnexo succeeds, so OK tells the caller that the new record is
        ' stored.
        MyBase.DialogResult = Windows.Forms.DialogResult.OK
        MyBase.Close()
    End Sub
End Class
