''' <summary>
''' After a Yes/No confirmation, opens WINDOWS_UPDATE_URL with the IE_EXE program and reports that
''' it was launched. Answering No returns before anything starts.
''' </summary>
Public Class WindowsUpdateForm

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Protected Overrides Sub execute()
        MyBase.execute()

        ' The base execute has already run by the time this prompt appears.
        If MessageBox.Show(ConstValues.Messages.Q_RUN_WIN_UPDATE, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
            = System.Windows.Forms.DialogResult.No Then
            Return
        End If

        ' Windows Update を開く
        Process.Start(My.Settings.IE_EXE, My.Settings.WINDOWS_UPDATE_URL)

        ' 「Windows Update実行を起動しました。」
        MessageBox.Show(ConstValues.Messages.I_OPEN_WIN_UPDATE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
