''' <summary>
''' After the user confirms, disables the ActiveX filter through LibPosEnv.ActiveXFilter and shows
''' any returned message followed by a completion notice.
''' </summary>
Public Class DisableActiveXFilterForm

    Private _siteList As List(Of String)
    Protected Overrides Sub execute()
        MyBase.execute()
        If (MessageBox.Show(ConstValues.Messages.Q_RUN_DISABLE_ACTIVEX_FILTER, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Return
        End If
        Dim activexFilter As LibPosEnv.ActiveXFilter = New LibPosEnv.ActiveXFilter
        Dim message As String = String.Empty
        ' Any text this call places in message is shown ahead of the completion notice.
        activexFilter.SetActiveXFilterDisable(message)
        MessageBox.Show(message + ConstValues.Messages.I_PROCESS_DONE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
