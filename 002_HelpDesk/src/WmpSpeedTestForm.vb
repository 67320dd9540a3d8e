''' <summary>
''' After a Yes/No confirmation, opens the SPEED_TEST_WMP page with the IE_EXE program and reports
''' that it was opened. Answering No returns before anything starts.
''' </summary>
Public Class WmpSpeedTestForm

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Protected Overrides Sub execute()
        MyBase.execute()

        ' Only No cancels; any other result carries on.
        If MessageBox.Show(ConstValues.Messages.Q_RUN_WMP_TEST, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
            = System.Windows.Forms.DialogResult.No Then
            Return
        End If

        ' 帯域調査ページを開く
        Process.Start(My.Settings.IE_EXE, My.Settings.SPEED_TEST_WMP)

        ' 「Media Player の帯域調査ページへ移動しました。」
        MessageBox.Show(ConstValues.Messages.I_OPEN_WMP_TEST_PAGE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
