''' <summary>
''' A user control that shows one address in labels and reports clicks on it to its host. Assigning
''' Direccion copies a wsFactura.Direccion into the backing fields and labels, Limpiar blanks them,
''' and TextoDireccion builds a one-line summary from the stored object. A click or double-click on
''' the control, its layout panel or any of its labels raises Seleccionado with the stored address,
''' or DoubleClickSeleccion. Seleccion only repaints the background while SePuedeSeleccionar is
''' true, so that flag has to be set first.
''' </summary>
Public Class ctrDireccion

#Region "Variables"
    Private _Direccion As wsFactura.Direccion
    Private _Calle As String
    Private _Colonia As String
    Private _NoExt As String
    Private _NoInt As String
    Private _CP As String
    Private _Ciudad As String
    Private _ID As Integer
    Private _seleccion As Boolean
    Private _sepuedeSeleccionar As Boolean
#End Region

#Region "Delegados"
    Public Delegate Sub SeleccionadoEventHandler(ByVal Dir As wsFactura.Direccion)
    Public Delegate Sub DoubleClickSeleccionEventHandler()
#End Region

#Region "Eventos"
    Public Event Seleccionado As SeleccionadoEventHandler
    Public Event DoubleClickSeleccion As DoubleClickSeleccionEventHandler
#End Region

#Region "Propiedades"

    ''' <summary>
    ''' Fields are assigned directly, so the labels keep their designer text until a setter or
    ''' Limpiar runs; _Colonia is not assigned here and stays Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        _Calle = ""
        _Ciudad = ""
        _NoExt = ""
        _NoInt = ""
        _Direccion = Nothing
        _CP = ""
        _Ciudad = ""
        _ID = 0
    End Sub
    Public Property ID As Integer
        Get
            Return _ID
        End Get
        Set(value As Integer)
            _ID = value
        End Set
    End Property

    ''' <summary>
    ''' Each text setter stores the value and mirrors it to its label, keeping the getter and the
    ''' displayed text in step.
    ''' </summary>
    Public Property Calle As String
        Get
            Return _Calle
        End Get
        Set(value As String)
            _Calle = value
            lblCalle.Text = _Calle
        End Set
    End Property
    Public Property Colonia As String
        Get
            Return _Colonia
        End Get
        Set(value As String)
            _Colonia = value
            lblColonia.Text = _Colonia
        End Set
    End Property
    Public Property NoExt As String
        Get
            Return _NoExt
        End Get
        Set(value As String)
            _NoExt = value
            lblNe.Text = value
        End Set
    End Property
    Public Property NoInt As String
        Get
            Return _NoInt
        End Get
        Set(value As String)
            _NoInt = value
            lblNI.Text = _NoInt
        End Set
    End Property
    Public Property CodigoPostal As String
        Get
            Return _CP
        End Get
        Set(value As String)
            _CP = value
            lblCP.Text = _CP
        End Set
    End Property
    Public Property Ciudad As String
        Get
            Return _Ciudad
        End Get
        Set(value As String)
            _Ciudad = value
            lblCiudad.Text = _Ciudad
        End Set
    End Property

    ''' <summary>
    ''' Reads only the stored _Direccion object, so values set through Calle or the other properties
    ''' do not appear here. With Calle "A", NoExterior "5", NoInterior "", Colonia "B", CP "100" and
    ''' Ciudad "C", the result is "A NoExt. 5 NoInt. , B, CP. 100, C". When _Direccion is Nothing,
    ''' the exception is caught and "" is returned.
    ''' </summary>
    Public ReadOnly Property TextoDireccion As String
        Get
            Try
                Return _Direccion.Calle & " NoExt. " & _Direccion.NoExterior & " NoInt. " & _Direccion.NoInterior & ", " & _Direccion.Colonia & ", CP. " & _Direccion.CP & ", " & _Direccion.Ciudad
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    Public Property Direccion() As wsFactura.Direccion
        Get
            Return _Direccion
        End Get
        Set(ByVal value As wsFactura.Direccion)
            ' Nothing is ignored, so the previous address stays stored and displayed.
            If Not value Is Nothing Then
                Calle = value.Calle
                ' The city is written to the field rather than through Ciudad, so an empty city
                ' can show "SIN CIUDAD" on the label while the getter still returns "".
                _Ciudad = value.Ciudad
                If value.Ciudad = "" Then
                    lblCiudad.Text = "SIN CIUDAD"
                Else
                    lblCiudad.Text = value.Ciudad
                End If
                Colonia = value.Colonia
                CodigoPostal = value.CP
                NoExt = value.NoExterior
                NoInt = value.NoInterior
                _ID = value.ID
                _Direccion = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Clears through the setters so the labels blank too; with _Direccion set to Nothing, later
    ''' clicks raise Seleccionado with Nothing.
    ''' </summary>
    Public Sub Limpiar()
        Calle = ""
        Ciudad = ""
        Colonia = ""
        NoExt = ""
        NoInt = ""
        _Direccion = Nothing
        CodigoPostal = ""
        _Ciudad = ""
        _ID = 0
    End Sub

    Public Property SePuedeSeleccionar As Boolean
        Get
            Return _sepuedeSeleccionar
        End Get
        Set(ByVal val As Boolean)
            _sepuedeSeleccionar = val
        End Set
    End Property

    Public Property Seleccion As Boolean
        Get
            Return _seleccion
        End Get
        Set(ByVal val As Boolean)
            ' The flag is stored even when selection is disabled, and enabling SePuedeSeleccionar
            ' afterwards does not repaint.
            _seleccion = val
            If _sepuedeSeleccionar Then
                If _seleccion Then
                    BackColor = Color.LightGray
                Else
                    BackColor = Color.White
                End If
            End If
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Hooked to every child control so a click anywhere counts; it passes the stored object, which
    ''' may be Nothing.
    ''' </summary>
    Private Sub ctrDireccion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TableLayoutPanel1.Click, Label1.Click, Label2.Click, Label3.Click, Label4.Click, Label5.Click, Label6.Click, lblCalle.Click, lblColonia.Click, lblCiudad.Click, lblNe.Click, lblCP.Click, lblNI.Click, Me.Click
        RaiseEvent Seleccionado(_Direccion)
    End Sub

    Private Sub ctrDireccion_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TableLayoutPanel1.DoubleClick, Label1.DoubleClick, Label2.DoubleClick, Label3.DoubleClick, Label4.DoubleClick, Label5.DoubleClick, Label6.DoubleClick, lblCalle.DoubleClick, lblColonia.DoubleClick, lblCiudad.DoubleClick, lblNe.DoubleClick, lblCP.DoubleClick, lblNI.DoubleClick, Me.DoubleClick
        RaiseEvent DoubleClickSeleccion()
    End Sub
End Class
