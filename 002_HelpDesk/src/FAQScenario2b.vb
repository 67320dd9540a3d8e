''' <summary>
''' Runs a short scenario: show the VOD sample playback form, then, if the user agrees, open the
''' inquiry page and stop. startScenarioImpl creates the form and wires its events through the base
''' class. doScenario shows whatever the current scene needs. chkScenario, called when the form's
''' next button is pushed, decides whether the scene moves on. Closing the form or reaching the help
''' desk both end in stopScenarioImpl, which unwires and closes the form.
''' </summary>
Friend Class FAQScenario2b
    Inherits FAQScenarioBase

    ' シナリオの全場面を定義
    Private Enum SCENARIO_SCENE As Integer
        ' 状態無し
        START = 0

        ' VODサンプル再生
        PLAY_VODSAMPLE

        ' 問い合わせへ
        [HELPDESK]

        ' シナリオ終了
        [DONE]

    End Enum
    ''' <summary>
    ''' Stays at START until startScenarioImpl sets PLAY_VODSAMPLE; DONE is set on stop.
    ''' </summary>
    Private scene As SCENARIO_SCENE = SCENARIO_SCENE.START

    ' シナリオで使用するFAQ画面オブジェクト
    Private frmVodSample As VodSamplePlayFAQ

    Public Sub New(ByVal title As String)
        Me.FormTitle = title
    End Sub

    '
    ' Config change
    '

    Private Sub initFAQForms()
        ' Create Form
        Me.frmVodSample = New VodSamplePlayFAQ

        ' Add event
        Me.addEvent(Me.frmVodSample)
    End Sub

    ''' <summary>
    ''' Unwires the handlers, closes the form and drops the reference; after this the form exists
    ''' again only once initFAQForms runs on a new start.
    ''' </summary>
    Private Sub finalizeFAQForms()
        ' Close
        Me.removeEvent(Me.frmVodSample)
        Me.frmVodSample.Close()

        ' Destruct object
        Me.frmVodSample = Nothing
    End Sub

    '
    ' Scenario
    '

    'シナリオ全体をチェックし、状態遷移を行う。
    Protected Overrides Function chkScenario(ByVal result As System.Windows.Forms.DialogResult, ByVal resultCode As Integer) _
        As Boolean

        ' Only PLAY_VODSAMPLE can advance, and only on Yes to the help desk question; False keeps
        ' the sample form shown.
        Select Case Me.scene

            Case SCENARIO_SCENE.PLAY_VODSAMPLE

                ' VODサンプル再生
                Dim ret As Boolean = Me.confirmHelpDesk
                If ret Then
                    Me.scene = SCENARIO_SCENE.HELPDESK
                    Return True
                End If

        End Select

        Return False
    End Function

    '現在の状態からシナリオを実行する。
    Protected Overrides Sub doScenario()
        Select Case Me.scene
            Case SCENARIO_SCENE.PLAY_VODSAMPLE
                With Me.frmVodSample
                    .clear()

                    ' Set Param
                    .hasNextNode = False

                    .Show()
                End With
            Case SCENARIO_SCENE.HELPDESK
                ' Opens the inquiry URL in the configured browser, then ends the scenario, which
                ' closes the sample form.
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

        Me.scene = SCENARIO_SCENE.PLAY_VODSAMPLE
        Me.doScenario()
    End Sub

    Protected Overrides Sub stopScenarioImpl()
        Me.finalizeFAQForms()

        Me.scene = SCENARIO_SCENE.DONE
    End Sub

End Class
