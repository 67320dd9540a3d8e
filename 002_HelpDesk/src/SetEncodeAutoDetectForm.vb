''' <summary>
''' Screen that, once confirmed, enables automatic encoding detection in the browser via LibPosEnv
''' and reports the returned message.
''' </summary>
Public Class SetEncodeAutoDetectForm

    Protected Overrides Sub execute()
        ' The base execute runs before the confirmation, so it runs even when the user answers No.
        MyBase.execute()
        If MessageBox.Show(ConstValues.Messages.Q_RUN_SET_ENCODE_AUTODETECT, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return
        End If

        Dim setEncAuto As New LibPosEnv.SetBrowserEncodeAuto
        Dim message As String = String.Empty
        setEncAuto.SetBrowserEncodeAutoDetect(message)

        MessageBox.Show(message & ConstValues.Messages.I_PROCESS_DONE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
End Class
