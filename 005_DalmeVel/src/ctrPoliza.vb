''' <summary>
''' The Polizas tab: a station and a day for the fuel-sales capture (frmCapturaCombustible), and the
''' account-type catalogue (frmCatalogo), whose choice it shows.
''' </summary>
Public Class ctrPoliza
    Inherits UserControl

    ''' <summary>
    ''' DropDownList stops free text, so the user can only pick one of the bound stations.
    ''' </summary>
    Friend WithEvents cmbEstacion As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 400}
    Friend WithEvents dtFecha As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 140}
    Friend WithEvents btnCombustible As New Button With {.Text = "Captura de combustible", .AutoSize = True}
    Friend WithEvents btnTiposCuentas As New Button With {.Text = "Tipos de cuenta", .AutoSize = True}
    Friend lblCuenta As New Label With {.AutoSize = True}

    Public Sub New()
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(10)}
        panel.Controls.AddRange(New Control() {New Label With {.Text = "Estacion:", .AutoSize = True}, cmbEstacion,
                                               New Label With {.Text = "Fecha:", .AutoSize = True}, dtFecha,
                                               btnCombustible, btnTiposCuentas, lblCuenta})
        Controls.Add(panel)
    End Sub

    ''' <summary>The stations, columns ID and NOMBRE.</summary>
    Public WriteOnly Property DatosEstaciones As DataTable
        Set(value As DataTable)
            ' The table must have ID and NOMBRE columns; frmFacturasE passes its own copy so this
            ' list moves apart from its other station lists.
            cmbEstacion.DataSource = value
            cmbEstacion.DisplayMember = "NOMBRE"
            cmbEstacion.ValueMember = "ID"
        End Set
    End Property

    Private Sub btnCombustible_Click(sender As Object, e As EventArgs) Handles btnCombustible.Click
        ' frmCapturaCombustible gets its station and day only through these module globals, so
        ' both are set before the form is created; SelectedValue is the ID column's value
        ' converted to Integer.
        intEstacion = cmbEstacion.SelectedValue
        ' .Date drops the time, so 10:45 on a day becomes midnight of that day.
        fechaPoliza = dtFecha.Value.Date
        Using f As New frmCapturaCombustible
            f.ShowDialog()
        End Using
    End Sub

    Private Sub btnTiposCuentas_Click(sender As Object, e As EventArgs) Handles btnTiposCuentas.Click
        formulario_origen = "TiposCuentas"
        ' Cleared first so a catalogue closed with no choice leaves CatalogoTipoCuenta empty and
        ' the label unchanged.
        CatalogoTipoCuenta = "" : CatalogoNombre = "" : CatalogoCuenta = "" : strEditablepoliza = ""
        Using f As New frmCatalogo
            f.ShowDialog()
        End Using
        ' E.g. type A, name Caja, account 1101 shows "A - Caja (1101)".
        If CatalogoTipoCuenta <> "" Then lblCuenta.Text = CatalogoTipoCuenta & " - " & CatalogoNombre & " (" & CatalogoCuenta & ")"
    End Sub
End Class
