Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' How much the debug log records (Globals.gDebugLogLevel).
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("eBreif")> _
        Public Property DebugLogLevel() As Global.Ciras3_PC.Globals.ETrace
            Get
                Return CType(Me("DebugLogLevel"), Global.Ciras3_PC.Globals.ETrace)
            End Get
            Set(ByVal value As Global.Ciras3_PC.Globals.ETrace)
                Me("DebugLogLevel") = value
            End Set
        End Property
    End Class

    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Ciras3_PC.My.MySettings
            Get
                Return Global.Ciras3_PC.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
