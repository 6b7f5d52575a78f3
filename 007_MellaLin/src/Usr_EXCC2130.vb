''' <summary>
''' EXCC2130 Póliza de cobranza: los movimientos de cobranza de una estación en un rango de fechas
''' (wsWelridor qryEXCC2130_Sel_Poliza), que frmPrincipal imprime con Imprimir.
''' </summary>
Public Class Usr_EXCC2130

    Private _Estaciones As DataTable

    ''' <summary>Los datos de la última consulta (para Imprimir).</summary>
    Public Property Datos As DataTable
    ''' <summary>True cuando la última consulta trajo renglones.</summary>
    Public Property Puedo_imprimir As Boolean

    ''' <summary>Las estaciones (NoEstacion, NombreEstacion); sin tabla se piden a wsFactura.</summary>
    Public Property Estaciones As DataTable
        Get
            Return _Estaciones
        End Get
        Set(ByVal value As DataTable)
            _Estaciones = If(value, ConvertToDataTable(wsFac.ListaEstaciones()))
            cmbEstacion.DataSource = _Estaciones
            cmbEstacion.DisplayMember = "NombreEstacion"
            cmbEstacion.ValueMember = "NoEstacion"
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
        dtpFechaInicial.Value = New Date(Today.Year, Today.Month, 1)
        dtpFechaFinal.Value = Today
    End Sub

    ''' <summary>El rango no puede pasar de un mes: la fecha final a lo más un mes después de la inicial.</summary>
    Public Function Validacion_Fechas() As Boolean
        Return dtpFechaFinal.Value.Date <= dtpFechaInicial.Value.Date.AddMonths(1)
    End Function

    Public Sub consultar()
        Dim estacion As Integer = CInt(cmbEstacion.SelectedValue)
        empresa = wsFac.ObtieneEmpresa(estacion)
        zona = empresa.IntZona
        Datos = ConvertToDataTable(ws.qryEXCC2130_Sel_Poliza(zona, empresa.NoEmpresa, estacion, dtpFechaInicial.Value.Date, dtpFechaFinal.Value.Date, empresa.NombreEstacion))
        Datos.TableName = "Poliza-Cobranza " & empresa.NombreEstacion
        dgPoliza.DataSource = Datos
        Puedo_imprimir = Datos.Rows.Count > 0
    End Sub

End Class
