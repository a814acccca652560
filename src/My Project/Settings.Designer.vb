Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ' The file, in the temp folder, that a pasted picture is saved to.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("RoundIt_clipboard.png")> _
        Public ReadOnly Property TemporaryFile() As String
            Get
                Return CType(Me("TemporaryFile"), String)
            End Get
        End Property

        ' The one search pattern of batch mode: the JPEG files that the open dialog shows.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("*.jp*g")> _
        Public ReadOnly Property AllowedTypes() As String
            Get
                Return CType(Me("AllowedTypes"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("90")> _
        Public ReadOnly Property JPEG_quality() As Integer
            Get
                Return CType(Me("JPEG_quality"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public ReadOnly Property JPEG_compression() As Integer
            Get
                Return CType(Me("JPEG_compression"), Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("https://example.org/")> _
        Public ReadOnly Property RoundItHomepage() As String
            Get
                Return CType(Me("RoundItHomepage"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.RoundIt.My.MySettings
            Get
                Return Global.RoundIt.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
