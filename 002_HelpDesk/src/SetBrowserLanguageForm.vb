''' <summary>
''' Screen that, once confirmed, calls SetBrowserLanguageJp and shows its message followed by the
''' completion text.
''' </summary>
Public Class SetBrowserLanguageForm

    Private _siteList As Generic.List(Of String)

    Protected Overrides Sub execute()
        MyBase.execute()
        If MessageBox.Show(ConstValues.Messages.Q_RUN_SET_BROWSER_LANGUAGE, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return
        End If

        Dim setter As New LibPosEnv.SetBrowserLanguage
        Dim message As String = String.Empty
        ' The completion text is appended whatever message holds, since no success flag is read.
        setter.SetBrowserLanguageJp(message)

        MessageBox.Show(message & ConstValues.Messages.I_PROCESS_DONE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
