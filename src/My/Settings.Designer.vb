Option Strict On
Option Explicit On


Namespace My
    
    ''' <summary>
    ''' The application's settings, as My/Settings.settings declares them: one application-scoped
    ''' web-service URL, read by the BelsaNix client's constructor.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1/cgi-bin/rpcrouter")>  _
        Public ReadOnly Property PelnoLia_ACTA_BelsaNix() As String
            Get
                Return CType(Me("PelnoLia_ACTA_BelsaNix"),String)
            End Get
        End Property
    End Class
End Namespace
