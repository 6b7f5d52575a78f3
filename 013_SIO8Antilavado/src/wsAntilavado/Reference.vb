' Holds the data shapes and completion types used when calling the EstaActivo and
' ReporteAntilavado web service operations asynchronously. A report result (clsReporte) carries
' two parallel collections: header records (clsReporteEnc) describing subjects, and detail records
' (clsReporteDet) describing operations, every value held as text. XmlSerializer fills these
' objects from the response through their public read/write properties. When an asynchronous call
' finishes, its raw results arrive as an object array inside one of the two CompletedEventArgs
' classes, whose Result property rethrows any stored error before casting the first element.
' Handlers matching the two delegates receive those event args.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsAntilavado

    ''' <summary>
    ''' Serializable lets instances go through binary or remoting serialization, XmlType places the
    ''' type in the service's XML namespace, and DebuggerStepThrough makes the debugger step over
    ''' these accessors instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.Galnodor.com/Antilavado")> _
    Public Class clsReporte

        ''' <summary>
        ''' Backing array for Encabezados. It stays Nothing until set, so an absent header list and
        ''' an empty one are different states that callers must both handle.
        ''' </summary>
        Private encabezadosField() As clsReporteEnc

        ''' <summary>
        ''' Backing array for Detalles. It is kept apart from the headers, and nothing here ties a
        ''' detail to a particular header, so any matching between the two lists happens outside
        ''' this class.
        ''' </summary>
        Private detallesField() As clsReporteDet

        ''' <summary>
        ''' The getter hands back the stored array itself, so changing its elements changes this
        ''' report. Assigning a new array replaces the reference without copying it.
        ''' </summary>
        Public Property Encabezados() As clsReporteEnc()
            Get
                Return Me.encabezadosField
            End Get
            Set
                Me.encabezadosField = value
            End Set
        End Property

        ''' <summary>
        ''' Same pass-through behaviour as Encabezados. XmlSerializer fills it by assigning a whole
        ''' array, which is why it needs a public setter and not just a getter.
        ''' </summary>
        Public Property Detalles() As clsReporteDet()
            Get
                Return Me.detallesField
            End Get
            Set
                Me.detallesField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Describes one reported subject. Every property is a String, so dates, codes and numbers are
    ''' kept exactly as the service wrote them, and no format check or conversion happens on
    ''' assignment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.Galnodor.com/Antilavado")> _
    Public Class clsReporteEnc

        ''' <summary>
        ''' Held as text, so the month's format is whatever the service sends. Code that compares or
        ''' sorts by month must parse it first.
        ''' </summary>
        Private mesReportadoField As String

        Private claveSujetoField As String

        ''' <summary>
        ''' Prioridad and TipoAlerta are free text here, and no set of allowed values is enforced on
        ''' this side.
        ''' </summary>
        Private prioridadField As String

        Private tipoAlertaField As String

        Private tipoPersonaField As String

        Private nombreField As String

        Private apellidoPaternoField As String

        Private apellidoMaternoField As String

        ''' <summary>
        ''' A String rather than a Date, so a badly formatted birth date still loads without error.
        ''' Validation falls to the code that reads it.
        ''' </summary>
        Private fechaNacimientoField As String

        ''' <summary>
        ''' The personal RFC, kept separate from rFCMoralField further down. Which of the two is
        ''' filled in is not enforced here, so both may be set or both empty.
        ''' </summary>
        Private rFCField As String

        Private cURPField As String

        Private paisNacionalidadField As String

        Private actividadEconomicaField As String

        ''' <summary>
        ''' DenominacionRazon, FechaConstitucion and RFCMoral sit beside the personal-name fields in
        ''' the same record. TipoPersona is just another string, and nothing here links it to which
        ''' group is populated.
        ''' </summary>
        Private denominacionRazonField As String

        Private fechaConstitucionField As String

        Private rFCMoralField As String

        ''' <summary>
        ''' The first address group (Colonia through CodigoPostal) has no country, state or city
        ''' field. Only the Ext group that follows carries PaisExt, EstadoExt and CiudadExt.
        ''' </summary>
        Private coloniaField As String

        Private calleField As String

        Private numeroExteriorField As String

        Private numeroInteriorField As String

        Private codigoPostalField As String

        ''' <summary>
        ''' Start of the Ext address group. It mirrors the first group and adds country, state and
        ''' city, and both groups can be filled at once.
        ''' </summary>
        Private paisExtField As String

        Private estadoExtField As String

        Private ciudadExtField As String

        Private coloniaExtField As String

        Private calleExtField As String

        Private numeroExteriorExtField As String

        Private numeroInteriorExtField As String

        Private codigoPostalExtField As String

        ''' <summary>
        ''' ClavePais is stored apart from NumeroTelefono. A full phone number has to be built by
        ''' combining the two.
        ''' </summary>
        Private clavePaisField As String

        Private numeroTelefonoField As String

        Private correoElectronicoField As String

        ''' <summary>
        ''' Like every property in this class, a plain pass-through with no validation. Nothing and
        ''' the empty string are both accepted and returned unchanged.
        ''' </summary>
        Public Property MesReportado() As String
            Get
                Return Me.mesReportadoField
            End Get
            Set
                Me.mesReportadoField = value
            End Set
        End Property

        Public Property ClaveSujeto() As String
            Get
                Return Me.claveSujetoField
            End Get
            Set
                Me.claveSujetoField = value
            End Set
        End Property

        Public Property Prioridad() As String
            Get
                Return Me.prioridadField
            End Get
            Set
                Me.prioridadField = value
            End Set
        End Property

        Public Property TipoAlerta() As String
            Get
                Return Me.tipoAlertaField
            End Get
            Set
                Me.tipoAlertaField = value
            End Set
        End Property

        Public Property TipoPersona() As String
            Get
                Return Me.tipoPersonaField
            End Get
            Set
                Me.tipoPersonaField = value
            End Set
        End Property

        Public Property Nombre() As String
            Get
                Return Me.nombreField
            End Get
            Set
                Me.nombreField = value
            End Set
        End Property

        Public Property ApellidoPaterno() As String
            Get
                Return Me.apellidoPaternoField
            End Get
            Set
                Me.apellidoPaternoField = value
            End Set
        End Property

        Public Property ApellidoMaterno() As String
            Get
                Return Me.apellidoMaternoField
            End Get
            Set
                Me.apellidoMaternoField = value
            End Set
        End Property

        Public Property FechaNacimiento() As String
            Get
                Return Me.fechaNacimientoField
            End Get
            Set
                Me.fechaNacimientoField = value
            End Set
        End Property

        Public Property RFC() As String
            Get
                Return Me.rFCField
            End Get
            Set
                Me.rFCField = value
            End Set
        End Property

        Public Property CURP() As String
            Get
                Return Me.cURPField
            End Get
            Set
                Me.cURPField = value
            End Set
        End Property

        Public Property PaisNacionalidad() As String
            Get
                Return Me.paisNacionalidadField
            End Get
            Set
                Me.paisNacionalidadField = value
            End Set
        End Property

        Public Property ActividadEconomica() As String
            Get
                Return Me.actividadEconomicaField
            End Get
            Set
                Me.actividadEconomicaField = value
            End Set
        End Property

        Public Property DenominacionRazon() As String
            Get
                Return Me.denominacionRazonField
            End Get
            Set
                Me.denominacionRazonField = value
            End Set
        End Property

        Public Property FechaConstitucion() As String
            Get
                Return Me.fechaConstitucionField
            End Get
            Set
                Me.fechaConstitucionField = value
            End Set
        End Property

        Public Property RFCMoral() As String
            Get
                Return Me.rFCMoralField
            End Get
            Set
                Me.rFCMoralField = value
            End Set
        End Property

        Public Property Colonia() As String
            Get
                Return Me.coloniaField
            End Get
            Set
                Me.coloniaField = value
            End Set
        End Property

        Public Property Calle() As String
            Get
                Return Me.calleField
            End Get
            Set
                Me.calleField = value
            End Set
        End Property

        Public Property NumeroExterior() As String
            Get
                Return Me.numeroExteriorField
            End Get
            Set
                Me.numeroExteriorField = value
            End Set
        End Property

        Public Property NumeroInterior() As String
            Get
                Return Me.numeroInteriorField
            End Get
            Set
                Me.numeroInteriorField = value
            End Set
        End Property

        Public Property CodigoPostal() As String
            Get
                Return Me.codigoPostalField
            End Get
            Set
                Me.codigoPostalField = value
            End Set
        End Property

        Public Property PaisExt() As String
            Get
                Return Me.paisExtField
            End Get
            Set
                Me.paisExtField = value
            End Set
        End Property

        Public Property EstadoExt() As String
            Get
                Return Me.estadoExtField
            End Get
            Set
                Me.estadoExtField = value
            End Set
        End Property

        Public Property CiudadExt() As String
            Get
                Return Me.ciudadExtField
            End Get
            Set
                Me.ciudadExtField = value
            End Set
        End Property

        Public Property ColoniaExt() As String
            Get
                Return Me.coloniaExtField
            End Get
            Set
                Me.coloniaExtField = value
            End Set
        End Property

        Public Property CalleExt() As String
            Get
                Return Me.calleExtField
            End Get
            Set
                Me.calleExtField = value
            End Set
        End Property

        Public Property NumeroExteriorExt() As String
            Get
                Return Me.numeroExteriorExtField
            End Get
            Set
                Me.numeroExteriorExtField = value
            End Set
        End Property

        Public Property NumeroInteriorExt() As String
            Get
                Return Me.numeroInteriorExtField
            End Get
            Set
                Me.numeroInteriorExtField = value
            End Set
        End Property

        Public Property CodigoPostalExt() As String
            Get
                Return Me.codigoPostalExtField
            End Get
            Set
                Me.codigoPostalExtField = value
            End Set
        End Property

        Public Property ClavePais() As String
            Get
                Return Me.clavePaisField
            End Get
            Set
                Me.clavePaisField = value
            End Set
        End Property

        Public Property NumeroTelefono() As String
            Get
                Return Me.numeroTelefonoField
            End Get
            Set
                Me.numeroTelefonoField = value
            End Set
        End Property

        Public Property CorreoElectronico() As String
            Get
                Return Me.correoElectronicoField
            End Get
            Set
                Me.correoElectronicoField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Describes one operation line. As in the header type, every value, amounts and dates
    ''' included, is a String, so totals or dates computed from these records must be parsed and
    ''' checked by the caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34230"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.Galnodor.com/Antilavado")> _
    Public Class clsReporteDet

        Private empresaField As String

        ''' <summary>
        ''' Shares the property name RFC with clsReporteEnc, but it is a separate field on a
        ''' separate type. Setting one never affects the other.
        ''' </summary>
        Private rFCField As String

        Private cPSucursalField As String

        ''' <summary>
        ''' Cantidad is text, so a value such as "3" must be converted before any arithmetic, and
        ''' the conversion can fail on malformed input.
        ''' </summary>
        Private cantidadField As String

        ''' <summary>
        ''' Declared as String despite its name. A value like "1500.50" comes back exactly as sent,
        ''' and any decimal separator or culture handling is the reader's job.
        ''' </summary>
        Private dblTotalField As String

        ''' <summary>
        ''' Also a String despite its name, so the date format is whatever the service emits and is
        ''' not checked here.
        ''' </summary>
        Private datFechaAltaField As String

        Private instrumentoMonetarioField As String

        ''' <summary>
        ''' Moneda and InstrumentoMonetario are unconstrained text. Amounts in different currencies
        ''' are not normalised by anything in this type.
        ''' </summary>
        Private monedaField As String

        Private tipoOperacionField As String

        Public Property Empresa() As String
            Get
                Return Me.empresaField
            End Get
            Set
                Me.empresaField = value
            End Set
        End Property

        Public Property RFC() As String
            Get
                Return Me.rFCField
            End Get
            Set
                Me.rFCField = value
            End Set
        End Property

        Public Property CPSucursal() As String
            Get
                Return Me.cPSucursalField
            End Get
            Set
                Me.cPSucursalField = value
            End Set
        End Property

        Public Property Cantidad() As String
            Get
                Return Me.cantidadField
            End Get
            Set
                Me.cantidadField = value
            End Set
        End Property

        Public Property dblTotal() As String
            Get
                Return Me.dblTotalField
            End Get
            Set
                Me.dblTotalField = value
            End Set
        End Property

        Public Property datFechaAlta() As String
            Get
                Return Me.datFechaAltaField
            End Get
            Set
                Me.datFechaAltaField = value
            End Set
        End Property

        Public Property InstrumentoMonetario() As String
            Get
                Return Me.instrumentoMonetarioField
            End Get
            Set
                Me.instrumentoMonetarioField = value
            End Set
        End Property

        Public Property Moneda() As String
            Get
                Return Me.monedaField
            End Get
            Set
                Me.monedaField = value
            End Set
        End Property

        Public Property TipoOperacion() As String
            Get
                Return Me.tipoOperacionField
            End Get
            Set
                Me.tipoOperacionField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Delivered to EstaActivo completion handlers. It stores the raw result array with the error,
    ''' cancel flag and caller state inherited from AsyncCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class EstaActivoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Raw results of the call. Result reads only index 0.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend limits construction to this assembly. The base constructor records the error, the
        ''' cancel flag and the user state that Result checks later.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Reading Result is what surfaces a failed or cancelled call. Handlers should check Error
        ''' or Cancelled first if they want to avoid an exception.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                ' AsyncCompletedEventArgs throws here if the call was cancelled
                ' (InvalidOperationException) or failed (TargetInvocationException wrapping
                ' Error). The cast below runs only for a successful call.
                Me.RaiseExceptionIfNecessary()
                ' CBool converts the first result. A Nothing element becomes False, so a missing
                ' value and a real False cannot be told apart here.
                Return CBool(Me.results(0))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Delivered to ReporteAntilavado completion handlers. It has the same layout as
    ''' EstaActivoCompletedEventArgs, but its result is a clsReporte instead of a Boolean.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code")> _
    Public Class ReporteAntilavadoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' As in the EstaActivo args, the base class keeps the error, cancel flag and user state,
        ''' and this class keeps only the result array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Accessing this property can throw. It returns the report object itself, not a copy, so
        ''' handlers share it with whoever else holds it.
        ''' </summary>
        Public ReadOnly Property Result() As clsReporte
            Get
                ' Rethrows a stored failure or cancellation before any cast is attempted, so a
                ' failed call never yields a half-built report.
                Me.RaiseExceptionIfNecessary()
                ' CType passes Nothing through, so a successful call with an empty result gives
                ' Nothing, while an element of another type raises InvalidCastException.
                Return CType(Me.results(0), clsReporte)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signature for EstaActivo completion. The sender is the object that raised the event,
    ''' and e.Result carries the Boolean answer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub EstaActivoCompletedEventHandler(ByVal sender As Object, ByVal e As EstaActivoCompletedEventArgs)

    ''' <summary>
    ''' Handler signature for ReporteAntilavado completion. e.Result gives the clsReporte once the
    ''' call has succeeded.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.33440")> _
    Public Delegate Sub ReporteAntilavadoCompletedEventHandler(ByVal sender As Object, ByVal e As ReporteAntilavadoCompletedEventArgs)

End Namespace
