<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecSoftForm
    Inherits TroubleShootBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.titleLabel.Size = New System.Drawing.Size(438, 19)
        Me.titleLabel.Text = "セキュリティソフト一時停止/ツールバーアンインストール"
        '
        'runButton
        '
        Me.runButton.Text = "解説ページを開く"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(286, 12)
        Me.summaryLabel.Text = "VOD視聴を妨げる可能性のあるソフトの設定を変更します。"
        '
        'descriptionText
        '
        Me.descriptionText.Text = "お使いのパソコンにインストールされているセキュリティソフトやツールバーの設定によって、" & _
            "VOD視聴がうまくいかない場合があります。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "下のボタ" & _
            "ンを押すとソフトの設定変更に関する解説ページが表示されますので、その内容にしたがって設定を行ってみてください。"
        '
        'SecSoftForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.Name = "SecSoftForm"
        Me.Text = "セキュリティソフト一時停止/ツールバーアンインストール"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
