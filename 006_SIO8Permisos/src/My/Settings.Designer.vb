Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The addresses of the two services frmSeguridad probes at load: each service is tried at its address
    ''' and then at its _Respaldo address.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:5080/FacturacionServices/wsFacturacion.asmx"),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl)>
        Public ReadOnly Property SIO8Permisos_wsFactura_wsFactura() As String
            Get
                Return CType(Me("SIO8Permisos_wsFactura_wsFactura"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:5080/FacturacionServices/wsFacturacion.asmx"),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl)>
        Public ReadOnly Property SIO8Permisos_wsFactura_wsFactura_Respaldo() As String
            Get
                Return CType(Me("SIO8Permisos_wsFactura_wsFactura_Respaldo"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:5080/wsLanbeTo/wsLanbeto.asmx"),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl)>
        Public ReadOnly Property SIO8Permisos_wsLanbeto_wsLanbeTo() As String
            Get
                Return CType(Me("SIO8Permisos_wsLanbeto_wsLanbeTo"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:5080/wsLanbeTo/wsLanbeto.asmx"),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl)>
        Public ReadOnly Property SIO8Permisos_wsLanbeto_wsLanbeTo_Respaldo() As String
            Get
                Return CType(Me("SIO8Permisos_wsLanbeto_wsLanbeTo_Respaldo"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.SIO8Permisos.My.MySettings
            Get
                Return Global.SIO8Permisos.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
