''' <summary>
''' Guides the user through creating a new account, a step that needs administrator rights. execute
''' asks for confirmation, opens the account-creation page in the configured browser, marks the step
''' executed with an OK result and redraws the screen. Following a description link also counts as
''' done. refreshScreen runs the base redraw first and then sets its own next-button text and
''' message, so these texts win over any Before/After values set on the base.
''' </summary>
Public Class CreateNewAccountFAQ
    Inherits FAQFormBase

    Public Sub clear()
        Me.isExecuted = False
    End Sub

    'Methods

    Protected Overrides Sub refreshScreen()
        ' 管理者権限が必要
        IsAdminNeeded = True

        MyBase.refreshScreen()

        nextButton.Text = "問題を解決するために問合せます"

        If isExecuted Then
            lblMessage.Text = "解説ページを参考に、新規アカウントの作成を行ってください。"
        Else
            lblMessage.Text = "解説ページを開き、新規アカウントの作成を行ってください。"
        End If

    End Sub

    Protected Overrides Sub execute()
        MyBase.execute()

        ' Resetting first means that answering No leaves the step unexecuted with a Cancel result,
        ' rather than a leftover OK from an earlier run.
        isExecuted = False
        faqResult = DialogResult.None

        If System.Windows.Forms.MessageBox.Show(ConstValues.Messages.Q_RUN_CREATE_ACCOUNT_LINK, My.Application.Info.Title, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            faqResult = DialogResult.Cancel
            Exit Sub
        End If


        System.Diagnostics.Process.Start(My.Settings.IE_EXE, My.Settings.URL_CREATE_ACCOUNT)

        isExecuted = True
        faqResult = DialogResult.OK

        ' アカウントの作成を促す
        System.Windows.Forms.MessageBox.Show(ConstValues.Messages.I_OPEN_CREATE_ACCOUNT, My.Application.Info.Title, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)

        ' 画面を更新
        refreshScreen()
    End Sub

    Protected Overrides Sub descriptionLink_Clicked(ByVal link As String)
        isExecuted = True
        faqResult = DialogResult.OK

        ' 画面の表示を更新
        refreshScreen()
    End Sub


End Class
