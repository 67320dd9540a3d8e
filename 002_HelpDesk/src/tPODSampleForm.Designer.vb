<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tPODSampleForm
    Inherits HelpDesk.TroubleShootBase

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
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
        Me.summaryLabel.Text = "ライセンス管理ファイルをダウンロードし、お使いのパソコンで動画を見られるようにします。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(264, 376)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(17, 376)
        '
        'descriptionText
        '
        Me.descriptionText.Text = "サンプル動画を再生してビデオオンデマンド授業に必要なライセンス管理" & Global.Microsoft.VisualBasic.ChrW(10) & "ファイル(DRMファイル)をダウンロードします。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "動画がうまく" & _
            "再生されない場合は設定が完了していない項目があると" & Global.Microsoft.VisualBasic.ChrW(10) & "考えられますので、設定を確認してみてください。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "サンプル動画が再" & _
            "生できた場合は" & Global.Microsoft.VisualBasic.ChrW(10) & "「はい、動画が再生できたので画面を閉じます」をクリックしてください。" & Global.Microsoft.VisualBasic.ChrW(10) & "※上記を実施しな" & _
            "いと診断結果としてはNGとなります。"
        '
        'execGroupBox
        '
        Me.execGroupBox.Size = New System.Drawing.Size(508, 53)
        '
        'tPODSampleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 409)
        Me.Name = "tPODSampleForm"
        Me.Text = "サンプル動画再生"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
