Namespace My
    
    ''' <summary>
    ''' The application settings of the library: the addresses of the two web services. The
    ''' clients read them in their constructors, so a caller's config file can point every new
    ''' client elsewhere without rebuilding.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <System.Configuration.ApplicationScopedSettingAttribute(),  _
         System.Configuration.SpecialSettingAttribute(System.Configuration.SpecialSetting.WebServiceUrl),  _
         System.Configuration.DefaultSettingValueAttribute("https://commcenter.example/MireVoClientLibrary_v3.asmx")>  _
        Public ReadOnly Property VisualBasic_ACLClient_MireVoClientLibrary_v3() As String
            Get
                Return CType(Me("VisualBasic_ACLClient_MireVoClientLibrary_v3"),String)
            End Get
        End Property
        
        <System.Configuration.ApplicationScopedSettingAttribute(),  _
         System.Configuration.SpecialSettingAttribute(System.Configuration.SpecialSetting.WebServiceUrl),  _
         System.Configuration.DefaultSettingValueAttribute("https://commcenter.example/MireVoClientLibraryCommunicator_v3.asmx")>  _
        Public ReadOnly Property VisualBasic_MIREVOCloud_MireVoClientLibraryCommunicator_v3() As String
            Get
                Return CType(Me("VisualBasic_MIREVOCloud_MireVoClientLibraryCommunicator_v3"),String)
            End Get
        End Property
    End Class
End Namespace
