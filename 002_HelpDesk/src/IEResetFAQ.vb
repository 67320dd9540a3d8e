''' <summary>
''' Guides the user to reset Internet Explorer settings through a help page. execute asks for
''' confirmation, opens the reset page in the configured browser and marks the step done, while a
''' click on the description link marks it done directly. Both paths set isExecuted and faqResult to
''' OK and call refreshScreen. refreshScreen switches both the message and the next-button text on
''' isExecuted alone.
''' </summary>
Public Class IEResetFAQ

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' 実行状態をクリアする
    ''' </summary>
    Public Sub clear()
        isExecuted = False
    End Sub

    ''' <summary>
    ''' 画面の状態を更新する
    ''' </summary>
    ''' <remarks>UI管理機能です。</remarks>
    Protected Overrides Sub refreshScreen()
        Me.IsAdminNeeded = True
        'デフォルトの表示設定を使用する
        MyBase.refreshScreen()
        '実行後の情報は上書き
        If isExecuted Then
            lblMessage.Text = "次の画面へ進み、サンプル動画を再生してください。"
            nextButton.Text = "サンプル動画再生画面へ進みます"
        Else
            lblMessage.Text = "解説ページを開き、IE設定をリセットしてください。"
            nextButton.Text = "問題を解決するために問合せます"
        End If
    End Sub


    ''' <summary>
    ''' FAQの実行
    ''' </summary>
    Protected Overrides Sub execute()
        MyBase.execute()
        isExecuted = False

        ' Starts as None until the user answers; No turns it into Cancel, and Yes turns it into OK
        ' after the browser is launched.
        faqResult = Windows.Forms.DialogResult.None

        If MessageBox.Show( _
            ConstValues.Messages.Q_RUN_IERESET_LINK, _
            My.Application.Info.Title, _
            MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question) = DialogResult.No Then
            faqResult = Windows.Forms.DialogResult.Cancel
            Return
        End If

        Process.Start(My.Settings.IE_EXE, My.Settings.URL_IERESET)
        isExecuted = True
        faqResult = Windows.Forms.DialogResult.OK
        MessageBox.Show( _
            ConstValues.Messages.I_OPEN_IERESET_PAGE, _
            My.Application.Info.Title, _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Information)
        refreshScreen()
    End Sub

    ''' <summary>
    ''' 説明文のリンクイベントを処理する
    ''' </summary>
    Protected Overrides Sub descriptionLink_Clicked(ByVal link As String)
        ' Clicking the link counts as running the step, without the confirmation dialog or opening
        ' the page from here.
        isExecuted = True
        faqResult = Windows.Forms.DialogResult.OK
        Me.refreshScreen()
    End Sub
End Class
