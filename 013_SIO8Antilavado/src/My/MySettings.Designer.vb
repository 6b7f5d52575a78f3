Option Strict On
Option Explicit On

Namespace My

    ' Las direcciones del servicio wsAntilavado (la principal y la de respaldo que prueba ValidaServicio) y la
    ' carpeta de reportes que se guarda en cfgSIO8Antilavado.xml (antes C:\GalnodorSystem\Reportes\).
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:5080/AntilavadoServices/wsAntilavado.asmx")> _
        Public ReadOnly Property SIO8Antilavado_wsAntilavado_wsAntilavado() As String
            Get
                Return CType(Me("SIO8Antilavado_wsAntilavado_wsAntilavado"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:5080/AntilavadoServices/wsAntilavado.asmx")> _
        Public ReadOnly Property SIO8Antilavado_wsAntilavado_wsAntilavado_Respaldo() As String
            Get
                Return CType(Me("SIO8Antilavado_wsAntilavado_wsAntilavado_Respaldo"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Reportes/")> _
        Public ReadOnly Property RutaReportes() As String
            Get
                Return CType(Me("RutaReportes"), String)
            End Get
        End Property
    End Class
End Namespace
