''' <summary>
''' Internet Explorerアドオン処理クラス
''' </summary>
Public Class SetBrowserAddOn

    ''' <summary>
    ''' Windows Media PlayerアドオンのCLSID
    ''' </summary>
    Private CLSID_WMP As String = "{6BF52A52-394A-11d3-B153-00C04F79FAA6}"
    ''' <summary>
    ''' AdobePDFReaderアドオンのCLSID
    ''' </summary>
    Private CLSID_PDF As String = "{CA8A9780-280D-11CF-A24D-444553540000}"
    ''' <summary>
    ''' Used as a second installation check for the PDF add-on only. The Windows Media Player check
    ''' passes no content type.
    ''' </summary>
    Private CONTENTTYPE_PDF As String = "application/pdf"
    Private REG_SUBKEY_FORMAT_EXT_STATS As String = "Software\Microsoft\Windows\CurrentVersion\Ext\Stats\{0}\iexplore\"
    Private REG_SUBKEY_FORMAT_EXT_SETTING As String = "Software\Microsoft\Windows\CurrentVersion\Ext\Settings\{0}\"
    ''' <summary>
    ''' Full HKEY_CURRENT_USER paths, with {0} replaced by the CLSID, in the form
    ''' My.Computer.Registry.GetValue and SetValue accept.
    ''' </summary>
    Private REG_KEY_FORMAT_EXT_STATS As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Ext\Stats\{0}\iexplore\"
    Private REG_KEY_FORMAT_EXT_SETTING As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Ext\Settings\{0}"

    ''' <summary>
    ''' Builds a new two-element array on each read, PDF first and Windows Media Player second, so
    ''' callers may change it freely.
    ''' </summary>
    Public Shared ReadOnly Property ADDON_LIST() As String()
        Get
            Dim result(1) As String
            result(0) = "Adobe PDF Reader"
            result(1) = "Windows Media Player"

            Return result
        End Get
    End Property

    ''' <summary>
    ''' アドオンがインストールされていればTrue
    ''' </summary>
    ''' <param name="clsid"></param>
    ''' <param name="contentType"></param>
    ''' <returns></returns>
    Private Function isAddOnInstalled(ByVal clsid As String, Optional ByVal contentType As String = "") As Boolean
        ' Installed means the CLSID exists and, when a content type is given, that the content
        ' type exists too. An empty or Nothing contentType skips the second check.
        If (Not RegistryAgent.isExistCLSID(clsid)) Then
            Return False
        End If

        If (Not String.IsNullOrEmpty(contentType)) Then
            If (Not RegistryAgent.isExistContentType(contentType)) Then
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' アドオンが有功になっていればTrue
    ''' </summary>
    ''' <param name="clsid"></param>
    ''' <returns></returns>
    Private Function isAddOnEnabled(ByVal clsid As String) As Boolean
        Dim regSubdataKey As String
        Dim regExtKey As String
        regSubdataKey = String.Format(REG_KEY_FORMAT_EXT_STATS, clsid)
        regExtKey = String.Format(REG_KEY_FORMAT_EXT_SETTING, clsid)

        ' A missing Flags value reads as 0, so an add-on with no Stats or Settings entries counts
        ' as enabled.
        Dim flagPermitRunStats As Integer = RegistryAgent.GetRegValInt(regSubdataKey, "Flags", 0)
        Dim flagPermitRunSetting As Integer = RegistryAgent.GetRegValInt(regExtKey, "Flags", 0)
        
        Dim iecheck As New LibPosEnv.IECheck
        ' From major version 7 on, only the Settings flag decides. Below that, both flags must be
        ' 0. For example, Stats Flags 0 with Settings Flags 1 gives False in both branches.
        If (7 <= iecheck.Version.Major) Then
            Return (0 = flagPermitRunSetting)
        End If

        Return ((0 = flagPermitRunStats) And (0 = flagPermitRunSetting))
    End Function

    ''' <summary>
    ''' アドオンを有功化
    ''' </summary>
    ''' <param name="clsid"></param>
    ''' <returns></returns>
    Private Function setAddOnEnable(ByVal clsid As String) As Boolean
        ' アドオンの有無チェック
        If (Not isAddOnInstalled(clsid)) Then
            Return False
        End If

        Dim regExtKey As String
        Dim regSubdataKey As String
        regSubdataKey = String.Format(REG_KEY_FORMAT_EXT_STATS, clsid)
        regExtKey = String.Format(REG_KEY_FORMAT_EXT_SETTING, clsid)

        ' Installation is judged by CLSID alone here. When the add-on is disabled, deleting the
        ' Settings key and writing Stats Flags as DWord 0 makes both flags read by isAddOnEnabled
        ' come back as 0. An add-on that is already enabled is left untouched and still yields
        ' True.
        If (Not isAddOnEnabled(clsid)) Then
            RegistryAgent.deleteRegistryKey(regExtKey)
            My.Computer.Registry.SetValue(regSubdataKey, "Flags", 0, Microsoft.Win32.RegistryValueKind.DWord)
        End If

        Return True
    End Function

    ''' <summary>
    ''' 現在のステータスを取得
    ''' </summary>
    ''' <param name="outStatusStr"></param>
    ''' <returns></returns>
    Public Function GetStatus(ByRef outStatusStr As String) As Boolean
        Dim result As Boolean
        result = True

        ' Both add-ons are checked with no early return, so every problem is appended, not just
        ' the first. The enabled check runs only for an installed add-on.
        If (Not isAddOnInstalled(CLSID_PDF, CONTENTTYPE_PDF)) Then
            ' Messages are appended to whatever string the caller passed in. A Nothing string acts
            ' as empty with the & operator.
            outStatusStr &= "未設定→Adobe PDF Readerのアドオンがインストールされていません。" & System.Environment.NewLine
            result = False
        Else
            If (Not isAddOnEnabled(CLSID_PDF)) Then
                outStatusStr &= "未設定→Adobe PDF Readerのアドオンが有効になっていません。" & System.Environment.NewLine
                result = False
            End If
        End If

        If (Not isAddOnInstalled(CLSID_WMP)) Then
            outStatusStr &= "未設定→Windows Media Playerのアドオンがインストールされていません。" & System.Environment.NewLine
            result = False
        Else
            If (Not isAddOnEnabled(CLSID_WMP)) Then
                outStatusStr &= "未設定→Windows Media Playerのアドオンが有効になっていません。" & System.Environment.NewLine
                result = False
            End If
        End If

        If (result) Then
            outStatusStr &= "完了" & System.Environment.NewLine
        End If

        Return result
    End Function

    ''' <summary>
    ''' アドオンを有効化
    ''' </summary>
    ''' <param name="outResultStr"></param>
    ''' <returns></returns>
    Public Function SetBrowserAddOnEnable(ByRef outResultStr As String) As Boolean
        Dim result As Boolean
        result = True

        ' AdobePDFReader
        If (Not setAddOnEnable(CLSID_PDF)) Then
            ' False here means only that the PDF CLSID is not registered. The Windows Media Player
            ' step still runs afterwards, so both sets of messages can appear together.
            outResultStr &= "パソコンにAdobe PDF Readerがインストールされておりません。" & System.Environment.NewLine
            outResultStr &= "Adobe PDF Readerをインストールしてから実施して下さい。" & System.Environment.NewLine
            result = False
        End If

        ' WindowsMediaPlayer
        If (Not setAddOnEnable(CLSID_WMP)) Then
            outResultStr &= "Windows Media Playerアドオンを有効にできませんでした。" & System.Environment.NewLine
            outResultStr &= "Windows Media Playerをインストールしてから実施して下さい。" & System.Environment.NewLine
            result = False
        End If

        If (result) Then
            outResultStr &= "Internet Explorerの関連アドオンを有効に設定しました。" & System.Environment.NewLine
        End If

        ' Registry write failures are not caught here and propagate to the caller.
        Return result
    End Function
End Class
