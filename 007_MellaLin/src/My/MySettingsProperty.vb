Option Strict On
Option Explicit On

Namespace My

    ' El módulo My.Settings que el diseñador de configuración genera junto a MySettings.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.MellaLin.My.MySettings
            Get
                Return Global.MellaLin.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
