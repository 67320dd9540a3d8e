<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WmpPlaySampleFAQ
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
        Me.titleLabel.Size = New System.Drawing.Size(229, 19)
        Me.titleLabel.Text = "サンプルメディアファイル再生"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 13)
        Me.runButton.Text = "サンプル再生を実行する"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(360, 12)
        Me.summaryLabel.Text = "Windows Media Playerを起動し、サンプルメディアファイルを再生します。"
        '
        'descriptionText
        '
        Me.descriptionText.Text = "サンプル動画を再生して動画授業に必要なライセンス管理ファイル（DRMファイル）をダウ" & _
            "ンロードします。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "動画がうまく再生されない場合は設定が完了していない" & _
            "項目があると考えられますので、設定を確認してみてください。"
        '
        'WmpPlaySampleFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.Name = "WmpPlaySampleFAQ"
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
