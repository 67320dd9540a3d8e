' Opens a Fixit page in the configured browser after confirmation, then adapts the message and the
' next button caption to the result. execute stores OK in faqResult, or Cancel when the user
' declines, and refreshScreen reads that value together with isExecuted.
Option Strict On
Option Explicit On

Imports System.Diagnostics.Process

Friend Class FixitLinkFAQ
    Inherits FAQFormBase

#Region "public method"

    Public Sub clear()
        isExecuted = False
    End Sub

#End Region

#Region "protected method"

    Protected Overrides Sub refreshScreen()
        IsAdminNeeded = True
        MyBase.refreshScreen()
        If Me.isExecuted = False OrElse faqResult = DialogResult.Cancel Then
            Me.lblMessage.Text = "Fixitページを開き、問題を解決してください。"
        Else
            Me.lblMessage.Text = "問題を解決後、次の画面でサンプル動画を再生してください。"
        End If
        ' Example: before any run faqResult is None, so the caption already points to the sample
        ' video screen. After a declined run it is Cancel, and once the screen is refreshed the
        ' caption offers an inquiry.
        If Me.faqResult = DialogResult.OK OrElse Me.faqResult = DialogResult.None Then
            Me.nextButton.Text = "サンプル動画再生画面へ進みます"
        Else
            Me.nextButton.Text = "問題を解決するために問合せます"
        End If
    End Sub

    Protected Overrides Sub execute()
        MyBase.execute()
        Me.isExecuted = False
        Me.faqResult = DialogResult.None

        Dim result As DialogResult
        result = MessageBox.Show(ConstValues.Messages.Q_RUN_FIXIT_LINK, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = DialogResult.No Then
            ' Declining exits without calling refreshScreen, so the screen keeps its previous text
            ' until the next refresh.
            Me.faqResult = DialogResult.Cancel
            Exit Sub
        End If

        Start(My.Settings.IE_EXE, My.Settings.URL_FIXIT)
        Me.isExecuted = True

        Me.faqResult = DialogResult.OK
        System.Windows.Forms.MessageBox.Show(ConstValues.Messages.I_OPEN_FIXIT_PAGE,
                                             My.Application.Info.Title,
                                             System.Windows.Forms.MessageBoxButtons.OK,
                                             System.Windows.Forms.MessageBoxIcon.Information
                                            )

        refreshScreen()

    End Sub

#End Region

End Class
