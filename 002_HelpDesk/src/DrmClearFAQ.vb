' Runs a library routine that renames DRM files after a yes/no confirmation, then reports the
' outcome on the form. execute sets isExecuted and isSuccess and sets faqResult to OK or Abort. It
' ends with refreshScreen, so the message and the next button caption reflect the result. On load,
' a warning phrase in the description is shown in red.
Option Strict On
Option Explicit On

Public Class DrmClearFAQ
    Inherits FAQFormBase

#Region "variable"
    Private isSuccess As Boolean = False
#End Region

#Region "public method"

    Public Sub clear()

        Me.isExecuted = False
        Me.isSuccess = False

    End Sub

#End Region

#Region "protected method"

    Protected Overrides Sub refreshScreen()
        IsAdminNeeded = True
        MyBase.refreshScreen()
        ' Example: after a successful rename both flags are True and the user is directed to the
        ' sample video screen. After a failed rename only isExecuted is True and the message is
        ' empty.
        If Me.isExecuted And Me.isSuccess Then
            Me.lblMessage.Text = "次の画面へ進み、サンプル動画再生を実行してください。"
        ElseIf Me.isExecuted Then
            Me.lblMessage.Text = ""
        Else
            Me.lblMessage.Text = "DRM退避を実行してください。"
        End If
    End Sub

    Protected Overrides Sub refreshNextButton()

        MyBase.refreshNextButton()

        If nextButtonTextAfter Is Nothing AndAlso
           nextButtonTextBefore Is Nothing Then
            If Me.isExecuted And Me.isSuccess Then
                nextButton.Text = "サンプル動画再生画面へ進みます"
            ElseIf Me.isExecuted Then
                nextButton.Text = "問題を解決するために問合せます"
            Else
                nextButton.Text = "問題を解決するために問合せます"
            End If
        End If

    End Sub

    Protected Overrides Sub execute()

        MyBase.execute()
        Me.isExecuted = False
        Me.isSuccess = False

        Dim result As Windows.Forms.DialogResult
        result = MessageBox.Show(ConstValues.Messages.Q_RUN_DRM_MOVE, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If result = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim errMessage As String = String.Empty
        Dim isCompleted As Boolean = LibPosEnv.DRMRename.renameDRMFiles(errMessage)
        ' Set whatever the rename returns, so a failed attempt still counts as executed.
        Me.isExecuted = True

        If isCompleted Then
            Me.isSuccess = True
            Me.faqResult = Windows.Forms.DialogResult.OK
            MessageBox.Show(ConstValues.Messages.I_CLEAN_UP_DONE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            faqResult = Windows.Forms.DialogResult.Abort
            MessageBox.Show(errMessage, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Me.refreshScreen()

    End Sub

    Private Sub DrmClearFAQ_Load(sender As Object, e As EventArgs) Handles Me.Load
        With descriptionText
            ' RichTextBox.Find selects the matched text, so SelectionColor colors that phrase.
            ' Because the test is greater than zero, a match at position 0 is left uncolored.
            Dim foundIndex As Integer = .Find("※ご注意ください※")
            If foundIndex > 0 Then
                .SelectionColor = Color.Red
            End If
            ' Moves the caret to the start and clears the selection so that no text stays
            ' highlighted.
            .SelectionStart = 0
            .DeselectAll()
        End With
    End Sub

#End Region

End Class
