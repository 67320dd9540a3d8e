''' <summary>
''' Leads the user to download and run a DRM reset tool from a web page. execute asks for
''' confirmation, launches the browser with the configured URL, and sets isExecuted and faqResult
''' according to whether a process was returned. refreshScreen then picks the message from both
''' values, and refreshNextButton picks the next-button text from faqResult alone. clear returns
''' both values to their initial state. In that state faqResult is None, which the next button
''' treats like success.
''' </summary>
Public Class ResetDrmLinkFAQ

    Private Sub ResetDrmLinkFAQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        With descriptionText
            ' Find selects the matched warning sentence, so setting SelectionColor turns only that
            ' sentence red; a result above zero means it was found after the first character.
            If .Find("有料コンテンツを購入されている場合は、実施前にコンテンツの販売元にご相談ください。") > 0 Then
                .SelectionColor = Color.Red
            End If
            ' Moving the caret to the start and deselecting leaves no visible highlight once the
            ' colouring is done.
            .SelectionStart = 0
            .DeselectAll()
        End With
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
            lblMessage.Text = "ResetDRM.exeをダウンロードして実行してください。"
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
            ' None is treated like OK, so before any run the button already offers moving on; only
            ' Cancel, from a No answer or from no process being returned, gives the inquiry text.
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
                ConstValues.Messages.Q_RUN_RESETDRM_LINK, _
                My.Application.Info.Title, _
                MessageBoxButtons.YesNo, _
                MessageBoxIcon.Question) = DialogResult.No Then
            faqResult = Windows.Forms.DialogResult.Cancel
            ''FIX:処理後に実行状況に応じた表示に変更する
            refreshScreen()
            Return
        End If

        Dim proc = Process.Start(My.Settings.IE_EXE, My.Settings.URL_RESETDRM)


        ' A Nothing result means no new process was started, and it is recorded like a declined
        ' run; the download notice below is shown in either case.
        If proc Is Nothing Then
            isExecuted = False
            faqResult = Windows.Forms.DialogResult.Cancel
        Else
            isExecuted = True
            faqResult = Windows.Forms.DialogResult.OK
        End If
        MessageBox.Show( _
            ConstValues.Messages.I_DOWNLOAD_RESETDRM, _
            My.Application.Info.Title, _
            MessageBoxButtons.OK, _
            MessageBoxIcon.Information)
        'FIX:処理後に実行状況に応じた表示に変更する
        refreshScreen()
    End Sub

    
End Class
