<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecCompUpgradeFAQ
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
        Me.titleLabel.Size = New System.Drawing.Size(328, 19)
        Me.titleLabel.Text = "セキュリティコンポーネントのアップグレード"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 13)
        Me.runButton.Text = "アップグレードページを開く"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(504, 13)
        Me.summaryLabel.Text = "セキュリティコンポーネントをアップグレードして保護されたファイルを再生できるようにし" & _
            "ます。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(271, 386)
        Me.closeButton.Text = "画面を閉じます"
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(16, 387)
        Me.nextButton.Text = "いいえ、解決していないので問合せます"
        '
        'descriptionText
        '
        Me.descriptionText.Size = New System.Drawing.Size(508, 270)
        Me.descriptionText.Text = "保護された動画ファイルをメディアプレイヤーで再生できるようにするために、セキュリテ" & _
            "ィコンポーネントをアップグレードします。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "下のボタンを押してセキュリティコ" & _
            "ンポーネントをアップグレードするためのページを開いてください。"
        '
        'execGroupBox
        '
        Me.execGroupBox.Location = New System.Drawing.Point(8, 325)
        '
        'SecCompUpgradeFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.Name = "SecCompUpgradeFAQ"
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
