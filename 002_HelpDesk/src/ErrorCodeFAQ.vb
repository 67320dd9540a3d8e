' Opens an error-code help page in the configured browser and lets the user branch to a DRM
' removal step. execute launches the page and marks the step OK. btnBranch1 records a branch code
' and continues through the next button. isSuccess becomes True only when prepareClose runs.
Option Strict On
Option Explicit On

Imports System.Diagnostics.Process

Public Class ErrorCodeFAQ
    Inherits FAQFormBase

#Region "constant"
    Public Const BRANCH_CODE_DRMREMOVE As Integer = 1
#End Region

#Region "variable"
    Private _isSuccess As Boolean = False
#End Region

#Region "public method"

    Public Sub clear()
        Me.isExecuted = False
        Me.faqResult = DialogResult.None
        Me._isSuccess = False
        Me.TopMost = True
    End Sub

    Public Function isSuccess() As Boolean
        Return Me._isSuccess
    End Function

#End Region

#Region "protected method"

    Protected Overrides Sub refreshScreen()

        MyBase.refreshScreen()

        If Me.isExecuted = False Then
            Me.lblMessage.Text = "解説ページを開き、各種手順を実行してください。"
        Else
            Me.lblMessage.Text = ""
        End If

    End Sub

    Protected Overrides Sub execute()

        MyBase.execute()
        Me.isExecuted = False
        Me.faqResult = DialogResult.None
        ' TopMost is released so the launched browser is not held behind this form, and clear sets
        ' it again.
        TopMost = False

        Start(My.Settings.IE_EXE, My.Settings.URL_ERRORCODE)
        Me.isExecuted = True

        Me.faqResult = DialogResult.OK
        Me.refreshScreen()

    End Sub

    Protected Overrides Sub prepareClose()

        MyBase.prepareClose()

        Me._isSuccess = True

    End Sub

#End Region

#Region "Private Method"
    Private Sub btnBranch1_Click(sender As Object, e As EventArgs) Handles btnBranch1.Click
        Me.branchCode = BRANCH_CODE_DRMREMOVE
        Me.nextButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Refreshing each time the form is shown keeps the message in step with isExecuted.
    ''' </summary>
    Private Sub ErrorCodeFAQ_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible Then
            Me.refreshScreen()
        End If
    End Sub
#End Region

End Class
