''' <summary>
''' Renames DRM files through LibPosEnv.DRMRename after confirmation, and sets the form's
''' DialogResult from the outcome: OK with a completion notice on success, Abort with the returned
''' message on failure.
''' </summary>
Public Class DrmClearForm
    Private Sub DrmClearForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setTextStyle("※ご注意ください※", TextStyle.RED)
    End Sub

    Protected Overrides Sub execute()
        MyBase.execute()
        If (MessageBox.Show(ConstValues.Messages.Q_RUN_DRM_MOVE, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Return
        End If

        Dim message As String = String.Empty
        Dim result As Boolean = LibPosEnv.DRMRename.renameDRMFiles(message)
        If (result) Then
            ' On a modal form, setting DialogResult lets the caller tell success from failure.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            MessageBox.Show(ConstValues.Messages.I_CLEAN_UP_DONE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Abort
            MessageBox.Show(message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
End Class
