Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' My.Settings: the one settings instance that MySettings.Designer.vb saves when the program ends.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Quarolio_et_Tics.My.MySettings
            Get
                Return Global.Quarolio_et_Tics.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
