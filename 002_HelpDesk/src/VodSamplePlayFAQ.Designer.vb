<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VodSamplePlayFAQ
    Inherits HelpDesk.FAQFormBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(153, 19)
        Me.titleLabel.Text = "サンプル動画再生"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 15)
        Me.runButton.Text = "サンプル動画を再生する"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(492, 13)
        Me.summaryLabel.Text = "ライセンス管理ファイルをダウンロードし、お使いのパソコンで動画を見られるようにしま" & _
            "す。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(264, 376)
        Me.closeButton.Text = "画面を閉じます"
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(17, 376)
        Me.nextButton.Text = "いいえ、解決していないので問合せます"
        '
        'descriptionText
        '
        Me.descriptionText.Text = "サンプル動画を再生してビデオオンデマンド授業に必要なライセンス管理ファイル(DRMフ" & _
            "ァイル)をダウンロードします。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "動画がうまく再生されない場合は設定が完了していない" & _
            "項目があると考えられますので、設定を確認してみてください。"
        '
        'VodSamplePlayFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.Name = "VodSamplePlayFAQ"
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
