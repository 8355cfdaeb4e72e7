Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.ListadosFenneRel.My.MySettings
            Get
                Return Global.ListadosFenneRel.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
