' Shows a blue "完了" or red "未完" status label for each of eight environment items (trusted sites,
' popup permission, browser compatibility, ActiveX filter, add-ons, browser language, encoding
' auto-detect, Windows Firewall). Each label is set from a checker object's Boolean result. Each
' item button opens a modal dialog and then re-checks only that item. The bulk button runs
' generalSetup and then re-checks everything through checkStatus. Load runs the first full check
' and sets _refreshLatch, after which every activation of the form re-checks all items.
Option Strict On
Option Explicit On
Imports System.Collections.Generic
Imports System.Reflection
Imports HelpDesk.ConstValues
Imports LibPosEnv
''' <summary>
''' 総合設定常設画面を表すクラスです。
''' </summary>
Public Class GeneralSetupForm
    ' アクティブ化時の状態再チェック用ラッチ
    Private _refreshLatch As Boolean = False

#Region "常設画面上での配置ボタン処理"

    ''' <summary>
    ''' 閉じるボタンクリック時の処理を表します。
    ''' </summary>
    ''' <param name="sender">イベントの発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub closeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' 一括設定ボタンクリック時の処理を表します。
    ''' </summary>
    ''' <param name="sender">イベントの発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub genSetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles genSetButton.Click
        ' Try/Finally resets the cursor on every exit path, including the Exit Sub returns and any
        ' exception from generalSetup or checkStatus; exceptions are not caught here and go on to
        ' the caller.
        Try
            ' Non-administrators see only NeedAdminForm; the confirmation question and the setup
            ' itself are never reached.
            If (EnvInfo.Instance.IsAdmin = False) Then
                Using dialog As New NeedAdminForm
                    dialog.ShowDialog()
                End Using
                Exit Sub
            End If

            ' Button2 (No) is the default button, so pressing Enter cancels the bulk setup rather
            ' than starting it.
            If (MessageBox.Show(Messages.Q_GENERAL_SETUP, My.Application.Info.Title, _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No) Then
                Exit Sub
            End If
            ' The wait cursor is set only after confirmation, so it is not shown while the
            ' question box is open.
            Me.Cursor = Cursors.WaitCursor

            Call generalSetup()
            ' Refreshing all labels before the completion message means the labels already show
            ' the outcome when the user reads it.
            Call checkStatus()

            MessageBox.Show(Messages.I_GENERAL_SETUP_DONE, My.Application.Info.Title, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' フォームのアクティブ化時の処理を表します。
    ''' </summary>
    ''' <param name="sender">イベントの発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub GeneralSetupForm_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' _refreshLatch stays False until Load has finished its first checkStatus, so an
        ' activation before that does nothing.
        If _refreshLatch Then
            Call checkStatus()
        End If
    End Sub

    ''' <summary>
    ''' フォームのロード時の処理を表します。
    ''' </summary>
    ''' <param name="sender">イベントの発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub GeneralSetupForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The labels start as red 未完 from the designer, so any item whose check has not run yet
        ' keeps that look. From now on each activation checks again.
        Call checkStatus()
        ' Setting the latch after the initial check makes each later activation re-check every
        ' item.
        _refreshLatch = True
    End Sub

    ''' <summary>
    ''' Windows ファイアウォール設定ボタンクリック時の処理を表します。
    ''' </summary>
    ''' <param name="sender">イベントの発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub winFwButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles winFwButton.Click
        ' Of the individual item buttons, only the firewall one is gated on administrator rights;
        ' a non-admin gets NeedAdminForm and the label is left unchanged.
        If (EnvInfo.Instance.IsAdmin = False) Then
            Using dialog As New NeedAdminForm
                dialog.ShowDialog()
            End Using
            Exit Sub
        End If

        Using dialog As New WindowsFwForm
            dialog.ShowDialog()
        End Using
        ' Only the firewall label is re-checked after the dialog closes, not the whole list.
        Call checkWinFW()
    End Sub

    ''' <summary>
    ''' 信頼済みサイト設定ボタンクリック時の処理を表します。
    ''' </summary>
    ''' <param name="sender">イベントの発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub trustButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trustButton.Click
        ' No administrator check here; the dialog opens for any user.
        Using dialog As New TrustedSitesForm
            dialog.ShowDialog()
        End Using
        ' Re-reads the trusted-site status so the label matches whatever the dialog left in place.
        Call checkTrustSites()
    End Sub

    ''' <summary>
    ''' ポップアップ許可設定ボタンクリック時の処理を表します。
    ''' </summary>
    ''' <param name="sender">イベントの発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub popupButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles popupButton.Click
        Using dialog As New AllowPopupForm
            dialog.ShowDialog()
        End Using
        Call checkPopupSites()
    End Sub

    ''' <summary>
    ''' 互換表示設定ボタンクリック時の処理を表します。
    ''' </summary>
    ''' <param name="sender">イベントの発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub browserCompatButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browserCompatButton.Click
        ' Like the other item buttons: modal dialog first, then a check limited to this item's
        ' label.
        Using dialog As New SetBrowserCompatibilityForm
            dialog.ShowDialog()
        End Using
        Call checkBrowserCompatibility()
    End Sub

    ''' <summary>
    ''' ActiveX フィルター解除ボタンクリック時の処理を表します。
    ''' </summary>
    ''' <param name="sender">イベントの発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub activeXFilterButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles activeXFilterButton.Click
        Using dialog As New DisableActiveXFilterForm
            dialog.ShowDialog()
        End Using
        Call checkActiveXFilterDisabled()
    End Sub

    ''' <summary>
    ''' アドオン有効化ボタンクリック時の処理を表します。
    ''' </summary>
    ''' <param name="sender">イベントの発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub BrowserAddonButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowserAddonButton.Click
        Using dialog As New SetBrowserAddOnForm
            dialog.ShowDialog()
        End Using
        Call checkBrowserAddOn()
    End Sub

    ''' <summary>
    ''' 言語設定ボタンクリック時の処理を表します。
    ''' </summary>
    ''' <param name="sender">イベントの発生オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub browserLanguageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browserLanguageButton.Click
        Using dialog As New SetBrowserLanguageForm
            dialog.ShowDialog()
        End Using
        Call checkBrowserLanguage()
    End Sub

    Private Sub EncodeAutoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EncodeAutoButton.Click
        ' Same pattern as the other item buttons, with no administrator gate.
        Using dialog As New SetEncodeAutoDetectForm
            dialog.ShowDialog()
        End Using
        Call checkEncodeStatus()
    End Sub


#End Region

#Region "現在状況チェック処理"

    ''' <summary>
    ''' 現在の状態をチェックします。
    ''' </summary>
    Private Sub checkStatus()
        ' Each check writes only its own label. If one throws, the checks after it do not run and
        ' their labels keep their previous text and colour.
        Call checkTrustSites()
        Call checkPopupSites()
        Call checkBrowserCompatibility()
        Call checkActiveXFilterDisabled()
        Call checkBrowserAddOn()
        Call checkBrowserLanguage()
        Call checkEncodeStatus()
        Call checkWinFW()
    End Sub

