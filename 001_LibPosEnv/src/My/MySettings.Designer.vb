Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Public NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings\ZoneMa"& _ 
            "p\Domains\")>  _
        Public ReadOnly Property REG_TRUSTED_SITE() As String
            Get
                Return CType(Me("REG_TRUSTED_SITE"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings\Zones\"& _ 
            "2")>  _
        Public ReadOnly Property REG_TRUSTED_ZONE() As String
            Get
                Return CType(Me("REG_TRUSTED_ZONE"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\New Windows\Allow")>  _
        Public ReadOnly Property REG_ALLOW_POPUP() As String
            Get
                Return CType(Me("REG_ALLOW_POPUP"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Services\SharedAccess\Parameters\Firewall"& _ 
            "Policy\StandardProfile\AuthorizedApplications\List")>  _
        Public ReadOnly Property REG_WIN_FW() As String
            Get
                Return CType(Me("REG_WIN_FW"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2500")>  _
        Public ReadOnly Property REG_IE_PROTECTED_V_NAME() As String
            Get
                Return CType(Me("REG_IE_PROTECTED_V_NAME"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public ReadOnly Property REG_IE_PROTECTED_VALUE() As String
            Get
                Return CType(Me("REG_IE_PROTECTED_VALUE"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Internet Settings\ActiveX "& _ 
            "Cache")>  _
        Public ReadOnly Property REG_ACTIVE_X_CACHE_PATH() As String
            Get
                Return CType(Me("REG_ACTIVE_X_CACHE_PATH"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C29A3866-0121-4A46-B70E-DE1C7D49E73D")>  _
        Public ReadOnly Property CLSID_R_TEXT_OCX() As String
            Get
                Return CType(Me("CLSID_R_TEXT_OCX"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DRM.GetLicense")>  _
        Public ReadOnly Property PROG_ID_RM_GET_LICENSE() As String
            Get
                Return CType(Me("PROG_ID_RM_GET_LICENSE"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("r_text2.ocx")>  _
        Public Property FILE_NAME_RTEXT_OCX() As String
            Get
                Return CType(Me("FILE_NAME_RTEXT_OCX"),String)
            End Get
            Set
                Me("FILE_NAME_RTEXT_OCX") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer\BrowserEmulation\")>  _
        Public ReadOnly Property REG_BROWSER_EMULATION_DISABLE() As String
            Get
                Return CType(Me("REG_BROWSER_EMULATION_DISABLE"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\BrowserEmulation\ClearableLi"& _ 
            "stData\")>  _
        Public ReadOnly Property REG_BROWSER_EMULATION_LIST() As String
            Get
                Return CType(Me("REG_BROWSER_EMULATION_LIST"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Safety\ActiveXFiltering")>  _
        Public ReadOnly Property REG_BROWSER_ACTIVEX_FILTER_ENABLED() As String
            Get
                Return CType(Me("REG_BROWSER_ACTIVEX_FILTER_ENABLED"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\International")>  _
        Public ReadOnly Property REG_BROWSER_INTERNATIONAL() As String
            Get
                Return CType(Me("REG_BROWSER_INTERNATIONAL"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media")>  _
        Public ReadOnly Property REG_CLIENT_MEDIA() As String
            Get
                Return CType(Me("REG_CLIENT_MEDIA"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.LibPosEnv.My.MySettings
            Get
                Return Global.LibPosEnv.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
