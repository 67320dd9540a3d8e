''' <summary>
''' Sets Windows Media Player as the default program, in the same confirm-then-run order as the other
''' screens.
''' </summary>
Friend Class SetWMPAssociationForm

    Protected Overrides Sub execute()
        MyBase.execute()
        If MessageBox.Show(ConstValues.Messages.Q_RUN_SET_WMP_ASSOCIATION, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return
        End If

        Dim association As New LibPosEnv.WmpAssociation
        Dim message As String = String.Empty
        association.SetWmpAssociation(message)

        MessageBox.Show(message & ConstValues.Messages.I_PROCESS_DONE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
