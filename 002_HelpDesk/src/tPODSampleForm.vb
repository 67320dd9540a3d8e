''' <summary>
''' Uses the same prompt, the VOD_TEST_URL setting and the same opened-page message as
''' VodSampleForm, so a change to those settings or messages affects both forms. Answering No skips
''' the launch and the notice.
''' </summary>
Public Class tPODSampleForm

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Protected Overrides Sub execute()
        MyBase.execute()

        If MessageBox.Show(ConstValues.Messages.Q_RUN_VOD_TEST, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
            = System.Windows.Forms.DialogResult.No Then
            Return
        End If

        ' ライセンス登録用ページを開く
        Process.Start(My.Settings.IE_EXE, My.Settings.VOD_TEST_URL)
        MessageBox.Show(ConstValues.Messages.I_OPEN_LIC_PUBLISH_PAGE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub runButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles runButton.Click

    End Sub

End Class
