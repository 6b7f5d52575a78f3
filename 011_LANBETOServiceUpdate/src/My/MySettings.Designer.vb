Option Strict On
Option Explicit On

Namespace My

    ''' <summary>The two addresses of the wsLanbeTo service that the service tries in turn.</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:5080/wsLanbeTo/wsLanbeto.asmx")>
        Public ReadOnly Property LANBETO_Service_Update_ServicioWeb_wsLanbeTo() As String
            Get
                Return CType(Me("LANBETO_Service_Update_ServicioWeb_wsLanbeTo"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:5080/wsLanbeTo/wsLanbeto.asmx")>
        Public ReadOnly Property LANBETO_Service_Update_ServicioWeb_wsLanbeTo_Respaldo() As String
            Get
                Return CType(Me("LANBETO_Service_Update_ServicioWeb_wsLanbeTo_Respaldo"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.LANBETO.Service.Update.My.MySettings
            Get
                Return Global.LANBETO.Service.Update.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
