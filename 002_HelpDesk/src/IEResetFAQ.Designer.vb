<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IEResetFAQ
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
        Me.titleLabel.Size = New System.Drawing.Size(277, 19)
        Me.titleLabel.Text = "Internet Explorer設定のリセット"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 13)
        Me.runButton.Text = "解説ページを開きます"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(267, 13)
        Me.summaryLabel.Text = "解説ページを参考にIEの設定をリセットします。"
        '
        'closeButton
        '
        Me.closeButton.Text = "画面を閉じます"
        '
        'nextButton
        '
        Me.nextButton.Text = "いいえ、解決していないので問合せます"
        '
        'descriptionText
        '
        Me.descriptionText.Text = "Internet Explolerの設定をリセットすることで、Internet Explorerを初期設定に戻すこと" & _
            "ができます。" & Global.Microsoft.VisualBasic.ChrW(10) & "Internet Explorer自体の動作が不安定な場合に有効な操作です。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "詳細は以下のサイトをご確認下さい。" & Global.Microsoft.VisualBasic.ChrW(10) & "http:/" & _
            "/support.microsoft.com/kb/2539155/ja"
        '
        'IEResetFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.Name = "IEResetFAQ"
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
