Namespace My

    ' The program's settings, kept between starts (stconfig is loaded from them at start).
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("English")> _
        Public Property Language() As String
            Get
                Return CType(Me("Language"), String)
            End Get
            Set(ByVal value As String)
                Me("Language") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("dd/MM/yyyy")> _
        Public Property DateFormat() As String
            Get
                Return CType(Me("DateFormat"), String)
            End Get
            Set(ByVal value As String)
                Me("DateFormat") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property CommunicationType() As Integer
            Get
                Return CType(Me("CommunicationType"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("CommunicationType") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")> _
        Public Property IP() As String
            Get
                Return CType(Me("IP"), String)
            End Get
            Set(ByVal value As String)
                Me("IP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5000")> _
        Public Property PortIP() As String
            Get
                Return CType(Me("PortIP"), String)
            End Get
            Set(ByVal value As String)
                Me("PortIP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("COM1")> _
        Public Property ComPort() As String
            Get
                Return CType(Me("ComPort"), String)
            End Get
            Set(ByVal value As String)
                Me("ComPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("COM1")> _
        Public Property ComPortModem() As String
            Get
                Return CType(Me("ComPortModem"), String)
            End Get
            Set(ByVal value As String)
                Me("ComPortModem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property PhoneNumber() As String
            Get
                Return CType(Me("PhoneNumber"), String)
            End Get
            Set(ByVal value As String)
                Me("PhoneNumber") = value
            End Set
        End Property
    End Class

End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Tuning.My.MySettings
            Get
                Return Global.Tuning.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
