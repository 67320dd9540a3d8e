''' <summary>
''' Copies the TRUSTED_SITES setting into a list and the list box when the form loads. Once the user
''' confirms, execute hands that list to LibPosEnv.TrustSites, adjusts those sites, and then tries
''' ProtectMode. Load must run first, because execute reads _siteList.
''' </summary>
Public Class TrustedSitesForm

    ''' <summary>
    ''' Stays Nothing until the Load handler fills it from settings.
    ''' </summary>
    Private _siteList As List(Of String)

    Protected Overrides Sub execute()
        MyBase.execute()

        If MessageBox.Show(ConstValues.Messages.Q_RUN_TRUST_SITES, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
            = System.Windows.Forms.DialogResult.No Then
            Return
        End If

        ' 信頼済みに設定するサイトを追加
        Dim obj As New LibPosEnv.TrustSites
        obj.AddToTrustedList(_siteList)
        obj.unCheckHttpsRequired() 'チェックボックス解除
        obj.SetSecurityLevelLowAtTrustedSites()
        Dim protectMode As New LibPosEnv.ProtectMode
        ' The protect-mode notice appears only when SetProtectModeOn returns True, and the
        ' sites-added message below appears either way.
        If protectMode.SetProtectModeOn() Then
            MessageBox.Show(ConstValues.Messages.I_PROTECT_MODE_IMPLEMENTED, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        ' 「信頼済みサイト設定を追加しました。」　OK
        MessageBox.Show(ConstValues.Messages.I_TRUSTED_SITES_ADDED, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub TrustedSitesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        _siteList = New List(Of String)
        ' Items are copied one at a time so the settings collection can be used as a List(Of
        ' String) here and as an array for the list box.
        For Each strItem As String In My.Settings.TRUSTED_SITES
            _siteList.Add(strItem)
        Next
        siteListBox.Items.AddRange(_siteList.ToArray())
    End Sub
End Class
