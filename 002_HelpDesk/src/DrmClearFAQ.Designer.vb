<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DrmClearFAQ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DrmClearFAQ))
        Me.AboutDrmFile1 = New HelpDesk.AboutDrmFile()
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(148, 19)
        Me.titleLabel.Text = "DRMファイル退避"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 13)
        Me.runButton.Text = "DRMファイルを移動する"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(432, 13)
        Me.summaryLabel.Text = "パソコンに保存されているライセンス管理ファイル(DRMファイル)を退避します。"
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
        Me.descriptionText.Text = resources.GetString("descriptionText.Text")
        '
        'AboutDrmFile1
        '
        Me.AboutDrmFile1.AutoSize = True
        Me.AboutDrmFile1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AboutDrmFile1.Location = New System.Drawing.Point(438, 7)
        Me.AboutDrmFile1.Name = "AboutDrmFile1"
        Me.AboutDrmFile1.Size = New System.Drawing.Size(86, 12)
        Me.AboutDrmFile1.TabIndex = 7
        '
        'DrmClearFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.Controls.Add(Me.AboutDrmFile1)
        Me.Name = "DrmClearFAQ"
        Me.Controls.SetChildIndex(Me.AboutDrmFile1, 0)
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

    Friend WithEvents AboutDrmFile1 As HelpDesk.AboutDrmFile
End Class
