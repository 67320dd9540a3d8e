' Shows a notice with a link that opens the ADMIN_CHECK_URL setting using the program in the
' IE_EXE setting, and a button that closes the form.
Imports LibPosEnv

Public Class NeedAdminForm

    Private Sub adminUrlLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles adminUrlLinkLabel.LinkClicked
        Process.Start(My.Settings.IE_EXE, My.Settings.ADMIN_CHECK_URL)
    End Sub

    Private Sub closeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeButton.Click
        Me.Close()
    End Sub
End Class
