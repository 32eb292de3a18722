Namespace My

    ''' <summary>
    ''' Die Einstellungen der Bibliothek: die Adressen der Webdienste AGH2 (HFU-Liste) und MELLATRA (FIBU).
    ''' Ein Programm kann sie in seiner .config unter applicationSettings/GUI.My.MySettings ändern.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8091/agh-ws/DienstgeberAbfrageWS_3_0")>
        Public ReadOnly Property GUI_AGH2_DienstgeberAbfrageWS() As String
            Get
                Return CType(Me("GUI_AGH2_DienstgeberAbfrageWS"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8092/Zima/Webservices/CrmService.asmx")>
        Public ReadOnly Property GUI_MELLATRA_CrmService() As String
            Get
                Return CType(Me("GUI_MELLATRA_CrmService"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.GUI.My.MySettings
            Get
                Return Global.GUI.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
