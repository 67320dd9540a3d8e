' Builds a plain-text environment report and shows it in a read-only style text box when the form
' loads, so the user can copy it to the clipboard or open the inquiry page. On load, the inquiry
' URL from settings is placed on the link label, then setCheckResult queries the shared
' EnvInfo.Instance for machine facts and a series of pass/fail checks. Each check both decides a
' 完了/未完 summary line and fills a detail string, and the detail strings are appended after the
' summary. The copy button and the link read only the finished text box and the settings.
Imports HelpDesk.ConstValues
Imports LibPosEnv


Public Class DataViewForm

    '
    '結果文字列をテキストBoxに設定。
    '
    Private Sub setCheckResult()

        'クリップボードにコピーするテキスト文字列。
        Dim outputText As String = String.Empty

        '
        'ヘッダー情報
        '
        outputText += "■PC環境チェック" & Environment.NewLine

        'PC情報行生成(PC情報、OS情報、CPU情報、HDD情報)
        outputText += "PC型番：[" & EnvInfo.Instance.PcModel.MakerName & "] " & EnvInfo.Instance.PcModel.ModelName & Environment.NewLine

        ' Every summary line ends in Environment.NewLine, so each fact stays on its own line when
        ' pasted elsewhere.
        outputText += "ご使用のOS：" & EnvInfo.Instance.OS.VersionString & " (アーキテクチャ:" &
            EnvInfo.Instance.OS.OsArchitecture & ")" & Environment.NewLine

        outputText += "CPU：" & EnvInfo.Instance.CPU.CpuName & Environment.NewLine

        ' The same HDD_DRIVE_LETTER setting is used for both the label and the free-space query,
        ' so the printed drive always matches the one measured.
        outputText += My.Settings.HDD_DRIVE_LETTER & "ドライブ空き容量" &
            EnvInfo.Instance.HDD.GetFreeSpaceStr(My.Settings.HDD_DRIVE_LETTER) & Environment.NewLine

        outputText += "メモリー搭載容量：" & EnvInfo.Instance.Memory.PhysicalMemAmountStr & Environment.NewLine

        outputText += "Internet Explorerのバージョン：" &
            EnvInfo.Instance.IE.MajorVersionStr & Environment.NewLine

        '空行作成。
        outputText += Environment.NewLine

        '
        'チェック基本環境設定確認
        '
        outputText += "■基本環境設定チェック" & Environment.NewLine

        'Windowsファイアウォールチェック
        If EnvInfo.Instance.GetWinFwStatus() Then
            ' Only the Boolean decides the word; this check has no detail string, so it has no
            ' matching section below.
            outputText += "Windowsファイアウォール設定：完了" & Environment.NewLine
        Else
            outputText += "Windowsファイアウォール設定：未完" & Environment.NewLine
        End If

        '信頼済みサイト。
        Dim siteTrustInfo As String = String.Empty    '信頼済みサイト詳細テキスト領域。

        ' The configured sites are copied into a new List(Of String) so the check receives a list
        ' rather than the settings collection. An empty setting gives an empty list, and the check
        ' still runs.
        Dim siteList As New List(Of String)
        For Each site As String In My.Settings.TRUSTED_SITES
            siteList.Add(site)
        Next

        ' siteTrustInfo is passed in here and printed later under 【信頼済みサイト設定詳細】, so this call must
        ' run before the With block or that section comes out empty.
        If EnvInfo.Instance.GetSiteTrustStatus(siteList, siteTrustInfo) Then
            outputText += "信頼済みサイト設定：完了" & Environment.NewLine
        Else
            outputText += "信頼済みサイト設定：未完" & Environment.NewLine
        End If


        'ポップアップ許可サイト。
        Dim popupInfo As String = String.Empty    'ポップアップ許可サイト詳細テキスト領域。

        Dim popupList As New List(Of String)
        For Each site As String In My.Settings.ALLOW_POPUP_SITES
            popupList.Add(site)
        Next

        If EnvInfo.Instance.GetPopupAllowedStatus(popupList, popupInfo) Then
            outputText += "ポップアップ許可設定：完了" & Environment.NewLine
        Else
            outputText += "ポップアップ許可設定：未完" & Environment.NewLine
        End If

        '互換表示サイト
        Dim browserInfo As String = String.Empty    '互換表示サイト詳細テキスト領域。

        Dim browserList As New List(Of String)
        For Each site As String In My.Settings.BROWSER_COMPATI_SITES
            browserList.Add(site)
        Next

        If EnvInfo.Instance.GetBrowserCompatibilityStatus(browserList, browserInfo) Then
            outputText += "互換表示設定：完了" & Environment.NewLine
        Else
            outputText += "互換表示設定：未完" & Environment.NewLine
        End If

        'ActiveXフィルター解除
        Dim ActiveXInfo As String = String.Empty    'ActiveXフィルター解除詳細テキスト領域。
        ' The ActiveX, add-on, language and encoding checks take no site list, only the detail
        ' string they fill.
        If EnvInfo.Instance.GetBrowserActiveXFilterStatus(ActiveXInfo) Then
            outputText += "Internet Explorer ActiveXフィルター解除：完了" & Environment.NewLine
        Else
            outputText += "Internet Explorer ActiveXフィルター解除：未完" & Environment.NewLine
        End If

        'アドオン有効化
        Dim enableInfo As String = String.Empty    'アドオン有効化詳細テキスト領域。
        If EnvInfo.Instance.GetBrowserAddOnStatus(enableInfo) Then
            outputText += "Internet Explorer アドオン有効化：完了" & Environment.NewLine
        Else
            outputText += "Internet Explorer アドオン有効化：未完" & Environment.NewLine
        End If

        'IE言語設定
        Dim ieLanguageInfo As String = String.Empty    'IE言語設定詳細テキスト領域。
        If EnvInfo.Instance.GetBrowserLanguageStatus(ieLanguageInfo) Then
            outputText += "Internet Explorer 言語設定：完了" & Environment.NewLine
        Else
            outputText += "Internet Explorer 言語設定：未完" & Environment.NewLine
        End If

        'エンコード設定
        Dim encodeInfo As String = String.Empty    'エンコード設定詳細テキスト領域。
        If EnvInfo.Instance.GetBrowserEncodeStatus(encodeInfo) Then
            outputText += "Internet Explorer エンコード設定：完了" & Environment.NewLine
        Else
            outputText += "Internet Explorer エンコード設定：未完" & Environment.NewLine
        End If

        'アドオンリスト出力
        Dim addOnListText As String = String.Empty    'アドオンリスト出力用変数
        ' The return value is ignored; only the text placed in addOnListText is used, in the last
        ' section, with no pass/fail line.
        EnvInfo.Instance.GetBrowserAddOnList(addOnListText)

        '
        'テキストBoxにバッファテキストを設定。
        '
        With Me.envDataText
            ' Assigning with = first clears any earlier text, so calling setCheckResult again
            ' replaces the report instead of appending to it. The sections below follow the same
            ' order as the checks above.
            .Text = "【結果概要】" & Environment.NewLine
            .Text += outputText
            .Text += Environment.NewLine
            .Text += "【信頼済みサイト設定詳細】" & Environment.NewLine
            .Text += siteTrustInfo
            .Text += Environment.NewLine
            .Text += "【ポップアップ許可設定詳細】" & Environment.NewLine
            .Text += popupInfo
            .Text += Environment.NewLine
            .Text += "【互換表示設定詳細】" & Environment.NewLine
            .Text += browserInfo
            .Text += Environment.NewLine
            .Text += "【ActiveXフィルター解除詳細】" & Environment.NewLine
            .Text += ActiveXInfo
            .Text += Environment.NewLine
            .Text += "【アドオン設定詳細】" & Environment.NewLine
            .Text += enableInfo
            .Text += Environment.NewLine
            .Text += "【Internet Explorer言語設定詳細】" & Environment.NewLine
            .Text += ieLanguageInfo
            .Text += Environment.NewLine
            .Text += "【Internet Explorerエンコード自動選択設定詳細】" & Environment.NewLine
            .Text += encodeInfo
            .Text += Environment.NewLine
            ' Two line breaks separate this heading from the list, unlike the other sections,
            ' which use one.
            .Text += "【Internet Explorerインストール済みアドオン一覧】" & Environment.NewLine & Environment.NewLine
            .Text += addOnListText
        End With

    End Sub


    ''' <summary>
    ''' フォーム初期化処理 
    ''' </summary>
    Private Sub DataViewForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '遷移先URLの指定

        inquiryLinkLabel.Text = My.Settings.INQUIRY_URL

        'クリップボードにコピーする内容をBoxに設定。
        setCheckResult()


    End Sub
 
    ''' <summary>
    ''' リンクラベルクリック処理
    ''' </summary>
    Private Sub inquiryLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles inquiryLinkLabel.LinkClicked
        ' Starts the browser executable named in IE_EXE and passes the inquiry URL as its
        ' argument, rather than using the system default handler.
        System.Diagnostics.Process.Start(My.Settings.IE_EXE, My.Settings.INQUIRY_URL)
    End Sub

    ''' <summary>
    ''' コピーボタンクリック処理
    ''' </summary>
    Private Sub copyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles copyButton.Click

        'EnvDataTextにテキストがある場合のみクリップボードにコピーする
        If Not String.IsNullOrEmpty(envDataText.Text) Then
            'クリップボードにコピー
            My.Computer.Clipboard.SetText(envDataText.Text)
            ' 正常コンプリート
            MessageBox.Show(Messages.I_CHECK_RESULT_COPIED, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    ''' <summary>
    ''' 閉じるボタンクリック処理
    ''' </summary>
    Private Sub closeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeButton.Click
        ' Only closes this form; the report text is not kept once it closes.
        Close()

    End Sub

End Class
