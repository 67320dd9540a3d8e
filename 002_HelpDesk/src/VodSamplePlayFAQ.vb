''' <summary>
''' Runs the final sample video playback test. After confirmation, execute opens the test page in
''' the browser and marks the step as run. prepareClose sets a separate success flag that callers
''' read through isSuccess, because faqResult is used by the test flow itself. The screen is
''' refreshed each time it becomes visible, and the next-button wording depends on hasNextNode and
''' faqResult. clear resets these values and puts the form back on top before reuse.
''' </summary>
Public Class VodSamplePlayFAQ

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Public Sub clear()
        isExecuted = False
        faqResult = Windows.Forms.DialogResult.None
        _isSuccess = False
        'こいつは親画面から設定することが分かり切っている値なので特別にここで設定する
        Me.TopMost = True
    End Sub

    Private _isSuccess As Boolean = False
    ''' <summary>
    ''' FAQ実行後にこの判定をクエリしてテストが起動したことを確認する。
    ''' FAQの戻り値はテスト実施に使われているため、こちらを使う
    ''' </summary>
    ''' <returns>テストを完了した場合True</returns>
    Public Function isSuccess() As Boolean
        Return _isSuccess
    End Function

    ''' <summary>
    ''' 画面の状態を更新する
    ''' </summary>
    ''' <remarks>UI管理機能です。</remarks>
    Protected Overrides Sub refreshScreen()
        MyBase.refreshScreen()
        If isExecuted = False Then
            lblMessage.Text = "サンプル動画を再生してください。"
        Else
            lblMessage.Text = ""
        End If
    End Sub


    Protected Overrides Sub refreshNextButton()
        MyBase.refreshNextButton()
        If Me.nextButtonTextAfter Is Nothing AndAlso Me.nextButtonTextBefore Is Nothing Then
            ' With a following node, a completed run offers trying other steps; a declined or
            ' never-run test, or having no following node, gives the inquiry text instead.
            If Me.hasNextNode Then
                '実行後に呼ばれる場合
                If faqResult = Windows.Forms.DialogResult.Cancel OrElse faqResult = Windows.Forms.DialogResult.None Then
                    nextButton.Text = "問題を解決するために問合せます"
                Else
                    '実行に成功している場合、他の解決方法を試す(ロジック上、実行しない不具合はない)
                    nextButton.Text = "いいえ、解決していないので他の手順を試します"
                End If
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
                ConstValues.Messages.Q_RUN_VOD_TEST, _
                My.Application.Info.Title, _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question) = DialogResult.No Then
            faqResult = Windows.Forms.DialogResult.Cancel
            ''FIX:処理後に実行状況に応じた表示に変更する
            refreshScreen()
            Return
        End If

        ''IEで開く
        'ライセンスページに遷移する
        Me.TopMost = False
        ' TopMost was cleared just before this call, so the form does not stay above the browser
        ' window it opens.
        Process.Start(My.Settings.IE_EXE, My.Settings.VOD_TEST_URL)
        isExecuted = True
        faqResult = Windows.Forms.DialogResult.OK
        MessageBox.Show( _
            ConstValues.Messages.I_OPEN_LIC_PUBLISH_PAGE, _
            My.Application.Info.Title, _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Information)
        'FIX:処理後に実行状況に応じた表示に変更する
        refreshScreen()
    End Sub

    ''' <summary>
    ''' 処理を閉じる際に呼ばれるイベント
    ''' この場合、サンプル動画の再生が完了している必要がある
    ''' </summary>
    ''' <remarks>成功の場合isSuccessにTrueをセットする</remarks>
    Protected Overrides Sub prepareClose()
        MyBase.prepareClose()
        ' Set after the base close preparation on every pass through prepareClose, whatever
        ' faqResult holds.
        _isSuccess = True
    End Sub

    

    Private Sub VodSamplePlayFAQ_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Refreshing on each show keeps the message in step with isExecuted after clear or after a
        ' run.
        If Me.Visible Then
            'refresh必須画面
            refreshScreen()
        End If
    End Sub
End Class
