' Asks whether Internet Explorer runs in desktop mode, with the next button meaning "no" and the
' close button meaning "yes". Both answers leave through the next button's click handling.
Option Strict Off
Option Explicit On

Public Class DesktopModeFAQ
    Inherits FAQFormBase

#Region "Method"
    Public Sub clear()
        Me.isExecuted = False
        Me.closeButtonEnabled = False
    End Sub

    Protected Overrides Sub refreshScreen()
        IsAdminNeeded = True
        MyBase.refreshScreen()
        Me.lblMessage.Text = "Internet Explorerがデスクトップモードで実行されているか確認してください"

    End Sub

    Protected Overrides Sub refreshNextButton()

        ' Default captions are filled only when unset, and before the base call, so texts assigned
        ' elsewhere take precedence.
        If Me.nextButtonTextBefore Is Nothing Then
            Me.nextButtonTextBefore = "いいえ、デスクトップモードではありません"
        End If

        If Me.nextButtonTextAfter Is Nothing Then
            Me.nextButtonTextAfter = "いいえ、デスクトップモードではありません"
        End If

        MyBase.refreshNextButton()

    End Sub

    Protected Overrides Sub refreshCloseButton()

        If Me.closeButtonTextBefore Is Nothing Then
            Me.closeButtonTextBefore = "はい、デスクトップモードで実行しています"
        End If

        If Me.closeButtonTextAfter Is Nothing Then
            Me.closeButtonTextAfter = "はい、デスクトップモードで実行しています"
        End If

        MyBase.refreshCloseButton()

    End Sub

    Private Sub closeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles closeButton.Click
        ' Marks the answer OK and then reuses the next button's click path instead of closing
        ' directly.
        Me.faqResult = System.Windows.Forms.DialogResult.OK
        Me.nextButton.PerformClick()
    End Sub

#End Region

End Class
