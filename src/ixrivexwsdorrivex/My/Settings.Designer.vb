Option Strict Off
Option Explicit On

Namespace My
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' Synchronized wraps the single shared instance so that concurrent threads can read
        ''' settings through it, and every caller gets this same object.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        ''' <summary>
        ''' Application-scoped settings cannot be changed at runtime. A value in the config file
        ''' overrides this default, which applies only when that entry is absent.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://garnebex.service.example/ws1.asmx"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl)>  _
        Public ReadOnly Property ixrivex_ws1_ws1() As String
            Get
                ' The indexer key must match the property name exactly, or the lookup throws
                ' SettingsPropertyNotFoundException at runtime.
                Return CType(Me("ixrivex_ws1_ws1"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://garnebex.service.example/ws1_xml.asmx"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl)>  _
        Public ReadOnly Property ixrivex_ws1_xml_ws1_xml() As String
            Get
                Return CType(Me("ixrivex_ws1_xml_ws1_xml"),String)
            End Get
        End Property
        
        ''' <summary>
        ''' This default points at localhost, so outside development the application config file
        ''' must supply a reachable address for this endpoint.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://localhost/mw/service429/garnebex.asmx"),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl)>  _
        Public ReadOnly Property ixrivex_ws_dorrivex_garnebex() As String
            Get
                Return CType(Me("ixrivex_ws_dorrivex_garnebex"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.ixrivex.ws_dorrivex.My.MySettings
            Get
                ' My.Settings is the same shared instance as MySettings.Default.
                Return Global.ixrivex.ws_dorrivex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
