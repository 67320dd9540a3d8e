<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrustedSitesForm
    Inherits TroubleShootBase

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.siteListBox = New System.Windows.Forms.ListBox
        Me.AboutTrustedSite1 = New AboutTrustedSite()
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(173, 19)
        Me.titleLabel.Text = "信頼済みサイト設定"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(293, 16)
        Me.runButton.Size = New System.Drawing.Size(209, 39)
        Me.runButton.Text = "信頼済みサイトに追加"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(398, 13)
        Me.summaryLabel.Text = "学力POSに関連するインターネットサイトを信頼済みとして設定します。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(264, 435)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(17, 435)
        '
        'descriptionText
        '
        Me.descriptionText.Text = "学習動画のオンデマンド視聴を可能にするために、学習システムの関連サイトを信頼済" & _
            "みに設定します。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "また、学" & _
            "習がスムーズに行えるように信頼済みサイトに対するセキュリティ設定を変更します" & _
            "。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "信頼済みサイトに対する保護モードをONに変更し" & _
            "ます。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "この処理によって、下記のサイトが信頼済みに設定されます。"
        '
        'execGroupBox
        '
        Me.execGroupBox.Controls.Add(Me.siteListBox)
        Me.execGroupBox.Size = New System.Drawing.Size(508, 112)
        Me.execGroupBox.Controls.SetChildIndex(Me.runButton, 0)
        Me.execGroupBox.Controls.SetChildIndex(Me.siteListBox, 0)
        '
        'siteListBox
        '
        Me.siteListBox.FormattingEnabled = True
        Me.siteListBox.ItemHeight = 12
        Me.siteListBox.Location = New System.Drawing.Point(7, 16)
        Me.siteListBox.Name = "siteListBox"
        Me.siteListBox.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.siteListBox.Size = New System.Drawing.Size(280, 88)
        Me.siteListBox.TabIndex = 12
        Me.siteListBox.TabStop = False
        '
        'AboutTrustedSite1
        '
        Me.AboutTrustedSite1.AutoSize = True
        Me.AboutTrustedSite1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AboutTrustedSite1.Location = New System.Drawing.Point(383, 9)
        Me.AboutTrustedSite1.Name = "AboutTrustedSite1"
        Me.AboutTrustedSite1.Size = New System.Drawing.Size(133, 14)
        Me.AboutTrustedSite1.TabIndex = 7
        '
        'TrustedSitesForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 470)
        Me.Controls.Add(Me.AboutTrustedSite1)
        Me.Name = "TrustedSitesForm"
        Me.Text = "信頼済みサイト設定"
        Me.Controls.SetChildIndex(Me.AboutTrustedSite1, 0)
        Me.Controls.SetChildIndex(Me.titleLabel, 0)
        Me.Controls.SetChildIndex(Me.execGroupBox, 0)
        Me.Controls.SetChildIndex(Me.summaryLabel, 0)
        Me.Controls.SetChildIndex(Me.nextButton, 0)
        Me.Controls.SetChildIndex(Me.closeButton, 0)
        Me.Controls.SetChildIndex(Me.descriptionText, 0)
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents siteListBox As System.Windows.Forms.ListBox
    Friend WithEvents AboutTrustedSite1 As AboutTrustedSite
End Class
