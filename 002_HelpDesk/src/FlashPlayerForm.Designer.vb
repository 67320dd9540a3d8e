<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FlashPlayerForm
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
        Me.verValueLabel = New System.Windows.Forms.Label
        Me.verTitleLabel = New System.Windows.Forms.Label
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(214, 19)
        Me.titleLabel.Text = "Flash Playerインストール"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 13)
        Me.runButton.Text = "インストールページを開く"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(310, 12)
        Me.summaryLabel.Text = "Flashコンテンツを閲覧できるようにプレイヤーをインストールします。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(265, 376)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(17, 376)
        '
        'descriptionText
        '
        Me.descriptionText.Text = "学力POSでの学習にはFlashコンテンツを閲覧するためのソフトが必要です。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "ご使用のパソコンに閲覧のためのソフトがインストールされていない場合は、Flash Playerをイ" & _
            "ンストールして学習環境を整えてください。" & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'execGroupBox
        '
        Me.execGroupBox.Controls.Add(Me.verValueLabel)
        Me.execGroupBox.Controls.Add(Me.verTitleLabel)
        Me.execGroupBox.Size = New System.Drawing.Size(508, 53)
        Me.execGroupBox.Controls.SetChildIndex(Me.runButton, 0)
        Me.execGroupBox.Controls.SetChildIndex(Me.verTitleLabel, 0)
        Me.execGroupBox.Controls.SetChildIndex(Me.verValueLabel, 0)
        '
        'verValueLabel
        '
        Me.verValueLabel.AutoSize = True
        Me.verValueLabel.Location = New System.Drawing.Point(15, 33)
        Me.verValueLabel.Name = "verValueLabel"
        Me.verValueLabel.Size = New System.Drawing.Size(110, 12)
        Me.verValueLabel.TabIndex = 4
        Me.verValueLabel.Text = "XXXXXXXXXXXXXXX"
        '
        'verTitleLabel
        '
        Me.verTitleLabel.AutoSize = True
        Me.verTitleLabel.Location = New System.Drawing.Point(11, 16)
        Me.verTitleLabel.Name = "verTitleLabel"
        Me.verTitleLabel.Size = New System.Drawing.Size(145, 12)
        Me.verTitleLabel.TabIndex = 3
        Me.verTitleLabel.Text = "インストール状況チェック結果："
        '
        'FlashPlayerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 407)
        Me.Name = "FlashPlayerForm"
        Me.Text = "Flash Playerインストール"
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents verValueLabel As System.Windows.Forms.Label
    Friend WithEvents verTitleLabel As System.Windows.Forms.Label

End Class