#End Region

#Region "設定実施処理"

    ''' <summary>
    ''' 一括設定を行います。
    ''' </summary>
    Private Sub generalSetup()
        ' SetEnv runs on every bulk setup; SetCommonEnv runs only when AdminCheck.IsOK is True and
        ' the user answers Yes.
        Dim prereq As New Prerequisite()
        prereq.SetEnv()

        Dim adminChk As New AdminCheck()
        ' When IsOK is False, the common-settings step and its question are skipped without any
        ' message.
        If (adminChk.IsOK) Then
            ' No default button is given, so Yes (the first button) is the default here, unlike
            ' the outer confirmation.
            If (MessageBox.Show(Messages.Q_COMMON_SETTINGS, My.Application.Info.Title, _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                prereq.SetCommonEnv()
                MessageBox.Show(Messages.I_COMMON_SETTINGS_DONE, My.Application.Info.Title, _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

#End Region

#Region "ヘルパーメソッド"

    ''' <summary>
    ''' Windows ファイアウォールの設定状態をチェックします。
    ''' </summary>
    Private Sub checkWinFW()
        Dim fwAuth As New FWAuthorization
        ' The path checked is that of the running entry executable, so the label reflects whether
        ' this program itself is authorised.
        If (fwAuth.IsAuthorized(Assembly.GetEntryAssembly.Location) = True) Then
            With Me.winFwLabel
                .Text = "完了"
                .ForeColor = Color.Blue
            End With
        Else
            With Me.winFwLabel
                .Text = "未完"
                .ForeColor = Color.Red
            End With
        End If
    End Sub

    ''' <summary>
    ''' 信頼されたサイトの設定状態をチェックします。
    ''' </summary>
    Private Sub checkTrustSites()
        Dim site As String
        Dim listSites As New List(Of String)
        ' The setting's entries are copied into a List(Of String) because GetStatus takes a list;
        ' each call copies afresh, so changes to the setting are seen on the next check.
        For Each site In My.Settings.TRUSTED_SITES
            listSites.Add(site)
        Next

        Dim ts As New TrustSites

        ' msg starts empty and is never read afterwards; only the Boolean result decides the
        ' label.
        Dim msg As String = String.Empty
        ' True gives blue 完了 and False gives red 未完; there is no third state.
        If (ts.GetStatus(listSites, msg)) Then
            With Me.trustSitesLabel
                .Text = "完了"
                .ForeColor = Color.Blue
            End With
        Else
            With Me.trustSitesLabel
                .Text = "未完"
                .ForeColor = Color.Red
            End With
        End If
    End Sub

    ''' <summary>
    ''' ポップアップを許可するサイトの設定状態をチェックします。
    ''' </summary>
    Private Sub checkPopupSites()
        Dim site As String
        Dim listSites As New List(Of String)
        ' Same list-copy step as the trusted-site check, using the popup site setting.
        For Each site In My.Settings.ALLOW_POPUP_SITES
            listSites.Add(site)
        Next

        Dim ap As New AllowPopup

        Dim msg As String = String.Empty
        If (ap.GetStatus(listSites, msg)) Then
            With Me.popupLabel
                .Text = "完了"
                .ForeColor = Color.Blue
            End With
        Else
            With Me.popupLabel
                .Text = "未完"
                .ForeColor = Color.Red
            End With
        End If
    End Sub

    ''' <summary>
    ''' ブラウザーの互換モードの設定状態をチェックします。
    ''' </summary>
    Private Sub checkBrowserCompatibility()
        Dim setCompati As SetBrowserCompatibility
        Dim msg As String
        Dim site As String
        Dim listSites As New List(Of String)
        ' The compatibility check builds its site list from its own setting, separate from the
        ' trusted and popup lists.
        For Each site In My.Settings.BROWSER_COMPATI_SITES
            listSites.Add(site)
        Next

        setCompati = New SetBrowserCompatibility()
        ' msg is reset to empty before the call and, as in the other checks, ignored afterwards.
        msg = String.Empty
        If (setCompati.GetStatus(listSites, msg)) Then
            With Me.browserComptLabel
                .Text = "完了"
                .ForeColor = Color.Blue
            End With
        Else
            With Me.browserComptLabel
                .Text = "未完"
                .ForeColor = Color.Red
            End With
        End If
    End Sub

    ' iE ActiveXフィルタ解除
    Private Sub checkActiveXFilterDisabled()
        ' Unlike the site-based checks, the ActiveX, add-on, language and encoding checks pass no
        ' site list, so the result comes from the checker alone.
        Dim axFilter As New ActiveXFilter
        Dim msg = String.Empty
        If (axFilter.GetStatus(msg) = True) Then
            With Me.activeXFilterLabel
                .Text = "完了"
                .ForeColor = Color.Blue
            End With
        Else
            With Me.activeXFilterLabel
                .Text = "未完"
                .ForeColor = Color.Red
            End With
        End If
    End Sub

    ' iE アドオンの有効化
    Private Sub checkBrowserAddOn()
        Dim setAddOn As New SetBrowserAddOn
        Dim msg = String.Empty
        ' The explicit "= True" comparison has the same effect as testing the Boolean directly.
        If (setAddOn.GetStatus(msg) = True) Then
            With Me.browserAddonLabel
                .Text = "完了"
                .ForeColor = Color.Blue
            End With
        Else
            With Me.browserAddonLabel
                .Text = "未完"
                .ForeColor = Color.Red
            End With
        End If
    End Sub

    ' iE言語設定
    Private Sub checkBrowserLanguage()
        Dim setLanguage As New SetBrowserLanguage
        Dim msg = String.Empty
        ' False from GetStatus leaves the language label red even if the language dialog was just
        ' closed.
        If (setLanguage.GetStatus(msg) = True) Then
            With Me.browserLanguageLabel
                .Text = "完了"
                .ForeColor = Color.Blue
            End With
        Else
            With Me.browserLanguageLabel
                .Text = "未完"
                .ForeColor = Color.Red
            End With
        End If
    End Sub

    ''' <summary>
    ''' Encoding auto-detect check; it is called from both checkStatus and EncodeAutoButton_Click
    ''' and updates only EncodeAutoLabel.
    ''' </summary>
    Private Sub checkEncodeStatus()
        Dim encsetup As New SetBrowserEncodeAuto
        Dim msg = String.Empty
        ' The label is overwritten on every call, so its text and colour always follow the latest
        ' GetStatus result.
        If (encsetup.GetStatus(msg) = True) Then
            With Me.EncodeAutoLabel
                .Text = "完了"
                .ForeColor = Color.Blue
            End With
        Else
            With Me.EncodeAutoLabel
                .Text = "未完"
                .ForeColor = Color.Red
            End With
        End If
    End Sub
#End Region

End Class
