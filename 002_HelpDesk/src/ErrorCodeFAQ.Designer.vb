<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ErrorCodeFAQ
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
        Me.btnBranch1 = New System.Windows.Forms.Button()
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(326, 19)
        Me.titleLabel.Text = "エラーコードが表示されて、再生できない"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 15)
        Me.runButton.Text = "解説ページを開きます"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(243, 13)
        Me.summaryLabel.Text = "各種手順を実行し、再生を可能にします。"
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
        Me.descriptionText.Text = "エラーコードとその原因及びその対応手段が掲載されているページを開きます。" & Global.Microsoft.VisualBasic.ChrW(10) & "※手順に「DRM" & _
                                  "ファイル退避」の手順があった場合は、「DRM退避」のボタンをクリックしてください。"
        '
        'btnBranch1
        '
        Me.btnBranch1.Location = New System.Drawing.Point(17, 407)
        Me.btnBranch1.Name = "btnBranch1"
        Me.btnBranch1.Size = New System.Drawing.Size(241, 26)
        Me.btnBranch1.TabIndex = 7
        Me.btnBranch1.Text = "DRM退避"
        Me.btnBranch1.UseVisualStyleBackColor = True
        '
        'ErrorCodeFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 442)
        Me.Controls.Add(Me.btnBranch1)
        Me.Name = "ErrorCodeFAQ"
        Me.Controls.SetChildIndex(Me.titleLabel, 0)
        Me.Controls.SetChildIndex(Me.execGroupBox, 0)
        Me.Controls.SetChildIndex(Me.summaryLabel, 0)
        Me.Controls.SetChildIndex(Me.nextButton, 0)
        Me.Controls.SetChildIndex(Me.closeButton, 0)
        Me.Controls.SetChildIndex(Me.descriptionText, 0)
        Me.Controls.SetChildIndex(Me.btnBranch1, 0)
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnBranch1 As System.Windows.Forms.Button
End Class
