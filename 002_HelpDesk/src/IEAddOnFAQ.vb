' Drives the Internet Explorer add-on enablement step of the help desk wizard. execute asks the
' user to confirm, records the outcome in isExecuted, isSuccess and faqResult, shows a completion
' notice and then calls refreshScreen. refreshScreen and refreshNextButton both let the base apply
' its defaults first. They then overwrite the message and next-button text from the two flags, but
' only when no before or after override text is set. clear resets the flags so the screen reads as
' not yet run.
Imports System.Security

Public Class IEAddOnFAQ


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
        isSuccess = False
    End Sub


    ''' <summary>
    ''' 実行に成功したかを表すフラグ
    ''' </summary>
    Private isSuccess As Boolean = False


    ''' <summary>
    ''' 画面の状態を更新する
    ''' </summary>
    ''' <remarks>UI管理機能です。</remarks>
    Protected Overrides Sub refreshScreen()
        ' Assigned before MyBase.refreshScreen runs, so the base refresh already sees the value.
        Me.IsAdminNeeded = True
        'デフォルトの表示設定を行う
        MyBase.refreshScreen()
        '実行後の情報は上書き
        If Me.lblMessageBefore Is Nothing AndAlso Me.lblMessageAfter Is Nothing Then
            ' Three states: a successful run points to the sample playback screen, a run without
            ' success clears the message, and no run prompts the user to enable the add-on.
            If isExecuted And isSuccess Then
                lblMessage.Text = "次の画面へ進み、サンプル動画再生を実行してください。"
            ElseIf isExecuted Then
                lblMessage.Text = ""
            Else
                lblMessage.Text = "IEアドオン有効化を実行してください。"
            End If
        End If
    End Sub
    ''' <summary>
    ''' ナビゲーションボタンの表示を更新する
    ''' </summary>
    Protected Overrides Sub refreshNextButton()
        MyBase.refreshNextButton()
        If Me.nextButtonTextAfter Is Nothing AndAlso Me.nextButtonTextBefore Is Nothing Then
            ' Only a successful run offers moving on to sample playback; both other states show
            ' the same inquiry text.
            If ((isExecuted And isSuccess)) Then
                nextButton.Text = "サンプル動画再生画面へ進みます"
            ElseIf ((isExecuted)) Then
                nextButton.Text = "問題が解決していないので問合せます"
            Else
                nextButton.Text = "問題が解決していないので問合せます"
            End If
        End If
    End Sub

    ''' <summary>
    ''' FAQの実行
    ''' </summary>
    Protected Overrides Sub execute()
        MyBase.execute()
        ' The flags are reset before the question, so answering No leaves the screen in the
        ' not-run state and does not change faqResult.
        isExecuted = False
        isSuccess = False

        If MessageBox.Show( _
            ConstValues.Messages.Q_RUN_SET_BROWSER_ADDON, _
            My.Application.Info.Title, _
            MessageBoxButtons.YesNo, _
            MessageBoxIcon.Question) = DialogResult.No Then
            Return
        End If

        Try
            isExecuted = True
            isSuccess = True

            ' OK reports success to whatever reads faqResult; the catch branches set Abort instead
            ' and return before the completion notice and the refresh.
            faqResult = DialogResult.OK
        Catch ex As SecurityException
            MessageBox.Show( _
                ex.Message, _
                My.Application.Info.Title, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Information)
            faqResult = DialogResult.Abort
            Return
        Catch ex As ApplicationException
            MessageBox.Show( _
                ex.Message, _
                My.Application.Info.Title, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Information)
            faqResult = DialogResult.Abort
            Return
        End Try


        MessageBox.Show( _
            ConstValues.Messages.I_PROCESS_DONE, _
            My.Application.Info.Title, _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Information)
        'FIX:処理後に実行状況に応じた表示に変更する
        Me.refreshScreen()
    End Sub

End Class
