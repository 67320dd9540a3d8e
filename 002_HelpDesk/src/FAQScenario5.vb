''' <summary>
''' Guides a user who sees a playback error code through up to three forms (error-code help, DRM
''' clearing and the VOD sample player), with an optional hand-off to the help desk inquiry page.
''' The base class calls chkScenario each time a form's next button is pushed. When it returns True,
''' that form is hidden and doScenario shows the form for the new scene. All three forms are created
''' and wired together at start and unwired and closed together at stop, so the scene field and
''' these form fields hold the whole state.
''' </summary>
Friend Class FAQScenario5
    Inherits FAQScenarioBase

    ' シナリオの全場面を定義
    Private Enum SCENARIO_SCENE As Integer

        '状態無し
        [START] = 0

        ' エラーコード表示（コード：929）
        ERRORCODE

        ' DRM解除
        CLEAR_DRM

        ' VODサンプル再生
        PLAY_VODSAMPLE

        ' 問い合わせへ
        [HELPDESK]

        ' シナリオ終了
        [DONE]
    End Enum
    ''' <summary>
    ''' Order as reached: ERRORCODE, then CLEAR_DRM or PLAY_VODSAMPLE, then HELPDESK; DONE is set
    ''' after stop.
    ''' </summary>
    Private scene As SCENARIO_SCENE = SCENARIO_SCENE.START

    ' シナリオで使用するFAQ画面オブジェクト
    Private frmErrorCode As ErrorCodeFAQ
    Private frmDrmClear As DrmClearFAQ
    Private frmVodSample As VodSamplePlayFAQ

    Public Sub New(ByVal title As String)
        Me.FormTitle = title
    End Sub

    '
    ' Config change
    '

    Private Sub initFAQForms()
        ' Create Form
        Me.frmErrorCode = New ErrorCodeFAQ
        Me.frmDrmClear = New DrmClearFAQ
        Me.frmVodSample = New VodSamplePlayFAQ

        ' Add event
        Me.addEvent(Me.frmErrorCode)
        Me.addEvent(Me.frmDrmClear)
        Me.addEvent(Me.frmVodSample)
    End Sub

    ''' <summary>
    ''' Reverses initFAQForms for all three forms; the fields are Nothing afterwards, so no scene
    ''' can be shown again without a new start.
    ''' </summary>
    Private Sub finalizeFAQForms()
        ' Close
        Me.removeEvent(Me.frmErrorCode)
        Me.removeEvent(Me.frmDrmClear)
        Me.removeEvent(Me.frmVodSample)
        Me.frmErrorCode.Close()
        Me.frmDrmClear.Close()
        Me.frmVodSample.Close()

        ' Destruct object
        Me.frmErrorCode = Nothing
        Me.frmDrmClear = Nothing
        Me.frmVodSample = Nothing
    End Sub

    '
    ' Scenario
    '

    'シナリオ全体をチェックし、状態遷移を行う。
    Protected Overrides Function chkScenario(ByVal result As System.Windows.Forms.DialogResult, ByVal resultCode As Integer) _
        As Boolean

        Select Case Me.scene

            ' Three outcomes from the error-code form. A resultCode of 1 goes to DRM clearing. A
            ' Cancel or None result asks about the help desk and stays put on No. Any other
            ' result, e.g. OK with code 0, skips straight to the sample player.
            Case SCENARIO_SCENE.ERRORCODE

                ' エラーコード
                If resultCode = 1 Then
                    ' 問題が解決した場合
                    Me.scene = SCENARIO_SCENE.CLEAR_DRM

                    ' 状態遷移した事を返す
                    Return True
                ElseIf result = DialogResult.Cancel OrElse result = DialogResult.None Then
                    ' ヘルプデスク問い合わせ

                    ' ヘルプデスク問い合わせをしてもいいか聞く
                    Dim confirmResult As Boolean = Me.confirmHelpDesk
                    If confirmResult Then
                        ' 状態遷移
                        Me.scene = SCENARIO_SCENE.HELPDESK
                        Return True
                    Else
                        ' 状態遷移なし
                        Return False
                    End If
                End If

                ' 状態遷移
                Me.scene = SCENARIO_SCENE.PLAY_VODSAMPLE

                ' 状態遷移した事を返す
                Return True

            ' DRM clearing always moves on to the sample player, whatever the form returned.
            Case SCENARIO_SCENE.CLEAR_DRM

                ' VODサンプル再生
                Me.scene = SCENARIO_SCENE.PLAY_VODSAMPLE

                ' 状態遷移した事を返す
                Return True

            ' The sample player is the last form; it leads to the help desk only on Yes, otherwise
            ' it stays shown.
            Case SCENARIO_SCENE.PLAY_VODSAMPLE

                ' VODサンプル再生
                Dim ret As Boolean = Me.confirmHelpDesk
                If ret Then
                    Me.scene = SCENARIO_SCENE.HELPDESK
                    Return True
                End If

        End Select

        ' Reached from PLAY_VODSAMPLE on No and from START, HELPDESK or DONE, so the base class
        ' neither hides the sender nor calls doScenario.
        Return False
    End Function

    '現在の状態からシナリオを実行する。
    Protected Overrides Sub doScenario()
        Select Case Me.scene
            ' Each form is cleared and given its captions before Show, since the one instance
            ' lives for the whole scenario.
            Case SCENARIO_SCENE.ERRORCODE
                With Me.frmErrorCode
                    ' Clear
                    .clear()

                    ' Set Param
                    .hasNextNode = True
                    .nextButtonTextBefore = "問題を解決するために問合せます"
                    .nextButtonTextAfter = "サンプル動画再生へ進みます"

                    .Show()
                End With
            Case SCENARIO_SCENE.CLEAR_DRM
                With Me.frmDrmClear
                    ' Clear
                    .clear()

                    ' Set Param
                    .hasNextNode = True
                    .closeButtonTextBefore = "画面を閉じます"
                    .closeButtonTextAfter = "画面を閉じます"
                    .nextButtonTextBefore = "サンプル動画再生画面へ進みます"
                    .nextButtonTextAfter = "サンプル動画再生画面へ進みます"

                    .Show()
                End With
            Case SCENARIO_SCENE.PLAY_VODSAMPLE
                With Me.frmVodSample
                    .clear()

                    ' Set Param
                    .hasNextNode = False

                    .Show()
                End With
            Case SCENARIO_SCENE.HELPDESK
                ' Same hand-off as the other scenarios: open the inquiry page, then stopScenario
                ' closes all three forms and clears isRunning.
                Process.Start(My.Settings.IE_EXE, My.Settings.INQUIRY_URL)

                ' シナリオ終了
                Me.stopScenario()
        End Select
    End Sub

    '
    ' システムシナリオ内部処理
    '

    Protected Overrides Sub startScenarioImpl()
        Me.initFAQForms()

        ' The forms must exist before the first doScenario, which shows frmErrorCode.
        Me.scene = SCENARIO_SCENE.ERRORCODE
        Me.doScenario()
    End Sub

    Protected Overrides Sub stopScenarioImpl()
        Me.finalizeFAQForms()

        Me.scene = SCENARIO_SCENE.DONE
    End Sub

End Class
