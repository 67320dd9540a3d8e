''' <summary>
''' Runs a one-form scenario: the shortcut-creation form, then an optional hand-off to the help desk
''' inquiry page. The form is created and wired at start. When its next button is pushed,
''' chkScenario asks the user, and a Yes moves to HELPDESK, where doScenario opens the inquiry page
''' and stops. Closing the form also stops the scenario through the base class.
''' </summary>
Friend Class FAQScenario6
    Inherits FAQScenarioBase

    ' シナリオの全場面を定義
    Private Enum SCENARIO_SCENE As Integer

        '状態無し
        [START] = 0

        'ショートカット作成とDRM解除
        CREATE_SHORTCUT

        ' 問い合わせへ
        HELPDESK

        ' シナリオ終了
        [DONE]
    End Enum
    ''' <summary>
    ''' Stays at START until startScenarioImpl sets CREATE_SHORTCUT; DONE is set after stop.
    ''' </summary>
    Private scene As SCENARIO_SCENE = SCENARIO_SCENE.START

    ' シナリオで使用するFAQ画面オブジェクト
    Private frmShortcut As CreateShortcutFAQ

    Public Sub New(ByVal title As String)
        Me.FormTitle = title
    End Sub

    '
    ' Config change
    '

    Private Sub initFAQForms()
        ' Create Form
        Me.frmShortcut = New CreateShortcutFAQ

        ' Add event
        Me.addEvent(Me.frmShortcut)
    End Sub

    ''' <summary>
    ''' Removes the handlers, closes the form and drops it; frmShortcut stays Nothing until the next
    ''' start.
    ''' </summary>
    Private Sub finalizeFAQForms()
        ' Close
        Me.removeEvent(frmShortcut)
        Me.frmShortcut.Close()

        ' Destruct object
        Me.frmShortcut = Nothing
    End Sub

    '
    ' Scenario
    '

    'シナリオ全体をチェックし、状態遷移を行う。
    Protected Overrides Function chkScenario(ByVal result As System.Windows.Forms.DialogResult, ByVal resultCode As Integer) _
        As Boolean

        Select Case Me.scene
            ' A No to the help desk question returns False, so the form stays shown and the
            ' scenario keeps running.
            Case SCENARIO_SCENE.CREATE_SHORTCUT
                ' DRM解除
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
            Case SCENARIO_SCENE.CREATE_SHORTCUT
                With Me.frmShortcut
                    ' Clear
                    .clear()

                    ' Set Param
                    .hasNextNode = True
                    ' The close button gets a longer caption for the after state, telling the user
                    ' that closing means the problem is solved.
                    .closeButtonTextBefore = "画面を閉じます"
                    .closeButtonTextAfter = "はい、問題は解決したので画面を閉じます"

                    .Show()
                End With
            Case SCENARIO_SCENE.HELPDESK
                ' Opens the inquiry page in the configured browser, then stopScenario closes the
                ' shortcut form and clears isRunning.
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

        Me.scene = SCENARIO_SCENE.CREATE_SHORTCUT
        Me.doScenario()
    End Sub

    Protected Overrides Sub stopScenarioImpl()
        Me.finalizeFAQForms()

        Me.scene = SCENARIO_SCENE.DONE
    End Sub

End Class
