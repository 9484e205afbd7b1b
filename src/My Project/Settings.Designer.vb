Option Strict On
Option Explicit On

Namespace My
    ''' <summary>
    ''' My.Settings, in the form the settings designer writes. The program keeps its settings in
    ''' the main INI, so this holds no settings of its own; Upgrade is its only use.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.CydeDor.My.MySettings
            Get
                Return Global.CydeDor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
