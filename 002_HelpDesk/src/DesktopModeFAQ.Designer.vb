<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DesktopModeFAQ
    Inherits FAQFormBase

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
        Me.AboutDesktopMode1 = New HelpDesk.AboutDesktopMode()
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(340, 19)
        Me.titleLabel.Text = "Internet Explorerデスクトップモード確認"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 13)
        Me.runButton.Text = "N/A"
        Me.runButton.Visible = False
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(408, 13)
        Me.summaryLabel.Text = "Internet Explorerがデスクトップモードで実行されているか確認します。"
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
        Me.descriptionText.Text = "説明文"
        '
        'AboutDesktopMode1
        '
        Me.AboutDesktopMode1.AutoSize = True
        Me.AboutDesktopMode1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AboutDesktopMode1.Location = New System.Drawing.Point(387, 6)
        Me.AboutDesktopMode1.Name = "AboutDesktopMode1"
        Me.AboutDesktopMode1.Size = New System.Drawing.Size(140, 12)
        Me.AboutDesktopMode1.TabIndex = 7
        '
        'DesktopModeFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.Controls.Add(Me.AboutDesktopMode1)
        Me.Name = "DesktopModeFAQ"
        Me.Controls.SetChildIndex(Me.AboutDesktopMode1, 0)
        Me.Controls.SetChildIndex(Me.titleLabel, 0)
        Me.Controls.SetChildIndex(Me.execGroupBox, 0)
        Me.Controls.SetChildIndex(Me.summaryLabel, 0)
        Me.Controls.SetChildIndex(Me.nextButton, 0)
        Me.Controls.SetChildIndex(Me.closeButton, 0)
        Me.Controls.SetChildIndex(Me.descriptionText, 0)
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents AboutDesktopMode1 As AboutDesktopMode
End Class
