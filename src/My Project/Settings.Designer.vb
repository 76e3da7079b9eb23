Namespace My
    ''' <summary>
    ''' The program's saved choices: the connection list's TCP and serial listening and baud rate, and
    ''' the remote screen capture.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Setting_TCP_Listen() As Boolean
            Get
                Return CType(Me("Setting_TCP_Listen"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Setting_TCP_Listen") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Setting_Serial_Listen() As Boolean
            Get
                Return CType(Me("Setting_Serial_Listen"), Boolean)
            End Get
            Set(value As Boolean)
                Me("Setting_Serial_Listen") = value
            End Set
        End Property

        ''' <summary>The SelectedIndex of the baud rate box; 1 is 57600.</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("1")>
        Public Property Setting_Serial_Baud() As Integer
            Get
                Return CType(Me("Setting_Serial_Baud"), Integer)
            End Get
            Set(value As Integer)
                Me("Setting_Serial_Baud") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public ReadOnly Property Touch_Screen_Capture() As Boolean
            Get
                Return CType(Me("Touch_Screen_Capture"), Boolean)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
