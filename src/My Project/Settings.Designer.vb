Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Address of the licensing web service; it points at this machine.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8731/Activator.asmx")> _
        Public Property ActivatorUrl() As String
            Get
                Return CType(Me("ActivatorUrl"), String)
            End Get
            Set(ByVal value As String)
                Me("ActivatorUrl") = value
            End Set
        End Property
    End Class
End Namespace
