Namespace My
    Friend NotInheritable Class MySettings
        Inherits Configuration.ApplicationSettingsBase

        Public Shared ReadOnly Property [Default] As New MySettings

        <Configuration.ApplicationScopedSetting, Configuration.DefaultSettingValue("0")>
        Public ReadOnly Property Uniq_ID As Integer
            Get
                Return Me("Uniq_ID")
            End Get
        End Property

        <Configuration.ApplicationScopedSetting, Configuration.DefaultSettingValue("https://api.houjin-bangou.nta.go.jp/4/")>
        Public ReadOnly Property Web_API_URL As String
            Get
                Return Me("Web_API_URL")
            End Get
        End Property
    End Class

    <HideModuleName>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings As MySettings = MySettings.Default
    End Module
End Namespace
