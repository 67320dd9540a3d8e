' Uninstalls R_text2 after checking, in order, that no install ran earlier in this process, that
' it is installed, and that the user confirms. UnInstallRText receives the OCX file name from
' settings. IOException and OperationCanceledException are shown as messages, while any other
' exception leaves execute. The run button is disabled when AdminCheck fails.
Imports System.IO
Imports HelpDesk.ConstValues
Imports LibPosEnv

Public Class RTextUnInstForm
    Inherits TroubleShootBase

    Protected Overrides Sub execute()
        MyBase.execute()

        ' An install in this same process blocks uninstalling, and the user is told to relaunch
        ' the application instead.
        If RTextInstForm.IsExecuted Then
            MessageBox.Show(Messages.I_RELAUNCH_APP, My.Application.Info.Title, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Information)
            Return
        End If

        Dim manager As New RTextManager()
        If (Not manager.IsInstalled()) Then
            MessageBox.Show(Messages.I_R_TEXT_NOT_INSTALLED, My.Application.Info.Title, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        If MessageBox.Show(Messages.Q_RUN_UNINSTALL_R_TEXT, My.Application.Info.Title, _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return
        End If

        Try

            manager.UnInstallRText(My.Settings.FILE_NAME_RTEXT_OCX)
            MessageBox.Show(Messages.I_UNINSTALL_DONE, My.Application.Info.Title, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As IOException
            ' Shown when a file cannot be removed, for example because another application holds
            ' it open.
            MessageBox.Show("他のアプリケーションによってファイルが使用中などの理由により削除処理を完了できませんでした。")
        Catch exep As OperationCanceledException
            MessageBox.Show("処理がキャンセルされました。")
        End Try

    End Sub


    Private Sub RTextUnInstForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ''一般ユーザでの実行の場合
        Dim checker As New AdminCheck()
        If Not checker.IsOK Then
            Me.runButton.Enabled = False
        End If
    End Sub

    Private Sub vistaInfoLinkLabel_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles vistaInfoLinkLabel.LinkClicked
        ' Opens a fixed Microsoft support article in the browser set in settings.
        Process.Start(My.Settings.IE_EXE, "http://support.microsoft.com/kb/935339/ja")
    End Sub
End Class
