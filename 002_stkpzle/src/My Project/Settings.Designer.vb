Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' The ranking server's address, read from the program's config file.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute()> _
        Public ReadOnly Property RankingURL() As String
            Get
                Return CType(Me("RankingURL"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.stkpzle.My.MySettings
            Get
                Return Global.stkpzle.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
