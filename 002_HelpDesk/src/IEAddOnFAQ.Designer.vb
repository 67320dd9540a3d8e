<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IEAddOnFAQ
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
        Me.titleLabel.Size = New System.Drawing.Size(313, 19)
        Me.titleLabel.Text = "アドオン有効化"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 13)
        Me.runButton.Text = "アドオンの有効化"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(323, 13)
        Me.summaryLabel.Text = "Internet Explorerでアドオンが利用できるようにします。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(267, 374)
        Me.closeButton.Text = "画面を閉じます"
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(20, 374)
        Me.nextButton.Text = "いいえ、解決していないので問合せます"
        '
        'descriptionText
        '
        Me.descriptionText.Text = "学習システムで必要となるアドオン（機能拡張）を有効にし、コンテンツを使用できるようにしま" & _
            "す。"
        '
        'IEAddOnFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.Name = "IEAddOnFAQ"
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
