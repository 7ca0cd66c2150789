Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>The font family of the cash-desk permissions screen.</summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Arial")>
        Public ReadOnly Property Fuente() As String
            Get
                Return CType(Me("Fuente"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.Permisos.My.MySettings
            Get
                Return Global.Permisos.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
