Option Strict On
Option Explicit On

Namespace My

    ''' <summary>The address of the wsMonitorInternet service, its sign-in and Form1's refresh intervals (seconds).</summary>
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
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:5080/wsMonitorInternet/Service1.asmx")>
        Public ReadOnly Property Monitor_Servicios_wsMonitorInternet_Service1() As String
            Get
                Return CType(Me("Monitor_Servicios_wsMonitorInternet_Service1"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("30")>
        Public ReadOnly Property TiempoActServicios() As Integer
            Get
                Return CType(Me("TiempoActServicios"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("60")>
        Public ReadOnly Property TiempoActDatos() As Integer
            Get
                Return CType(Me("TiempoActDatos"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Temp/")>
        Public ReadOnly Property RutaTemporal() As String
            Get
                Return CType(Me("RutaTemporal"), String)
            End Get
        End Property

        ''' <summary>The user and password of the service's Authentication header; the password is kept in the
        ''' program's config alone.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("admin")>
        Public ReadOnly Property UsuarioServicio() As String
            Get
                Return CType(Me("UsuarioServicio"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute()>
        Public ReadOnly Property PasswordServicio() As String
            Get
                Return CType(Me("PasswordServicio"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.Monitor_Servicios.My.MySettings
            Get
                Return Global.Monitor_Servicios.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
