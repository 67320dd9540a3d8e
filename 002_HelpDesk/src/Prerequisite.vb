' Prepares the browser and Windows environment the help desk's pages need by calling LibPosEnv
' helpers with lists taken from My.Settings. SetEnv runs the browser steps in a fixed order:
' trusted sites and protected mode, pop-up permission, compatibility view, ActiveX filtering,
' add-ons, display language and encoding auto-detect. SetCommonEnv adds a firewall exception for
' this executable and installs an ActiveX control from a folder beside the executable.
Imports System.Reflection
Imports LibPosEnv

Public Class Prerequisite

    ''' <summary>
    ''' Steps run one after another with no exception handling here, so if any step throws, the
    ''' steps after it do not run.
    ''' </summary>
    Public Sub SetEnv()
        ''信頼済みサイト登録
        Call trustSites()

        ''ポップアップを許可するサイト登録
        Call allowPopup()

        ''互換表示設定
        Call setBrowserCompatibility()

        ''ActiveXフィルター無効設定
        Call setActiveXFilter()

        ''Active除外設定
        Call setBrowserAddOn()

        ''OS表示言語設定
        Call setBrowserLanguage()

        ''IE文字コード設定
        Call setEncodeAutoDetect()

    End Sub

    ''' <summary>
    ''' Independent of SetEnv; it does only the firewall exception and the control install.
    ''' </summary>
    Public Sub SetCommonEnv()
        ''FireWall設定(10/19)
        Call setWinFW()

        ''forIbar対応 2017/05/15
        Dim rtextManager As LibPosEnv.RTextManager = New LibPosEnv.RTextManager()

        'カレントディレクトリをコピー元にセット（実行ファイルは上下階層にある）
        Dim from As String = My.Application.Info.DirectoryPath
        If Not from.EndsWith("\") Then
            from = from & "\"
        End If

        rtextManager.installFromWeb(from & My.Settings.PATH_ACTIVEX_FOLDER & "\" & My.Settings.FILE_NAME_RTEXT_OCX)

    End Sub

    '''<summary>
    ''' 信頼済みサイト登録
    '''</summary>
    Private Sub trustSites()

        ''参照サイトを設定に追加する場合にappConfig.xmlの編集で対応可能としておく
        ''
        ''参照サイトをList化
        Dim arrtrustSites As New List(Of String)
        ' Copies the settings collection into a List(Of String) for the library call; an empty
        ' setting registers no sites.
        For Each item As String In My.Settings.TRUSTED_SITES
            arrtrustSites.Add(item)
        Next

        ''信頼済みサイトの登録・強制チェックとファイアウォール開放
        Dim libTrustSites As New LibPosEnv.TrustSites()

        ''参照サイトをList化
        libTrustSites.AddToTrustedList(arrtrustSites)

        ''必ずhttpsチェックをはずす
        libTrustSites.unCheckHttpsRequired()

        ''セキュリティレベルを下げる
        libTrustSites.SetSecurityLevelLowAtTrustedSites()

        ''保護モード設定
        Dim libProtectMode As New LibPosEnv.ProtectMode()
        Dim chkProtectMode As Boolean = False

        ' The user is told with an information box only when SetProtectModeOn returns True; a
        ' False return shows nothing.
        chkProtectMode = libProtectMode.SetProtectModeOn()
        If chkProtectMode Then
            MessageBox.Show(ConstValues.Messages.I_PROTECT_MODE_IMPLEMENTED, _
                            My.Application.Info.Title, _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' Popup許可設定登録
    ''' </summary>
    Private Sub allowPopup()
        Dim arrAllowSites As New List(Of String)

        For Each item As String In My.Settings.ALLOW_POPUP_SITES
            arrAllowSites.Add(item)
        Next

        Dim libAllowPopup As New LibPosEnv.AllowPopup()
        libAllowPopup.AllowPopupList(arrAllowSites)
    End Sub

    ''' <summary>
    ''' 互換表示設定
    ''' </summary>
    Private Sub setBrowserCompatibility()
        Dim arrList As New List(Of String)

        For Each item As String In My.Settings.BROWSER_COMPATI_SITES
            arrList.Add(item)
        Next

        ' Same pattern as allowPopup: the settings list is copied, then handed to the library in
        ' one call.
        Dim libSetBrowserCompatibility As New LibPosEnv.SetBrowserCompatibility()
        Dim resultMsg As String = String.Empty
        libSetBrowserCompatibility.SetBrowserCompatibilityStatus(arrList, resultMsg)
    End Sub

    ''' <summary>
    ''' ActiveXフィルター無効設定
    ''' </summary>
    Private Sub setActiveXFilter()
        Dim libActiveFilter As New LibPosEnv.ActiveXFilter()
        Dim resultMsg As String = String.Empty
        libActiveFilter.SetActiveXFilterDisable(resultMsg)
    End Sub

    ''' <summary>
    ''' add-onを有効にする設定
    ''' </summary>
    Private Sub setBrowserAddOn()
        Dim libBrowserAddOn As New LibPosEnv.SetBrowserAddOn()
        Dim resultMsg As String = String.Empty
        libBrowserAddOn.SetBrowserAddOnEnable(resultMsg)
    End Sub

    ''' <summary>
    ''' ブラウザ表示言語:日本語設定
    ''' </summary>
    Private Sub setBrowserLanguage()
        Dim libSetBrowserLanguage As New LibPosEnv.SetBrowserLanguage()
        Dim resultMsg As String = String.Empty
        libSetBrowserLanguage.SetBrowserLanguageJp(resultMsg)
    End Sub

    ''' <summary>
    ''' Encode自動判定設定
    ''' </summary>
    Private Sub setEncodeAutoDetect()
        Dim libSetBrowserEncodeAuto As New LibPosEnv.SetBrowserEncodeAuto()
        Dim resultMsg As String = String.Empty
        libSetBrowserEncodeAuto.SetBrowserEncodeAutoDetect(resultMsg)
    End Sub


    '''<summary>
    ''' FirewallのInBoundをプログラムに対して許可する
    '''</summary>
    Private Sub setWinFW()
        ' Authorizes inbound traffic for the running executable under the application title;
        ' GetEntryAssembly gives the .exe path rather than a library's path.
        Dim libFWAuth As New LibPosEnv.FWAuthorization()

        '   App名
        Dim appName As String = My.Application.Info.Title
        '   Executableのフルパス
        Dim exePath As String = Assembly.GetEntryAssembly().Location  ' ".exe"を含む
        '   FW例外設定登録
        libFWAuth.AuthorizeProgram(appName, exePath)
    End Sub

End Class
