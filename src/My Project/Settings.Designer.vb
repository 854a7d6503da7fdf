' The program's settings (My.Settings), read from the applicationSettings section of
' FensaTia.exe.config (src/App.config). A setting missing there takes the default below.
Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared ReadOnly defaultInstance As MySettings = CType(Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ' Asked for before a voucher is deleted.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public ReadOnly Property DeletePassword() As String
            Get
                Return CType(Me("DeletePassword"), String)
            End Get
        End Property

        ' Asked for before every entry, or the entries of a date range, are deleted (frmRemoveNull).
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("123456789")>
        Public ReadOnly Property DeleteAllPassword() As String
            Get
                Return CType(Me("DeleteAllPassword"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.FensaTia.My.MySettings
            Get
                Return Global.FensaTia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
