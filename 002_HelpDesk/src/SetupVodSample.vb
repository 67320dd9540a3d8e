''' <summary>
''' Runs the VOD sample setup scenario and records whether sample playback succeeded in the
''' persisted VOD_SAMPLE_SUCCESS setting. It starts on the sample player. Each next-button push asks
''' chkScenario for the next scene, and doScenario shows the matching form: error-code help, DRM
''' clearing, then a final sample playback, looping back to the player when the error-code form
''' reports no fix. The status is reset to False on start and set to True on stop only if the sample
''' form reports success, after which MainForm.RefreshFlag is raised. GetStatus and SetStatus are
''' shared, so the status can be read or written without a running scenario.
''' </summary>
Friend Class SetupVodSample
    Inherits FAQScenarioBase

    ' シナリオの全場面を定義
    Private Enum SCENARIO_SCENE As Integer
        ' 状態無し
        [START] = 0

        ' VODサンプル再生(1)
        PLAY_VODSAMPLE1

        ' エラーコード(2)
        ERRCODE

        ' DRM解除
        CLEAR_DRM

        ' VODサンプル再生(3)
        PLAY_VODSAMPLE3

        ' VODサンプル再生(2)
        PLAY_VODSAMPLE2

        ' DRM情報クリア
        RESET_DRM

        ' VODサンプル再生(4)
        PLAY_VODSAMPLE4

        ' シナリオ終了
        [DONE]

    End Enum
    ''' <summary>
    ''' chkScenario assigns scenes in the order PLAY_VODSAMPLE1, ERRCODE, CLEAR_DRM,
    ''' PLAY_VODSAMPLE4, DONE, and ERRCODE can loop back to PLAY_VODSAMPLE1.
    ''' </summary>
    Private scene As SCENARIO_SCENE = SCENARIO_SCENE.START

    ' シナリオで使用するFAQ画面オブジェクト
    Private frmVodSample As VodSamplePlayFAQ
    Private frmDrmClear As DrmClearFAQ
    Private frmResetDrm As ResetDrmLinkFAQ
    Private frmErrCode As ErrorCodeFAQ

    Public Sub New(ByVal title As String)
        Me.FormTitle = title
    End Sub

    '
    ' Config change
    '

    Private Sub initFAQForms()
        ' Create Form
        Me.frmVodSample = New VodSamplePlayFAQ
        Me.frmDrmClear = New DrmClearFAQ
        Me.frmResetDrm = New ResetDrmLinkFAQ
        Me.frmErrCode = New ErrorCodeFAQ

        ' Add event
        Me.addEvent(Me.frmVodSample)
        Me.addEvent(Me.frmDrmClear)
        Me.addEvent(Me.frmResetDrm)
        Me.addEvent(Me.frmErrCode)
    End Sub

    ''' <summary>
    ''' Runs from stopScenarioImpl after the success check, because frmVodSample must still exist
    ''' when isSuccess is read.
    ''' </summary>
    Private Sub finalizeFAQForms()
        ' Close
        Me.removeEvent(Me.frmVodSample)
        Me.removeEvent(Me.frmDrmClear)
        Me.removeEvent(Me.frmResetDrm)
        Me.removeEvent(Me.frmErrCode)
        Me.frmVodSample.Close()
        Me.frmDrmClear.Close()
        Me.frmResetDrm.Close()
        Me.frmErrCode.Close()

        ' Destruct object
        Me.frmVodSample = Nothing
        Me.frmDrmClear = Nothing
        Me.frmResetDrm = Nothing
        Me.frmErrCode = Nothing

    End Sub

    '
    ' Scenario
    '

    'シナリオ全体をチェックし、状態遷移を行う。
    Protected Overrides Function chkScenario(ByVal result As System.Windows.Forms.DialogResult, ByVal resultCode As Integer) _
        As Boolean

        Select Case Me.scene
            ' This branch always returns True, so the player is hidden and doScenario runs again.
            ' A Yes to the error-code question moves to ERRCODE. A No leaves the scene at
            ' PLAY_VODSAMPLE1, so the same form is cleared and shown again.
            Case SCENARIO_SCENE.PLAY_VODSAMPLE1
                ' VODサンプル再生(1)
                Select Case MsgBox("エラーコードが表示されますか？", MsgBoxStyle.YesNo, "確認")
                    Case MsgBoxResult.Yes
                        ' 状態遷移
                        Me.scene = SCENARIO_SCENE.ERRCODE
                    Case Else
                        ' 状態遷移なし
                End Select

                ' VODサンプル再生(1)は必ず成功するので true を返す
                Return True

            ' A resultCode of 1 moves on to DRM clearing; any other code, e.g. 0, returns to the
            ' first sample playback, so the user can cycle player, error code, player.
            Case SCENARIO_SCENE.ERRCODE
                ' エラーコード
                If resultCode = 1 Then
                    ' 問題が解決した場合
                    ' 状態遷移
                    Me.scene = SCENARIO_SCENE.CLEAR_DRM
                Else
                    ' 問題が解決しなかった場合
                    ' 状態遷移
                    Me.scene = SCENARIO_SCENE.PLAY_VODSAMPLE1
                End If

                ' エラーコードは必ず終わるので true を返す
                Return True

            ' DRM clearing always leads to the final playback, PLAY_VODSAMPLE4.
            Case SCENARIO_SCENE.CLEAR_DRM
                ' DRM解除
                Me.scene = SCENARIO_SCENE.PLAY_VODSAMPLE4

                ' DRM解除は必ず終わるので true を返す
                Return True

            ' Moving to DONE makes the following doScenario call stopScenario, so the next button
            ' on the final player ends the scenario.
            Case SCENARIO_SCENE.PLAY_VODSAMPLE4
                ' VODサンプル再生(4)

                ' 状態遷移
                Me.scene = SCENARIO_SCENE.DONE

                ' VODサンプル再生(4)は必ず終わるので true を返す
                Return True

        End Select

        ' 状態遷移なし
        Return False
    End Function

    '現在の状態からシナリオを実行する。
    Protected Overrides Sub doScenario()
        Select Case Me.scene
            ' The three playback scenes share one form whose close button means the video played
            ' and whose next button means try the next step; the form is cleared before each
            ' visit.
            Case SCENARIO_SCENE.PLAY_VODSAMPLE1, _
                SCENARIO_SCENE.PLAY_VODSAMPLE3, _
                SCENARIO_SCENE.PLAY_VODSAMPLE2
                ' VODサンプル再生(1)
                ' VODサンプル再生(3)
                ' VODサンプル再生(2)
                With Me.frmVodSample
                    ' Clear
                    .clear()

                    ' Set Param
                    .hasNextNode = True
                    .closeButtonTextBefore = "はい、動画が再生できたので画面を閉じます"
                    .closeButtonTextAfter = "はい、動画が再生できたので画面を閉じます"
                    .nextButtonTextBefore = "いいえ、上手くいかないので次の手順を試します"
                    .nextButtonTextAfter = "いいえ、上手くいかないので次の手順を試します"

                    ' Start
                    .Show()
                End With
            ' Error-code help: its next button leads on to playback, and its resultCode decides in
            ' chkScenario whether DRM clearing comes next.
            Case SCENARIO_SCENE.ERRCODE
                ' エラーコード
                With Me.frmErrCode
                    ' Clear
                    .clear()

                    ' Set Param
                    .hasNextNode = True
                    .closeButtonTextBefore = "画面を閉じます"
                    .closeButtonTextAfter = "画面を閉じます"
                    .nextButtonTextBefore = "サンプル動画再生画面へ進みます"
                    .nextButtonTextAfter = "サンプル動画再生画面へ進みます"

                    ' Start
                    .Show()
                End With

            Case SCENARIO_SCENE.CLEAR_DRM
                ' DRM解除
                With Me.frmDrmClear
                    ' Clear
                    .clear()

                    ' Set Param
                    .hasNextNode = True
                    .closeButtonTextBefore = "画面を閉じます"
                    .closeButtonTextAfter = "画面を閉じます"
                    .nextButtonTextBefore = "サンプル動画再生画面へ進みます"
                    .nextButtonTextAfter = "サンプル動画再生画面へ進みます"

                    ' Start
                    .Show()
                End With

            Case SCENARIO_SCENE.RESET_DRM
                ' DRM紐づけ処理
                With Me.frmResetDrm
                    ' Clear
                    .clear()

                    ' Set Param
                    .hasNextNode = True
                    .closeButtonTextBefore = "画面を閉じます"
                    .closeButtonTextAfter = "画面を閉じます"
                    .nextButtonTextBefore = "サンプル動画再生画面へ進みます"
                    .nextButtonTextAfter = "サンプル動画再生画面へ進みます"

                    ' Start
                    .Show()
                End With

            ' Final playback: the next button is captioned as closing the screen, matching the
            ' DONE transition in chkScenario.
            Case SCENARIO_SCENE.PLAY_VODSAMPLE4
                ' VODサンプル再生(4)
                With Me.frmVodSample
                    ' Clear
                    .clear()

                    ' Set Param
                    .hasNextNode = True
                    .closeButtonTextBefore = "はい、動画が再生できたので画面を閉じます"
                    .closeButtonTextAfter = "はい、動画が再生できたので画面を閉じます"
                    .nextButtonTextBefore = "画面を閉じます"
                    .nextButtonTextAfter = "画面を閉じます"

                    ' Start
                    .Show()
                End With

            ' Reached after chkScenario's PLAY_VODSAMPLE4 branch; stopScenario then runs
            ' stopScenarioImpl and clears isRunning.
            Case SCENARIO_SCENE.DONE
                ' シナリオ終了
                Me.stopScenario()
        End Select
    End Sub

    '
    ' システムシナリオ内部処理
    '

    Protected Overrides Sub startScenarioImpl()
        Me.initFAQForms()

        Me.scene = SCENARIO_SCENE.PLAY_VODSAMPLE1
        ' The stored status is cleared before the first form shows, so a run counts as failed
        ' unless stop finds the sample form successful.
        SetStatus(False)
        Me.doScenario()
    End Sub

    Protected Overrides Sub stopScenarioImpl()
        ' Success is read from the sample form before finalizeFAQForms sets it to Nothing; a
        ' failed or abandoned run keeps the False written at start.
        If Me.frmVodSample.isSuccess() Then
            SetStatus(True)
        End If
        ' Set on every stop, whether playback succeeded or not.
        MainForm.RefreshFlag = True

        Me.finalizeFAQForms()

        Me.scene = SCENARIO_SCENE.DONE
    End Sub

    '
    ' シナリオステータス関連処理
    '

    ' ステータスを取得する
    Protected Friend Shared Function GetStatus(ByRef outStatusStr As String) As Boolean
        ' Reload rereads the persisted settings, so the value returned is the saved one rather
        ' than an in-memory copy.
        My.Settings.Reload()
        Return My.Settings.VOD_SAMPLE_SUCCESS
    End Function

    ' ステータスを取得する
    Protected Friend Shared Function GetStatus() As Boolean
        ' Overload for callers that need no string; it passes a local empty string to the other
        ' overload.
        Dim dmyStr As String = String.Empty
        Return GetStatus(dmyStr)
    End Function

    ' ステータスを設定する
    Protected Friend Shared Sub SetStatus(ByVal isSuccess As Boolean)
        ' Save persists the value at once, so a later GetStatus, which reloads first, sees it.
        My.Settings.VOD_SAMPLE_SUCCESS = isSuccess

        My.Settings.Save()
    End Sub

End Class
