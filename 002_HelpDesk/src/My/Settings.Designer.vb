Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings 自動保存機能"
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
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSc"& _ 
            "hema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>eltevik.com<"& _ 
            "/string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>alvonia.com</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>alvonia.net<"& _ 
            "/string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>welveno.com</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>streaming-ss.eltevik.co"& _ 
            "m.edgesuite.net</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>streaming-hls.eltevik.com.edgesuite.net</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <s"& _ 
            "tring>streaming-ss.eltevik.com.edgesuite.net</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>streaming-cenc.eltevik.com.akamized.net</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <"& _ 
            "string>streaming-fp.eltevik.com.akamized.net</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>microsoft.com</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfStri"& _ 
            "ng>")>  _
        Public ReadOnly Property TRUSTED_SITES() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("TRUSTED_SITES"),Global.System.Collections.Specialized.StringCollection)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSc"& _ 
            "hema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>*.eltevik.com</stri"& _ 
            "ng>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>*.alvonia.com</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>*.alvonia.net</str"& _ 
            "ing>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>*.welveno.com</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>*.microsoft.com</stri"& _ 
            "ng>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public ReadOnly Property ALLOW_POPUP_SITES() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ALLOW_POPUP_SITES"),Global.System.Collections.Specialized.StringCollection)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("512")>  _
        Public ReadOnly Property REQUIRED_MEMORY_BEFORE_VISTA() As ULong
            Get
                Return CType(Me("REQUIRED_MEMORY_BEFORE_VISTA"),ULong)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("900")>  _
        Public ReadOnly Property REQUIRED_MEMORY_AFTER_VISTA() As ULong
            Get
                Return CType(Me("REQUIRED_MEMORY_AFTER_VISTA"),ULong)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public ReadOnly Property REQUIRED_MEMORY_MARGIN() As ULong
            Get
                Return CType(Me("REQUIRED_MEMORY_MARGIN"),ULong)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C")>  _
        Public ReadOnly Property HDD_DRIVE_LETTER() As String
            Get
                Return CType(Me("HDD_DRIVE_LETTER"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public ReadOnly Property REQUIRED_HDD_SPACE() As Long
            Get
                Return CType(Me("REQUIRED_HDD_SPACE"),Long)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public ReadOnly Property REQUIRED_HDD_SPACE_MARGIN() As Long
            Get
                Return CType(Me("REQUIRED_HDD_SPACE_MARGIN"),Long)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("6.00.2800.1106")>  _
        Public ReadOnly Property REQUIRED_IE_VERSION() As String
            Get
                Return CType(Me("REQUIRED_IE_VERSION"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10.00.00.3646")>  _
        Public ReadOnly Property REQUIRED_WMP_VERSION() As String
            Get
                Return CType(Me("REQUIRED_WMP_VERSION"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("iexplore.exe")>  _
        Public ReadOnly Property IE_EXE() As String
            Get
                Return CType(Me("IE_EXE"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://get.adobe.com/jp/reader/")>  _
        Public ReadOnly Property URL_ADOBE_READER_DL() As String
            Get
                Return CType(Me("URL_ADOBE_READER_DL"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://windowsupdate.microsoft.com")>  _
        Public ReadOnly Property WINDOWS_UPDATE_URL() As String
            Get
                Return CType(Me("WINDOWS_UPDATE_URL"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("cleanmgr.exe")>  _
        Public ReadOnly Property DISK_CLEANER_EXE() As String
            Get
                Return CType(Me("DISK_CLEANER_EXE"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.musen-lan.com/speed/")>  _
        Public ReadOnly Property SPEED_TEST_NET() As String
            Get
                Return CType(Me("SPEED_TEST_NET"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://windows.microsoft.com/ja-JP/windows-vista/View-playback-statistics-in-Win"& _ 
            "dows-Media-Player?d74f2288")>  _
        Public ReadOnly Property SPEED_TEST_WMP() As String
            Get
                Return CType(Me("SPEED_TEST_WMP"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://pos.eltevik.com/info/NewsInfomation/TestDRMv2/index.htm")>  _
        Public ReadOnly Property VOD_TEST_URL() As String
            Get
                Return CType(Me("VOD_TEST_URL"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Scenarios\ScenarioList.xml")>  _
        Public ReadOnly Property SCENARIO_XML_PATH() As String
            Get
                Return CType(Me("SCENARIO_XML_PATH"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://get.adobe.com/jp/flashplayer/")>  _
        Public ReadOnly Property PLAYER_DL_URL() As String
            Get
                Return CType(Me("PLAYER_DL_URL"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ActiveX")>  _
        Public ReadOnly Property PATH_ACTIVEX_FOLDER() As String
            Get
                Return CType(Me("PATH_ACTIVEX_FOLDER"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("instRText.html")>  _
        Public ReadOnly Property FILE_NAME_AX_HTML() As String
            Get
                Return CType(Me("FILE_NAME_AX_HTML"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("r_text2.ocx")>  _
        Public ReadOnly Property FILE_NAME_RTEXT_OCX() As String
            Get
                Return CType(Me("FILE_NAME_RTEXT_OCX"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FIRST_LAUNCH() As Boolean
            Get
                Return CType(Me("FIRST_LAUNCH"),Boolean)
            End Get
            Set
                Me("FIRST_LAUNCH") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://pos.eltevik.com/PHD/PHD1/FAQ2/Student/POS_helpdesk/student_helpdesk.html")>  _
        Public ReadOnly Property INQUIRY_URL() As String
            Get
                Return CType(Me("INQUIRY_URL"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://windows.microsoft.com/ja-JP/windows7/How-do-I-log-on-as-an-administrator")>  _
        Public ReadOnly Property ADMIN_CHECK_URL() As String
            Get
                Return CType(Me("ADMIN_CHECK_URL"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://drmlicense.one.microsoft.com/Indivsite/ja/indivit.asp")>  _
        Public ReadOnly Property SEC_UPGRADE_URL() As String
            Get
                Return CType(Me("SEC_UPGRADE_URL"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.microsoft.com/japan/windows/windowsmedia/download/default.aspx")>  _
        Public ReadOnly Property WMP_UPGRADE_URL() As String
            Get
                Return CType(Me("WMP_UPGRADE_URL"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://pos.eltevik.com/PHD/PHD1/FAQ2/Student/instruction/WMPRollback.html")>  _
        Public ReadOnly Property XPWMP_REINSTALL_URL() As String
            Get
                Return CType(Me("XPWMP_REINSTALL_URL"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://pos.eltevik.com/PHD/PHD1/FAQ2/Student/instruction/SecuritySoft.html")>  _
        Public ReadOnly Property SECSOFT_TB_SET_URL() As String
            Get
                Return CType(Me("SECSOFT_TB_SET_URL"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSc"& _ 
            "hema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>eltevik.com<"& _ 
            "/string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>alvonia.net</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public ReadOnly Property BROWSER_COMPATI_SITES() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("BROWSER_COMPATI_SITES"),Global.System.Collections.Specialized.StringCollection)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://go.microsoft.com/fwlink?LinkId=105000")>  _
        Public ReadOnly Property URL_RESETDRM() As String
            Get
                Return CType(Me("URL_RESETDRM"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://support.microsoft.com/fixit/ja")>  _
        Public ReadOnly Property URL_FIXIT() As String
            Get
                Return CType(Me("URL_FIXIT"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://pos.eltevik.com/SSO2/INFO/installer/htmlpages/vodhelp/html/2010122018359109"& _ 
            ".htm")>  _
        Public ReadOnly Property URL_CREATE_ACCOUNT() As String
            Get
                Return CType(Me("URL_CREATE_ACCOUNT"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://support.microsoft.com/kb/2539155/ja")>  _
        Public ReadOnly Property URL_IERESET() As String
            Get
                Return CType(Me("URL_IERESET"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://pos.eltevik.com/info/requirements/pos_pc_spec.htm")>  _
        Public ReadOnly Property URL_RECOMMEND() As String
            Get
                Return CType(Me("URL_RECOMMEND"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property VOD_SAMPLE_SUCCESS() As Boolean
            Get
                Return CType(Me("VOD_SAMPLE_SUCCESS"),Boolean)
            End Get
            Set
                Me("VOD_SAMPLE_SUCCESS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5.1.0.0")>  _
        Public Property REQUIRED_SL_VERSION() As String
            Get
                Return CType(Me("REQUIRED_SL_VERSION"),String)
            End Get
            Set
                Me("REQUIRED_SL_VERSION") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://pos.eltevik.com/SSO2/INFO/installer/htmlpages/vodhelp/html/201471617190590"& _ 
            ".htm")>  _
        Public ReadOnly Property URL_ERRORCODE() As String
            Get
                Return CType(Me("URL_ERRORCODE"),String)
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
        Friend ReadOnly Property Settings() As Global.HelpDesk.My.MySettings
            Get
                Return Global.HelpDesk.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
