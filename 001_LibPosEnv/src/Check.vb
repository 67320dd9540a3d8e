' Environment checks and setup helpers for a Windows PC: the classes read the registry, WMI, drive
' and service state to report on hardware, the OS, installed software and Windows Media Player
' settings. WmpAssociation.GetStatus chains five checks into one status text: installation,
' program access, file association, protocol association and default player. SetWmpAssociation
' writes the same registry values in the order access, files, protocols, default player. The WMP
' association code branches on the OS type held by EnvInfo.Instance.OS: Windows 7 and later use
' UserChoice Progid values, and older systems use FileExts Application values and shell command
' lines. AdminCheck, CPUCheck, MemoryCheck, OSCheck and PcModelCheck capture their values once in
' their constructors, while AdobeReaderCheck, FlashPlayerCheck, HDDCheck and WmpShareingService
' query the system on every call.
Imports Microsoft.Win32
Imports System.Security.Principal
Imports System.IO
Imports System.ComponentModel
Imports System.Security.AccessControl
Imports System.ServiceProcess

Imports System.Text.RegularExpressions
Imports NetFwTypeLib

' WMP11初期設定の共通処理
Public Class WmpAssociation
    ''' <summary>
    ''' Used in two ways: as a substring looked for in the default value of the player's HKCR
    ''' Applications key, and as the exact string written to and compared against the default media
    ''' client value.
    ''' </summary>
    Private Shared WMP_NAME As String = "Windows Media Player"
    ''' <summary>
    ''' Builds the HKCR Applications key path and is the substring that marks a command line or
    ''' Application value as pointing to the player, for example a command ending in wmplayer.exe
    ''' "%L".
    ''' </summary>
    Private Shared WMP_APP As String = "wmplayer.exe"

    Sub New()

    End Sub

    ''' <summary>
    ''' インストールチェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function isInstalled() As Boolean
        Dim appPath As String
        ' An empty fallback is passed, and the result is then searched for the player name;
        ' IndexOf(String) without a comparison argument is case-sensitive, so the name must appear
        ' with exactly this casing.
        appPath = RegistryAgent.GetRegValDefault("HKEY_CLASSES_ROOT\Applications\" + WMP_APP, "")
        Return (appPath.IndexOf(WMP_NAME) >= 0)
    End Function

    ''' <summary>
    ''' アクセス有無チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function isAccessEnabled() As Boolean

        Dim capRegPath As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player\" & _
                                   "\Capabilities\"    ' ラストの「\」は意図的なもの
        Dim iifoRegPath As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player\InstallInfo\"
        Dim capHidden As Integer
        Dim iiVisibles As Integer

        ' The fallbacks 0 and 1 are the enabled values, so an absent Hidden or IconsVisible counts
        ' as accessible; only Hidden = 1 or IconsVisible = 0 disables access, for example Hidden 0
        ' with IconsVisible 0 returns False.
        capHidden = RegistryAgent.GetRegValInt(capRegPath, "Hidden", 0)
        iiVisibles = RegistryAgent.GetRegValInt(iifoRegPath, "IconsVisible", 1)

        Return (capHidden <> 1) And (iiVisibles <> 0)

    End Function

    ''' <summary>
    ''' メディアプレーヤーへのプログラムのアクセスを有効に設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setAccessEnable()

        ' Uses the same two paths isAccessEnabled reads, so after both writes Hidden is 0 and
        ' IconsVisible is 1 and that check passes; Registry.SetValue creates a key when it is
        ' missing.
        Dim capRegPath As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player\" & _
                                   "\Capabilities\"    ' ラストの「\」は意図的なもの
        Dim iifoRegPath As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player\InstallInfo\"

        Microsoft.Win32.Registry.SetValue(capRegPath, "Hidden", 0, RegistryValueKind.DWord)

        Microsoft.Win32.Registry.SetValue(iifoRegPath, "IconsVisible", 1, RegistryValueKind.DWord)
    End Sub

    ''' <summary>
    ''' 対応する拡張子を取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function getFileExtentions() As String()   ' Win7以降
        Dim result() As String

        ' Win7以降はWMP11の場合でも「SupportedTypes」が取得できないため「FileAssociations」から取得
        If (EnvInfo.Instance.OS.OsType = OSCheck.OS_TYPE_ENUM.AfterWin7) Then
            ' On Windows 7 and later the names under Capabilities\FileAssociations are the
            ' extensions the player registers, each mapped to a ProgId; isFileAssociated and
            ' setFileAssociation read those same values per extension.
            result = RegistryAgent.GetRegNames("HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player\Capabilities\FileAssociations")
        Else
            ' Older systems list the extensions under the SupportedTypes key of the player's
            ' Applications entry.
            result = RegistryAgent.GetRegNames("HKEY_CLASSES_ROOT\Applications\" + WMP_APP + "\SupportedTypes")
        End If

        Return result
    End Function

    ''' <summary>
    ''' 対応するプロトコルを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function getProtocols() As String()   ' Win7以降
        Dim result() As String

        If (EnvInfo.Instance.OS.OsType = OSCheck.OS_TYPE_ENUM.AfterWin7) Then
            result = RegistryAgent.GetRegNames("HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player\Capabilities\URLAssociations")
        Else
            ' ReDim to -1 gives a zero-length array, not Nothing, so the callers' Nothing checks
            ' pass and their loops run zero times, leaving their result True.
            ReDim result(-1)  ' [0]は無し
        End If

        Return result
    End Function

    ''' <summary>
    ''' 既定のメディアプレーヤーを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function getClientsMediaDefault() As String
        Dim regKey As String
        ' The key path comes from application settings; GetStatus treats the player as default
        ' only when this default value equals WMP_NAME exactly.
        regKey = My.Settings.REG_CLIENT_MEDIA

        Return RegistryAgent.GetRegValDefault(regKey, "")
    End Function

    ''' <summary>
    ''' 既定のメディアプレーヤーをセット
    ''' </summary>
    ''' <param name="app"></param>
    ''' <remarks></remarks>
    Private Shared Sub setClientsMediaDefault(app As String)
        Dim regKey As String
        regKey = My.Settings.REG_CLIENT_MEDIA

        ' An empty value name writes the key's default value, which is the value
        ' getClientsMediaDefault reads.
        Microsoft.Win32.Registry.SetValue(regKey, "", _
                                          app, RegistryValueKind.String)
    End Sub

    ' ★★★Win7以降への対応
    ''' <summary>
    ''' ファイル関連付けチェック(現在の関連付けプログラムがwmplayer.exeかチェック）
    ''' </summary>
    ''' <param name="outStatusStr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function isFileAssociated(Optional ByRef outStatusStr As String = "") As Boolean

        ' Starts True and is cleared by any mismatching extension, but the loop never exits early,
        ' so every extension still adds a detail line to outStatusStr.
        Dim result As Boolean = True

        Dim filetypes() As String = getFileExtentions()
        ' {0} takes the extension as listed, for example ".mp3" gives ...\FileExts\.mp3\; the
        ' trailing backslash lets the Win7 branch append UserChoice\ directly.
        Dim regFileExt As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\{0}\"

        ' Both Nothing and an empty list count as failure here, unlike isProtocolAssociation's
        ' counterpart, which accepts an empty list.
        If (filetypes Is Nothing _
            OrElse filetypes.Count = 0) Then
            outStatusStr = outStatusStr _
                & String.Format("対応する拡張子の情報が取得できませんでした。") _
                & System.Environment.NewLine
            Return False
        End If

        ' WMP11の属する「HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player\Capabilities\FileAssociations」にすべてのファイル拡張子用の
        ' キーがあるのでキーの数分ループする
        ' その際は、ユーザーが変更した拡張子(UserChoice)か、デフォルトの拡張子(Local machine)かで分けつつ処理する
        For Each ft As String In filetypes

            If (EnvInfo.Instance.OS.OsType = OSCheck.OS_TYPE_ENUM.AfterWin7) Then

                Dim regFileApp As String = String.Format(regFileExt, ft) + "UserChoice\"
                Dim progId As String
                ' Progid under UserChoice is the per-user override for the extension; when it is
                ' missing or empty, the machine default class from HKCR\<ext> is compared instead.
                progId = RegistryAgent.GetRegValString(regFileApp, "Progid", "")

                ' 現在登録されている規定のProgIdを取得できなければ、Local machineの既定のProgIDを探す
                If (String.IsNullOrEmpty(progId)) Then
                    progId = RegistryAgent.GetRegValDefault(String.Format("HKEY_CLASSES_ROOT\{0}\", ft), "")
                End If

                Dim regWmpProgId As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player\Capabilities\FileAssociations\"
                Dim wmpProgId As String
                wmpProgId = RegistryAgent.GetRegValString(regWmpProgId, ft, "")

                ' Both sides are upper-cased, so ProgIds that differ only in case still match; if
                ' both reads come back empty they compare equal and the extension counts as
                ' matched.
                If (progId.ToUpper <> wmpProgId.ToUpper) Then
                    ' OSに登録されている上書き関連付け情報が、WMPが登録しようとしている関連付け情報と異なっている
                    result = False
                    ' {0,-5} and {1,-8} pad short values to 5 and 8 characters so the report
                    ' columns line up; longer values are printed in full, not cut.
                    outStatusStr = outStatusStr _
                                   & String.Format("拡張子[{0,-5}] 現在の関連付けProgid[{1,-8}] WMPのProgid[{2,-8}]", _
                                                   ft, _
                                                   progId, _
                                                   wmpProgId) _
                                   & System.Environment.NewLine
                Else
                    ' OSに登録されている上書き関連付け情報が、WMPが登録しようとしている関連付け情報と一致している
                    outStatusStr = outStatusStr _
                                   & String.Format("拡張子[{0,-5}] 現在の関連付けProgid[{1,-8}]", _
                                                   ft, _
                                                   progId) _
                                   & System.Environment.NewLine
                End If

            Else

                Dim regFileApp As String = String.Format(regFileExt, ft)
                Dim app As String
                ' Before Windows 7 an explicit user choice is the Application value under
                ' FileExts; setFileAssociation writes wmplayer.exe there, which the substring test
                ' below then accepts.
                app = RegistryAgent.GetRegValString(regFileApp, "Application", "")

                If (Not String.IsNullOrEmpty(app)) Then

                    ' ユーザーが明示的に関連付けプログラムを指定している場合(UserChoice)

                    If (app.IndexOf(WMP_APP) < 0) Then
                        ' wmplayer完全パスとapp文字列を比較し、文字列が含まれない場合はwmplayer以外がアプリにセットされているためfalse
                        result = False
                    End If

                    outStatusStr = outStatusStr _
                                   & String.Format("拡張子[{0,-5}] 現在の関連付け[{1,-8}]", _
                                                   ft, _
                                                   app) _
                                   & System.Environment.NewLine

                Else
                    ' 関連付けプログラムがユーザーにより明示的に指定されていない(Local machine)

                    ' 関連付けファイルクラス名を取得
                    Dim regFileClass As String = String.Format("HKEY_CLASSES_ROOT\{0}\", ft)

                    Dim fileClass As String
                    ' An empty value name reads the key's default value, which is the file class
                    ' the extension maps to.
                    fileClass = RegistryAgent.GetRegValString(regFileClass, "", "")

                    ' With no class nothing is registered to open the extension, so it fails and
                    ' is reported with a blank association column.
                    If (String.IsNullOrEmpty(fileClass)) Then
                        ' Classが存在しない
                        outStatusStr = outStatusStr _
                                       & String.Format("拡張子[{0,-5}] 現在の関連付け[        ]", _
                                                       ft) _
                                       & System.Environment.NewLine

                        result = False

                    Else

                        ' opend-with-??? によるプログラム指定がなければユーザーによるデフォルトプログラム指定(shell\open)がセットされている
                        ' ???に関連付けを表す文字列が入っているためRegistryAgent#GetRegValDefaultでは処理できない

                        Dim regFileOpenWith As String = String.Format("HKEY_CLASSES_ROOT\{0}\shell", fileClass)

                        Dim openWith As String
                        ' The default value of the class's shell key names the default verb; when
                        ' it is empty, the open verb is used.
                        openWith = RegistryAgent.GetRegValString(regFileOpenWith, "", "")

                        Dim fileOpenApp As String

                        ' Example: a class whose shell default is "play" reads shell\play\command,
                        ' and a class with no shell default reads shell\open\command.
                        If (String.IsNullOrEmpty(openWith)) Then
                            fileOpenApp = RegistryAgent.GetRegValDefault(String.Format("HKEY_CLASSES_ROOT\{0}\shell\open\command", fileClass), "")

                        Else
                            fileOpenApp = RegistryAgent.GetRegValDefault(String.Format("HKEY_CLASSES_ROOT\{0}\shell\{1}\command", fileClass, openWith), "")

                        End If

                        outStatusStr = outStatusStr _
                                       & String.Format("拡張子[{0,-5}] 現在の関連付け[{1}]", _
                                                       ft, _
                                                       fileOpenApp) _
                                       & System.Environment.NewLine

                        ' Passes if the command line contains wmplayer.exe anywhere, with quotes
                        ' and arguments around it; an empty command fails because IndexOf returns
                        ' -1.
                        If (fileOpenApp.IndexOf(WMP_APP) < 0) Then

                            result = False
                        End If
                    End If
                End If
            End If
        Next

        Return result
    End Function

    ' ★★★Win7以降への対応
    ''' <summary>
    ''' プロトコル関連付けチェック(現在の関連付けプログラムがwmplayer.exeかチェック）
    ''' </summary>
    ''' <param name="outStatusStr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function isProtocolAssociated(Optional ByRef outStatusStr As String = "") As Boolean

        ' Only a Nothing list fails; an empty list, which getProtocols always returns before
        ' Windows 7, leaves result True with no detail lines.
        Dim result As Boolean = True

        Dim protocols() As String = getProtocols()
        ' {0} takes a protocol name P from URLAssociations, giving ...\UrlAssociations\P\, to
        ' which UserChoice\ is appended below.
        Dim regUrlAssoc As String = "HKEY_CURRENT_USER\Software\Microsoft\Shell\Associations\UrlAssociations\{0}\"

        If (protocols Is Nothing) Then
            outStatusStr = outStatusStr _
                & String.Format("対応するプロトコルの情報が取得できませんでした。") _
                & System.Environment.NewLine
            Return False
        End If

        ' WMP11の属する「HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player\Capabilities\URLAssociations」にすべてのプロトコル用の
        ' キーがあるのでキーの数分ループする
        For Each protocol As String In protocols

            If (EnvInfo.Instance.OS.OsType = OSCheck.OS_TYPE_ENUM.AfterWin7) Then
                Dim regUserChoice As String = String.Format(regUrlAssoc, protocol) + "UserChoice\"
                Dim progId As String
                progId = RegistryAgent.GetRegValString(regUserChoice, "Progid", "")

                If (Not String.IsNullOrEmpty(progId)) Then

                    Dim regWmpProgId As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player\Capabilities\URLAssociations\"
                    Dim wmpProgId As String
                    wmpProgId = RegistryAgent.GetRegValString(regWmpProgId, protocol, "")

                    ' Compared with <> and no upper-casing, so here a ProgId that differs only in
                    ' letter case counts as a mismatch.
                    If (progId <> wmpProgId) Then
                        ' OSに登録されている上書き関連付け情報が、WMPが登録しようとしている関連付け情報と異なっている
                        result = False
                        outStatusStr = outStatusStr _
                                       & String.Format("プロトコル[{0,-5}] 現在の関連付けProgid[{1,-8}] WMPのProgid[{2,-8}]", _
                                                       protocol, _
                                                       progId, _
                                                       wmpProgId) _
                                       & System.Environment.NewLine
                    Else
                        ' OSに登録されている上書き関連付け情報が、WMPが登録しようとしている関連付け情報と一致している
                        outStatusStr = outStatusStr _
                                       & String.Format("プロトコル[{0,-5}] 現在の関連付け[{1,-8}]", _
                                                       protocol, _
                                                       progId) _
                                       & System.Environment.NewLine
                    End If
                Else
                    ' With no per-user choice, the protocol's HKCR open command decides, and an
                    ' empty or non-WMP command fails.
                    Dim app As String = RegistryAgent.GetRegValDefault(String.Format("HKEY_CLASSES_ROOT\{0}\shell\open\command\", protocol), "")
                    outStatusStr = outStatusStr _
                                   & String.Format("プロトコル[{0,-5}] 現在の関連付け[{1}]", _
                                                   protocol, _
                                                   app) _
                                   & System.Environment.NewLine

                    ' プログラムが取得できない、又はwmpと異なるアプリケーション
                    If (String.IsNullOrEmpty(app) OrElse app.IndexOf(WMP_APP) < 0) Then
                        result = False
                    End If
                End If
            Else
                ' This branch only records the protocol name and never changes result.
                outStatusStr = outStatusStr _
                               & String.Format("プロトコル[{0,-5}]", _
                                                protocol) _
                               & System.Environment.NewLine
            End If
        Next

        Return result

    End Function

    ' ★★★Win7以降への対応
    ''' <summary>
    ''' ファイル関連付け設定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function setFileAssociation(Optional ByRef outStatusStr As String = "") As Boolean

        ' Returns False only when the extension list is missing or some extension has no WMP
        ' ProgId; extensions skipped because their UserChoice key is absent leave result True.
        Dim result As Boolean = True

        Dim filetypes() As String = getFileExtentions()
        Dim regFileExt As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\{0}\"

        If (filetypes Is Nothing _
            OrElse filetypes.Count = 0) Then
            outStatusStr = outStatusStr _
                & String.Format("対応する拡張子の情報が取得できませんでした。") _
                & System.Environment.NewLine
            Return False
        End If

        For Each ft As String In filetypes


            If (EnvInfo.Instance.OS.OsType = OSCheck.OS_TYPE_ENUM.AfterWin7) Then

                Dim regWmpProgId As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player\Capabilities\FileAssociations\"
                ' The target is the ProgId the player registered for this extension, the same
                ' value isFileAssociated compares against.
                Dim wmpProgId As String = RegistryAgent.GetRegValString(regWmpProgId, ft, "")

                If String.IsNullOrEmpty(wmpProgId) Then
                    ' WMPの関連付けファイルタイプが取得できない
                    outStatusStr = outStatusStr _
                             & String.Format("拡張子[{0,-5}]のProgidが取得できませんでした。", _
                                             ft) _
                             & System.Environment.NewLine
                    result = False
                Else

                    Dim regFileApp As String = String.Format(regFileExt, ft) + "UserChoice\"
                    ' Substring(18) drops "HKEY_CURRENT_USER\" (17 letters plus the backslash),
                    ' because OpenSubKey on Registry.CurrentUser takes a path relative to that
                    ' hive; the result is Nothing when the key does not exist.
                    Dim existingRegWin7 As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(regFileApp.Substring(18), Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree) 'HKEY_CURRENT_USER\以降のパスを指定

                    ' Only an existing UserChoice key is rewritten and none is created, so an
                    ' extension with no user override keeps its machine default, which
                    ' isFileAssociated falls back to.
                    If (existingRegWin7 Is Nothing) Then
                        ' 関連付け無しなら前処理無し
                    Else

                        ' =============================================================================
                        ' Administrators グループにフルコントロールのアクセス許可を設定
                        ' =============================================================================
                        Dim SubKeySec As System.Security.AccessControl.RegistrySecurity = existingRegWin7.GetAccessControl()
                        ' This is an Allow entry giving Administrators FullControl. InheritanceFlags.None
                        ' limits it to this key and keeps it off subkeys. It is set before Progid is written.
                        Dim fullControlRule As New System.Security.AccessControl.RegistryAccessRule("Administrators", _
                                                                                         RegistryRights.FullControl, _
                                                                                         System.Security.AccessControl.InheritanceFlags.None, _
                                                                                         System.Security.AccessControl.PropagationFlags.None, _
                                                                                         AccessControlType.Allow)
                        ' The rule is merged into the key's current security rather than replacing
                        ' it; nothing here catches a failure from SetAccessControl or SetValue, so
                        ' such an exception leaves the method and ends the loop.
                        SubKeySec.AddAccessRule(fullControlRule)
                        existingRegWin7.SetAccessControl(SubKeySec)

                        ' =====================================================================================

                        ' 関連付け設定
                        existingRegWin7.SetValue("Progid", wmpProgId, RegistryValueKind.String)
                        ' Closing releases the handle before the same value is written a second
                        ' time by full path below.
                        existingRegWin7.Close()

                        ' My.Computer.Registry.SetValueではRegistryKey#SetValueで発生する例外をキャッチできない
                        My.Computer.Registry.SetValue(regFileApp, "Progid", wmpProgId, RegistryValueKind.String)

                    End If

                End If

            Else
                ' 上にある開くプログラムに対する関連付けを上書きする
                ' HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts\<拡張子>\Application 
                ' に wmplayer.exe を登録
                Dim regFileApp As String = String.Format(regFileExt, ft)

                ' This is the value the pre-Win7 branch of isFileAssociated reads; SetValue
                ' creates the FileExts subkey if needed, so every listed extension is written.
                My.Computer.Registry.SetValue(regFileApp, "Application", WMP_APP, RegistryValueKind.String)
            End If

        Next

        Return result
    End Function

    ' ★★★Win7以降への対応
    ''' <summary>
    ''' プロトコル関連付け設定
    ''' </summary>
    ''' <param name="outStatusStr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function setProtocolAssociation(Optional ByRef outStatusStr As String = "") As Boolean

        ' Before Windows 7 the protocol list is empty, so nothing is written and True is returned.
        Dim result As Boolean = True

        Dim protocols() As String = getProtocols()
        Dim regUrlAssoc As String = "HKEY_CURRENT_USER\Software\Microsoft\Shell\Associations\UrlAssociations\{0}\"

        If (protocols Is Nothing) Then
            outStatusStr = outStatusStr _
                & String.Format("対応するプロトコルの情報が取得できませんでした。") _
                & System.Environment.NewLine
            Return False
        End If

        For Each protocol As String In protocols


            If (EnvInfo.Instance.OS.OsType = OSCheck.OS_TYPE_ENUM.AfterWin7) Then
                Dim regWmpProgId As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player\Capabilities\URLAssociations\"
                Dim wmpProgId As String = RegistryAgent.GetRegValString(regWmpProgId, protocol, "")

                If String.IsNullOrEmpty(wmpProgId) Then
                    ' WMPの関連付けファイルタイプが取得できない
                    outStatusStr = outStatusStr _
                             & String.Format("プロトコル[{0,-5}]のProgidが取得できませんでした。", _
                                             protocol) _
                             & System.Environment.NewLine
                    result = False
                Else

                    Dim regUserChoice As String = String.Format(regUrlAssoc, protocol) + "UserChoice\"
                    ' Unlike the file case, Registry.SetValue creates UserChoice when it is
                    ' absent, so every protocol with a WMP ProgId gets a per-user Progid.
                    Microsoft.Win32.Registry.SetValue(regUserChoice, "Progid", _
                                                      wmpProgId, RegistryValueKind.String)
                End If
            End If
        Next

        Return result
    End Function

    ''' <summary>
    ''' WMP初期設定の状況取得
    ''' </summary>
    ''' <param name="outStatusStr"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetStatus(ByRef outStatusStr As String) As Boolean
        ' outStatusStr is appended to and never cleared, so text the caller passes in stays at the
        ' front; when the player is not installed, only that line is added and no other check
        ' runs.
        If (Not isInstalled()) Then
            outStatusStr = outStatusStr _
                & "未設定" & "→" _
                & "Windows Media Playerのシステム情報が取得できません(インストールされていない可能性があります)。" _
                & System.Environment.NewLine
            Return False
        End If

        Dim result As Boolean = True
        ' Per-extension and per-protocol lines collect here and are appended after the summary and
        ' a blank line, so the report reads summary first, then details.
        Dim detailStr As String = ""

        ' Each later check runs even after an earlier one fails, so one call reports every unmet
        ' setting; result stays True only if all four pass.
        If (Not isAccessEnabled()) Then
            outStatusStr = outStatusStr _
                & "未設定" & "→" _
                & "Windows Media Playerへのプログラムのアクセスが有効になっていません。" _
                & System.Environment.NewLine
            result = False
        End If

        If (Not isFileAssociated(detailStr)) Then
            outStatusStr = outStatusStr _
                & "未設定" & "→" _
                & "Windows Media Playerは全項目の既定のプログラムに設定されていません。" _
                & System.Environment.NewLine
            result = False
        End If

        If (Not isProtocolAssociated(detailStr)) Then
            outStatusStr = outStatusStr _
                & "未設定" & "→" _
                & "Windows Media Playerは全プロトコルの既定のプログラムに設定されていません。" _
                & System.Environment.NewLine
            result = False
        End If

        ' Exact, case-sensitive equality with the name SetWmpAssociation writes.
        If (getClientsMediaDefault() <> WMP_NAME) Then
            outStatusStr = outStatusStr _
                & "未設定" & "→" _
                & "Windows Media Playerは既定のメディアプレーヤーに設定されていません。" _
                & System.Environment.NewLine
            result = False
        End If

        ' 完了 is added only when nothing failed; the blank line and the detail text are appended in
        ' both cases.
        If (result = True) Then
            outStatusStr = outStatusStr _
                & "完了" _
                & System.Environment.NewLine
        End If

        outStatusStr = outStatusStr _
            & System.Environment.NewLine

        outStatusStr = outStatusStr _
            & detailStr
        Return result
    End Function

    ''' <summary>
    ''' WMP初期設定(GetStatusが確認する設定を行う)
    ''' </summary>
    ''' <param name="outStatusStr"></param>
    ''' <returns>全ての設定ができた場合にTrue</returns>
    ''' <remarks></remarks>
    Public Function SetWmpAssociation(ByRef outStatusStr As String) As Boolean
        If (Not isInstalled()) Then
            outStatusStr = outStatusStr _
                & "Windows Media Playerのシステム情報が取得できません(インストールされていない可能性があります)。" _
                & System.Environment.NewLine
            Return False
        End If

        setAccessEnable()
        ' The steps follow the order GetStatus checks them; failure lines from the two set calls
        ' go straight into outStatusStr.
        Dim result As Boolean = setFileAssociation(outStatusStr)
        ' setProtocolAssociation is evaluated before And, so it runs even when the file step
        ' failed; the access and default-player writes do not affect the return value.
        result = setProtocolAssociation(outStatusStr) And result
        ' Writes WMP_NAME, the value GetStatus compares for equality.
        setClientsMediaDefault(WMP_NAME)

        If (result) Then
            outStatusStr = outStatusStr _
                & "Windows Media Playerを既定のプログラムに設定しました。" _
                & System.Environment.NewLine
        End If
        Return result
    End Function

End Class


''' <summary>
''' WMP11共有サービスの操作クラス
''' </summary>
''' <remarks></remarks>
Public Class WmpShareingService
    ''' <summary>
    ''' Each public method builds a new ServiceController, so no state is kept between calls; an
    ''' InvalidOperationException, which ServiceController raises when for example the service does
    ''' not exist, becomes False.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' サービスを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function getServiceControl() As System.ServiceProcess.ServiceController
        ' The name may match either the service name or the display name on the local machine
        ' ("."); the service is contacted only when a member such as Status is used.
        Dim sc As ServiceController = New ServiceController("Windows Media Player Network Sharing Service", _
                                                            ".")

        Return sc
    End Function

    ''' <summary>
    ''' サービスの稼働状況を取得
    ''' </summary>
    ''' <returns>True - 稼働中</returns>
    ''' <remarks></remarks>
    Public Shared Function isServiceRunning() As Boolean
        Dim sc As ServiceController = getServiceControl()
        Dim result As Boolean

        Try
            ' Any state other than Stopped counts as running, including StartPending, StopPending
            ' and Paused.
            result = sc.Status <> ServiceControllerStatus.Stopped
        Catch ex As InvalidOperationException
            result = False
        Finally
            sc = Nothing
        End Try

        Return result
    End Function

    ''' <summary>
    ''' サービスを停止
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function stopService() As Boolean
        Dim sc As ServiceController = getServiceControl()
        Dim i As Integer

        Try
            ' Stop only sends the request; the loop below polls for the outcome.
            sc.Stop()

            i = 0
            ' Polls once a second; i runs from 0 and the loop ends when it passes 40, so there are
            ' up to 41 checks, about 41 seconds, before giving up.
            Do
                System.Threading.Thread.Sleep(1000)
                ' Refresh discards the cached status so that the next Status read queries the
                ' service again.
                sc.Refresh()

                If sc.Status = ServiceControllerStatus.Stopped Then
                    Return True
                End If
                i = i + 1
            Loop Until (i > 40)

            ' Reached only when the polls time out; ApplicationException is not an
            ' InvalidOperationException, so the Catch below does not handle it and it reaches the
            ' caller.
            Throw New ApplicationException("Windows Media Player Network Sharing Serviceを停止できませんでした。")

        Catch ex As InvalidOperationException
            Return False
        Finally
            sc = Nothing
        End Try

    End Function

    ''' <summary>
    ''' サービスを起動
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function startService() As Boolean
        Dim sc As ServiceController = getServiceControl()
        Dim i As Integer

        Try

            sc.Start()

            i = 0
            ' Up to 11 polls, one second apart, before the ApplicationException below is thrown to
            ' the caller.
            Do
                System.Threading.Thread.Sleep(1000)
                sc.Refresh()

                ' StartPending returns True as well, so the method usually returns after the first
                ' one-second poll without waiting for Running; only another status, such as
                ' Stopped, keeps it looping.
                If sc.Status = ServiceControllerStatus.Running Then
                    Return True
                End If

                ' ３万ファイル起動で１フォルダ設定(680KB)してるときにここで止まる→次の処理へ
                If sc.Status = ServiceControllerStatus.StartPending Then
                    Return True
                End If
                i = i + 1
            Loop Until (i > 10)

            Throw New ApplicationException("Windows Media Player Network Sharing Serviceを開始できませんでした。")

        Catch ex As InvalidOperationException
            Return False
        Finally
            sc = Nothing
        End Try

    End Function
End Class

''' <summary>
''' Checks once, in the constructor, whether the current Windows identity belongs to the built-in
''' Administrators role; IsOK returns that stored answer for the object's whole life.
''' </summary>
Public Class AdminCheck
    ''' <summary>
    ''' チェック結果
    ''' </summary>
    Private _isOK As Boolean

    Private _statusText As String
    ''' <summary>現在のユーザーが管理者の場合はTrue,それ以外ならFalseが入る</summary>
    Public ReadOnly Property IsOK() As Boolean
        Get
            Return _isOK
        End Get
    End Property


    Public Sub New()
        check()
    End Sub
    ''' <summary>現在のユーザーが管理者権限を持っているかチェックする</summary>
    Private Sub check()
        ' IsInRole tests the process token, so under UAC an administrator's unelevated process
        ' gets False.
        Dim wp As New WindowsPrincipal(WindowsIdentity.GetCurrent)

        _isOK = (wp.IsInRole(WindowsBuiltInRole.Administrator))
    End Sub
End Class

''' <summary>
''' Adobe Readerのチェック
''' </summary>
''' <remarks></remarks>
Public Class AdobeReaderCheck
    ''' <summary>
    ''' Both constants are App Paths subkeys under HKEY_LOCAL_MACHINE, one per executable; each
    ''' public method passes one to getVersion on every call, so nothing is cached.
    ''' </summary>
    Private Const REG_READER_PATH As String = _
        "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\AcroRd32.exe"
    Private Const REG_ACROBAT_PATH As String = _
        "SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\Acrobat.exe"

    ''' <summary>
    ''' チェック結果
    ''' </summary>
    ''' <remarks></remarks>
    Private _isOK As Boolean
    ''' <summary>
    ''' ステータス
    ''' </summary>
    ''' <remarks></remarks>
    Private _statusText As String


    Public Function GetVerOfReader() As String
        Return getVersion(REG_READER_PATH)
    End Function
    Public Function GetVerOfAcrobat() As String
        Return getVersion(REG_ACROBAT_PATH)
    End Function

    ''' <summary>
    ''' This reads the App Paths default value, which holds the executable path, and returns only
    ''' the major part of that file's version. For example, file version 11.0.23 gives "11". It
    ''' returns String.Empty when the key or its default value is absent.
    ''' </summary>
    Private Function getVersion(regPath As String) As String
        Dim result As String
        result = String.Empty

        Dim regKey As RegistryKey = Nothing
        Try
            ' OpenSubKey returns Nothing when the key is missing, which leaves result empty.
            regKey = My.Computer.Registry.LocalMachine. _
                OpenSubKey(regPath)

            If Not regKey Is Nothing AndAlso regKey.GetValue("") IsNot Nothing Then
                Dim verStr As String = regKey.GetValue("").ToString()

                ' The default value is taken as a file path; GetVersionInfo throws
                ' FileNotFoundException when that file is absent, and the Finally still closes the
                ' key as the exception leaves.
                Dim info As FileVersionInfo = FileVersionInfo.GetVersionInfo(verStr)

                result = info.FileMajorPart.ToString

            End If

        Finally
            If regKey IsNot Nothing Then regKey.Close()
        End Try

        Return result
    End Function
End Class

''' <summary>
''' CPUのチェッククラス
''' </summary>
''' <remarks></remarks>
Public Class CPUCheck
    ''' <summary>
    ''' The processor name is read once in the constructor; IsOK is always True, so only CpuName
    ''' carries information.
    ''' </summary>
    Private _cpuName As String

    Public ReadOnly Property IsOK() As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property CpuName() As String
        Get
            Return _cpuName
        End Get
    End Property

    Public Sub New()
        _cpuName = getCpuName()
    End Sub

    Private Function getCpuName() As String
        Dim result As String
        result = String.Empty

        ' Only the first Win32_Processor instance is read (Exit For), so one processor's name is
        ' kept; with no instances the result stays String.Empty.
        Using cls As New System.Management.ManagementClass("Win32_Processor")

            Using cols As System.Management.ManagementObjectCollection = cls.GetInstances
                Dim obj As System.Management.ManagementObject
                Dim str As String
                For Each obj In cols
                    ' Trim removes outer spaces and then each run of whitespace collapses to one
                    ' space, for example "  Model  X   CPU " becomes "Model X CPU".
                    str = obj("Name").ToString.Trim

                    ' 複数空白を単一空白にする
                    result = System.Text.RegularExpressions.Regex.Replace(str, "\s+", " ")

                    ' The instance is disposed before leaving the loop; the Using blocks dispose
                    ' the collection and the class.
                    obj.Dispose()
                    Exit For
                Next
            End Using

        End Using

        Return result
    End Function

End Class

''' <summary>
''' データデバイスの基本クラス
''' ※インスタンス化できません。　
''' </summary>
''' <remarks></remarks>
Public MustInherit Class DataDeviceCheck

    ''' <summary>
    ''' Binary units shared by HDDCheck and MemoryCheck, each 1024 times the one before: 1,024,
    ''' 1,048,576, 1,073,741,824 and 1,099,511,627,776 bytes, typed ULong to match FormatByteCount's
    ''' parameter.
    ''' </summary>
    Public Const KILO_BYTE As ULong = 1024	' 1KB = 1024Byte
    Public Const MEGA_BYTE As ULong = 1024 * DataDeviceCheck.KILO_BYTE	    ' 1MB = 1024KB
    Public Const GIGA_BYTE As ULong = 1024 * DataDeviceCheck.MEGA_BYTE	    ' 1GB = 1024MB
    Public Const TERA_BYTE As ULong = 1024 * DataDeviceCheck.GIGA_BYTE	    ' 1TB = 1024GB

    ''' <summary>
    ''' フォーマッティング
    ''' </summary>
    ''' <param name="byteCount"></param>
    ''' <param name="precision"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FormatByteCount(byteCount As ULong, precision As Integer) As String
        ' byteCountを最近傍へと切り上げる
        Dim divisor As ULong
        Dim unit As String

        ' The thresholds use >, so a count exactly on a boundary stays in the smaller unit: 1,024
        ' bytes gives "1024byte" and 1,025 bytes gives 1.0009 KB, which rounds up to "1.1KB" at
        ' precision 1.
        Select Case byteCount
            Case Is > TERA_BYTE
                divisor = TERA_BYTE
                unit = "TB"

            Case Is > GIGA_BYTE
                divisor = GIGA_BYTE
                unit = "GB"

            Case Is > MEGA_BYTE
                divisor = MEGA_BYTE
                unit = "MB"

            Case Is > KILO_BYTE
                divisor = KILO_BYTE
                unit = "KB"

            Case Else
                divisor = 1
                unit = "byte"

        End Select

        Dim num As Double = Convert.ToDouble(byteCount) / Convert.ToDouble(divisor)

        Dim pow10 As Double = Math.Pow(10, precision)
        ' Rounds up at the requested decimal place: 1,100 bytes is about 1.074 KB, ×10 gives
        ' 10.74, the ceiling is 11 and the result is 1.1; with precision 0, 7.9 GB becomes 8.
        num = Math.Ceiling(num * pow10) / pow10

        ' 丸めてから、切り上げられる前の値に変換
        num = Math.Round(num, precision, MidpointRounding.AwayFromZero)

        ' Double.ToString uses the current culture's decimal separator and drops trailing zeros,
        ' so 2,048 bytes prints as "2KB", not "2.0KB".
        Return num.ToString() + unit
    End Function
End Class

''' <summary>FlashPlayerのチェッククラス</summary>
Public Class FlashPlayerCheck
    ''' <summary>
    ''' The default value of this CLSID's InprocServer32 key holds the control's module path;
    ''' GetVerOfFlashPlayer returns that file's major version, or String.Empty when the key is
    ''' absent.
    ''' </summary>
    Private Const REG_FLASH_EXE_FILE_PATH As String = "SOFTWARE\Classes\CLSID\{D27CDB6E-AE6D-11cf-96B8-444553540000}\InprocServer32"

    ''' <summary>
    ''' FlashPlayerの ActiveXのバージョンを取得(Flash9未満)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>見つからない場合はString.Empty</remarks>
    Public Function GetVerOfFlashPlayer() As String
        Dim result As String
        result = String.Empty

        Dim isExist As Boolean
        isExist = False

        Dim regKey As RegistryKey = Nothing
        Try
            ' The key is opened only to test that it exists, and it is closed in Finally before
            ' the value is read.
            regKey = My.Computer.Registry.LocalMachine.
                OpenSubKey(REG_FLASH_EXE_FILE_PATH)

            ' キーがあった場合
            If Not regKey Is Nothing Then
                isExist = True
            End If

        Finally
            If regKey IsNot Nothing Then regKey.Close()
        End Try

        If (isExist) Then
            ' Read again by full HKEY_LOCAL_MACHINE path with String.Empty as fallback; this
            ' literal repeats REG_FLASH_EXE_FILE_PATH under that hive, so the two must be kept in
            ' step.
            Dim verStr As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Classes\CLSID\{D27CDB6E-AE6D-11cf-96B8-444553540000}\InprocServer32",
             "",
             String.Empty).ToString()

            ' GetVersionInfo throws FileNotFoundException when the path names no existing file,
            ' and nothing here catches it.
            Dim info As FileVersionInfo = FileVersionInfo.GetVersionInfo(verStr)

            result = info.FileMajorPart.ToString
        End If

        Return result
    End Function

End Class

''' <summary>
''' HDDのチェッククラス
''' </summary>
''' <remarks></remarks>
Public Class HDDCheck
    Inherits DataDeviceCheck

    ''' <summary>
    ''' 実行可否の判定
    ''' </summary>
    ''' <param name="driveLetter"></param>
    ''' <param name="requiredAmount"></param>
    ''' <param name="margin"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsOK(driveLetter As String, _
                          requiredAmount As Long, _
                          margin As Long) As Boolean

        ' margin is added to the free space, not to the requirement: 5 GB free plus 1 GB margin
        ' against 6 GB required passes, because 6 is not less than 6.
        With Me
            Dim freeAmount As Long = .GetFreeSpaceBytes(driveLetter)

            freeAmount = freeAmount + margin

            If (freeAmount < requiredAmount) Then
                Return False
            End If
        End With

        Return True
    End Function

    ''' <summary>
    ''' 残りのHDD容量をバイト単位で取得
    ''' </summary>
    ''' <param name="driveLetter">ローカルディスクかつパス区切り無しのドライブレター</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetFreeSpaceBytes(driveLetter As String) As Long
        ' DriveInfo accepts a letter such as "C" or "C:"; AvailableFreeSpace honours per-user disk
        ' quotas, so it can be lower than the drive's total free space.
        Dim diskInfo As New System.IO.DriveInfo(driveLetter)

        Dim freeAmount As Long = diskInfo.AvailableFreeSpace

        Return freeAmount
    End Function

    ''' <summary>
    ''' 残りのHDD容量を文字列で取得
    ''' </summary>
    ''' <param name="driveLetter">ローカルディスクかつパス区切り無しのドライブレター</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetFreeSpaceStr(driveLetter As String) As String
        Dim freeAmount As Long = GetFreeSpaceBytes(driveLetter)

        ' Free space is never negative, so CULng keeps the value; precision 1 rounds it up to one
        ' decimal in the largest unit it exceeds.
        Return FormatByteCount(CULng(freeAmount), 1)
    End Function
End Class

''' <summary>
''' Hands the base constructor the Internet Explorer key path and two value names, svcVersion first
''' and Version second.
''' </summary>
Public Class IECheck
    Inherits VersionCheck

    Private Const IE_VER_REG_PATH As String = "HKEY_LOCAL_MACHINE\Software\Microsoft\Internet Explorer"
    Private Const IE_VER_REG_VALUE_NAME_NEW As String = "svcVersion"
    Private Const IE_VER_REG_VALUE_NAME_OLD As String = "Version"

    Public Sub New()
        MyBase.New(IE_VER_REG_PATH, IE_VER_REG_VALUE_NAME_NEW, IE_VER_REG_VALUE_NAME_OLD)
    End Sub
End Class

''' <summary>
''' メモリーのチェッククラス
''' </summary>
''' <remarks></remarks>
Public Class MemoryCheck
    Inherits DataDeviceCheck

    ''' <summary>
    ''' Total physical memory is read once in the constructor; the string form uses precision 0, so
    ''' it is rounded up to a whole unit, for example 7.9 GB shows as "8GB".
    ''' </summary>
    Private _physicalMemAmount As ULong
    Private _physicalMemAmountStr As String

    Public ReadOnly Property PhysicalMemAmount As ULong
        Get
            Return _physicalMemAmount
        End Get
    End Property

    Public ReadOnly Property PhysicalMemAmountStr As String
        Get
            Return _physicalMemAmountStr
        End Get
    End Property

    Public Sub New()

        With Me
            ._physicalMemAmount = My.Computer.Info.TotalPhysicalMemory
            ._physicalMemAmountStr = FormatByteCount(._physicalMemAmount, 0)
        End With
    End Sub

    Public Function IsOK(requiredAmount As ULong, _
                        margin As ULong) As Boolean

        ' IsOK is True when installed plus margin is at least required; for example 4 GB installed
        ' with a 512 MB margin against 4.5 GB required passes.
        If (_physicalMemAmount + margin) < requiredAmount Then
            Return False
        End If

        Return True
    End Function
End Class

''' <summary>OSのチェッククラス</summary>
Public Class OSCheck

    ''' <summary>
    ''' The values rise in release order, and IsOK and IsAfterWin7 compare them as integers, so any
    ''' new member must keep that order.
    ''' </summary>
    Public Enum OS_TYPE_ENUM
        Win95 = 0
        Win98 = 1
        WinMe = 2
        NT40 = 3
        Win2000 = 4
        WinXP = 5
        Win2003 = 6
        WinVista = 7
        AfterWin7 = 8
    End Enum

    Private _osVersion As String

    Private _spVersion As String

    Private _osArchitecture As String

    Private _osType As OS_TYPE_ENUM

    Private _isValid As Boolean

    Public ReadOnly Property OsVersion As String
        Get
            Return _osVersion
        End Get
    End Property

    Public ReadOnly Property SpVersion As String
        Get
            Return _spVersion
        End Get
    End Property

    Public ReadOnly Property OsArchitecture As String
        Get
            Return _osArchitecture
        End Get
    End Property

    Public ReadOnly Property VersionString As String
        Get
            ' Joins the full OS name and the service pack with a space; when there is no service
            ' pack, the result ends in a trailing space.
            Return OsVersion & " " & SpVersion
        End Get
    End Property

    Public ReadOnly Property IsAfterWin7 As Boolean
        Get
            ' This judges from the OS type detected when the instance was built.
            If (CInt(_osType) >= CInt(OS_TYPE_ENUM.AfterWin7)) Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property OsType As OS_TYPE_ENUM
        Get
            Return _osType
        End Get
    End Property

    Private Function getOsTypeEnum(osVersion As OperatingSystem) As OS_TYPE_ENUM
        Dim result As OS_TYPE_ENUM

        ' Win32Windows is the 9x family; minors 0, 10 and 90 map to 95, 98 and Me, and any other
        ' minor throws.
        If osVersion.Platform = PlatformID.Win32Windows And osVersion.Version.Major = 4 Then

            Select Case osVersion.Version.Minor
                Case 0
                    result = OS_TYPE_ENUM.Win95
                Case 10
                    result = OS_TYPE_ENUM.Win98
                Case 90
                    result = OS_TYPE_ENUM.WinMe
                Case Else
                    Throw New ArgumentException("OSタイプの識別に失敗：想定外のMinorナンバー")
            End Select
        ElseIf (osVersion.Platform = PlatformID.Win32NT) Then

            ' On the NT platform, major 4 is NT 4.0, and major 5 with minors 0 to 2 is 2000, XP
            ' and 2003.
            If (osVersion.Version.Major = 4) Then
                result = OS_TYPE_ENUM.NT40
            ElseIf (osVersion.Version.Major = 5) Then

                Select Case osVersion.Version.Minor
                    Case 0
                        result = OS_TYPE_ENUM.Win2000
                    Case 1
                        result = OS_TYPE_ENUM.WinXP
                    Case 2
                        result = OS_TYPE_ENUM.Win2003
                    Case Else
                        Throw New ArgumentException("OSタイプの識別に失敗：想定外のMinorナンバー")
                End Select

            ElseIf (osVersion.Version.Major <= 6) Then

                ' Minor 0 is Vista and every higher minor is AfterWin7, so versions 6.1, 6.2 and
                ' 6.3 all map to AfterWin7.
                Select Case osVersion.Version.Minor
                    Case 0
                        result = OS_TYPE_ENUM.WinVista
                    Case Else
                        result = OS_TYPE_ENUM.AfterWin7
                End Select
            Else
                ' Major 10 and later (Windows 10 and 11) are AfterWin7 too.
                result = OS_TYPE_ENUM.AfterWin7
            End If
        Else
            ' Any other platform throws, and the exception escapes the constructor.
            Throw New ArgumentException("OSタイプの識別に失敗：想定外のPlatformID")
        End If

        Return result
    End Function

    Private Function getOsArchitecture() As String
        Try

            ' Queries WMI through the scripting COM API on the local machine (".") and returns the
            ' OSArchitecture value of the first Win32_OperatingSystem object that has one; any
            ' exception gives an empty string, and no such object gives "不明".
            Dim objWMIService As WbemScripting.SWbemLocator = New WbemScripting.SWbemLocatorClass()
            Dim objSWbemServices As WbemScripting.SWbemServices = objWMIService.ConnectServer(".", _
                                                                                        "", _
                                                                                        "", _
                                                                                        "", _
                                                                                        "", _
                                                                                        "", _
                                                                                        0, _
                                                                                        Nothing)
            Dim objItems As WbemScripting.SWbemObjectSet = objSWbemServices.ExecQuery("select * from Win32_OperatingSystem", "WQL", _
                    WbemScripting.WbemQueryFlagEnum.wbemQueryFlagReturnImmediately)

            For Each objItem As WbemScripting.SWbemObject In objItems
                Dim prop As WbemScripting.SWbemProperty = objItem.Properties_.Item("OSArchitecture", 0)

                If (prop Is Nothing) Then
                    Continue For
                End If

                Return CStr(prop.Value)
            Next

        Catch e As Exception
            Return ""
        End Try

        Return "不明"
    End Function

    Public Sub New()
        ' The fields are set once here; getOsTypeEnum throws ArgumentException for an unrecognised
        ' platform or minor version, so construction can fail.
        Me._osVersion = My.Computer.Info.OSFullName
        Me._spVersion = Environment.OSVersion.ServicePack
        Me._osType = getOsTypeEnum(Environment.OSVersion)
        Me._osArchitecture = getOsArchitecture()
    End Sub

    ''' <summary>
    ''' OSバージョンのチェック
    ''' </summary>
    ''' <param name="requiredVersion">必須OSのバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsOK(requiredVersion As OS_TYPE_ENUM) As Boolean
        ' Ordinal comparison: requiring WinXP (5) on a system detected as WinVista (7) gives True,
        ' and requiring AfterWin7 (8) on WinXP gives False.
        If (CInt(requiredVersion) <= CInt(Me._osType)) Then
            Return True
        End If

        Return False
    End Function
End Class

''' <summary>
''' パソコン機種のチェッククラス
''' </summary>
''' <remarks></remarks>
Public Class PcModelCheck
    ''' <summary>
    ''' Manufacturer and model are read once from WMI; both stay String.Empty when no
    ''' Win32_ComputerSystem instance is returned, because the constructor sets them before
    ''' querying.
    ''' </summary>
    Private _modelName As String
    Private _makerName As String

    Public ReadOnly Property IsOK() As Boolean
        Get
            ' 現状はチェックを行わないため常にTrueを返す
            Return True
        End Get
    End Property

    Public ReadOnly Property ModelName As String
        Get
            Return _modelName
        End Get
    End Property
    Public ReadOnly Property MakerName As String
        Get
            Return _makerName
        End Get
    End Property

    Public Sub New()
        _modelName = String.Empty
        _makerName = String.Empty

        initPcModelInfo()
    End Sub

    ''' <summary>
    ''' パソコン機種情報の初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub initPcModelInfo()
        Using cls As New System.Management.ManagementClass("Win32_ComputerSystem")
            Using cols As System.Management.ManagementObjectCollection = cls.GetInstances

                Dim obj As System.Management.ManagementObject
                For Each obj In cols
                    ' Only the first instance is used (Exit For), and each property is converted
                    ' with ToString.
                    _makerName = obj("Manufacturer").ToString
                    _modelName = obj("Model").ToString
                    obj.Dispose()
                    Exit For
                Next

            End Using
        End Using
    End Sub
End Class
