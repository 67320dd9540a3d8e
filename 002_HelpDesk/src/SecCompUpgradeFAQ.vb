''' <summary>
''' Sends the user to a reference page to upgrade a security component, in the same way as the DRM
''' reset step. execute asks for confirmation and opens the configured upgrade URL in the browser.
''' It then sets isExecuted and faqResult according to whether a process was returned, shows a
''' notice and refreshes the screen. The message depends on both values, while the next button
''' depends only on faqResult, where None and OK both lead toward sample playback.
''' </summary>
Public Class SecCompUpgradeFAQ

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Public Sub clear()
        isExecuted = False
        faqResult = Windows.Forms.DialogResult.None
    End Sub

    ''' <summary>
    ''' 画面の状態を更新する
    ''' </summary>
    ''' <remarks>UI管理機能です。</remarks>
    Protected Overrides Sub refreshScreen()
        MyBase.refreshScreen()
        'ここで画面の状態を設定する
        If isExecuted = False OrElse faqResult = Windows.Forms.DialogResult.Cancel Then
            lblMessage.Text = "参考ページを開き、アップグレードを実行してください。"
        Else
            lblMessage.Text = "次の画面へ進み、サンプル動画を再生してください。"
        End If
    End Sub

    ''' <summary>
    ''' 次へボタンの表示を更新する
    ''' </summary>
    Protected Overrides Sub refreshNextButton()
        MyBase.refreshNextButton()
        If Me.nextButtonTextAfter Is Nothing AndAlso Me.nextButtonTextBefore Is Nothing Then
            ' Before the first run faqResult is None, so the button already offers the sample
            ' playback screen.
            If faqResult = Windows.Forms.DialogResult.OK OrElse _
                faqResult = Windows.Forms.DialogResult.None Then
                'サンプルメディア再生画面へスキップする
                nextButton.Text = "サンプルメディア再生画面へ進みます"
            Else
                nextButton.Text = "問題を解決するために問合せます"
            End If
        End If
    End Sub


    Protected Overrides Sub execute()
        MyBase.execute()
        isExecuted = False
        ''他処理の実行後に後続処理を実行するか決定する
        faqResult = Windows.Forms.DialogResult.None
        ''前処理の結果で実行
        If MessageBox.Show( _
                ConstValues.Messages.Q_RUN_SEC_UPGRADE, _
                My.Application.Info.Title, _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question) = DialogResult.No Then
            ' Cancel is set before refreshScreen so that the upgrade prompt is shown again, and
            ' any later next-button refresh shows the inquiry text.
            faqResult = Windows.Forms.DialogResult.Cancel
            ''FIX:処理後に実行状況に応じた表示に変更する
            refreshScreen()
            Return
        End If

        Dim proc = Process.Start(My.Settings.IE_EXE, My.Settings.SEC_UPGRADE_URL)

        ' If no process was returned, the step counts as not executed and is recorded as Cancel.
        If proc Is Nothing Then
            isExecuted = False
            faqResult = Windows.Forms.DialogResult.Cancel
        Else
            isExecuted = True
            faqResult = Windows.Forms.DialogResult.OK
        End If
        MessageBox.Show( _
            ConstValues.Messages.I_OPEN_SEC_UPGRADE, _
            My.Application.Info.Title, _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Information)
        'FIX:処理後に実行状況に応じた表示に変更する
        refreshScreen()
    End Sub
End Class
