<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllowPopupForm
    Inherits HelpDesk.TroubleShootBase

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
        Me.siteListBox = New System.Windows.Forms.ListBox
        Me.AboutAllowPopup1 = New HelpDesk.AboutAllowPopup
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Location = New System.Drawing.Point(5, 7)
        Me.titleLabel.Size = New System.Drawing.Size(331, 19)
        Me.titleLabel.Text = "Internet Explorerポップアップ許可設定"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(293, 18)
        Me.runButton.Size = New System.Drawing.Size(209, 39)
        Me.runButton.Text = "ポップアップウィンドウを許可"
        '
        'summaryLabel
        '
        Me.summaryLabel.Location = New System.Drawing.Point(9, 33)
        Me.summaryLabel.Size = New System.Drawing.Size(405, 13)
        Me.summaryLabel.Text = "関連サイトでポップアップウィンドウが表示されるようにします。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(264, 437)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(17, 437)
        '
        'descriptionText
        '
        Me.descriptionText.Location = New System.Drawing.Point(8, 54)
        Me.descriptionText.Text = "ビデオオンデマンド学習サイトに対するインターネットエクスプローラのポップアップブ" & _
            "ロックを解除します。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "ポップアップ" & _
            "ウィンドウのブロックが解除されることによって設定処理が正常に行われ、ビデオオン" & _
            "デマンドの視聴が出来るようになる場合があります。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "ポッ" & _
            "プアップ許可の設定はビデオオンデマンド学習に関連するサイトに対してのみ行われ" & _
            "、その他の一般サイトに関する設定を変更することはありません。"
        '
        'execGroupBox
        '
        Me.execGroupBox.Controls.Add(Me.siteListBox)
        Me.execGroupBox.Location = New System.Drawing.Point(8, 321)
        Me.execGroupBox.Size = New System.Drawing.Size(508, 110)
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
        Me.siteListBox.TabIndex = 13
        Me.siteListBox.TabStop = False
        '
        'AboutAllowPopup1
        '
        Me.AboutAllowPopup1.AutoSize = True
        Me.AboutAllowPopup1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AboutAllowPopup1.Location = New System.Drawing.Point(380, 7)
        Me.AboutAllowPopup1.Name = "AboutAllowPopup1"
        Me.AboutAllowPopup1.Size = New System.Drawing.Size(136, 12)
        Me.AboutAllowPopup1.TabIndex = 7
        '
        'AllowPopupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 468)
        Me.Controls.Add(Me.AboutAllowPopup1)
        Me.Name = "AllowPopupForm"
        Me.Text = "Internet Explorerポップアップ許可設定"
        Me.Controls.SetChildIndex(Me.summaryLabel, 0)
        Me.Controls.SetChildIndex(Me.AboutAllowPopup1, 0)
        Me.Controls.SetChildIndex(Me.titleLabel, 0)
        Me.Controls.SetChildIndex(Me.execGroupBox, 0)
        Me.Controls.SetChildIndex(Me.nextButton, 0)
        Me.Controls.SetChildIndex(Me.closeButton, 0)
        Me.Controls.SetChildIndex(Me.descriptionText, 0)
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents siteListBox As System.Windows.Forms.ListBox
    Friend WithEvents AboutAllowPopup1 As HelpDesk.AboutAllowPopup

End Class
