''' <summary>
''' Screen that, after a Yes/No confirmation, enables browser add-ons through
''' LibPosEnv.SetBrowserAddOn and reports the library's message. On load it shows the library's
''' add-on entries in the list box for display only, because execute never reads that list.
''' </summary>
Public Class SetBrowserAddOnForm

    Private _siteList As New Generic.List(Of String)

    Protected Overrides Sub execute()
        MyBase.execute()
        If MessageBox.Show(ConstValues.Messages.Q_RUN_SET_BROWSER_ADDON, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return
        End If

        Dim setAddOn As New LibPosEnv.SetBrowserAddOn
        Dim msg As String = String.Empty
        ' Unlike the sibling screens, this one checks the Boolean result, and only success gets
        ' the completion text appended to the message.
        Dim ret As Boolean = setAddOn.SetBrowserAddOnEnable(msg)
        If ret Then
            MessageBox.Show(msg & ConstValues.Messages.I_PROCESS_DONE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show(msg, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub SetBrowserAddOnForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each site As String In LibPosEnv.SetBrowserAddOn.ADDON_LIST
            _siteList.Add(site)
        Next
        siteListBox.Items.AddRange(_siteList.ToArray())
    End Sub
End Class
