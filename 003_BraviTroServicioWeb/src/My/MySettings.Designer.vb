Option Strict On
Option Explicit On

Namespace My

    ''' <summary>The address of the wsLanbeTo service (a host program's config may override it).</summary>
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
        Public ReadOnly Property BraviTro_ServicioWeb_wsLanbeTo() As String
            Get
                Return CType(Me("BraviTro_ServicioWeb_wsLanbeTo"), String)
            End Get
        End Property
    End Class
End Namespace
