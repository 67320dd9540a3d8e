<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SetBrowserAddOnForm
    Inherits HelpDesk.TroubleShootBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.siteListBox = New System.Windows.Forms.ListBox
        Me.AboutBrowserAddOn1 = New HelpDesk.AboutAddOn
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Location = New System.Drawing.Point(5, 7)
        Me.titleLabel.Size = New System.Drawing.Size(286, 19)
        Me.titleLabel.Text = "IEアドオン有効化"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(293, 18)
        Me.runButton.Size = New System.Drawing.Size(209, 39)
        Me.runButton.Text = "アドオンの有効化"
        '
        'summaryLabel
        '
        Me.summaryLabel.Location = New System.Drawing.Point(9, 33)
        Me.summaryLabel.Size = New System.Drawing.Size(226, 13)
        Me.summaryLabel.Text = "関連アドオンが利用できるようにします。"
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
        Me.descriptionText.Text = "学習システムで必要となるアドオン（機能拡張）を有効にし、コンテンツを使用できるよう" & _
            "にします。"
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
        'AboutBrowserAddOn1
        '
        Me.AboutBrowserAddOn1.AutoSize = True
        Me.AboutBrowserAddOn1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AboutBrowserAddOn1.Location = New System.Drawing.Point(343, 7)
        Me.AboutBrowserAddOn1.Name = "AboutBrowserAddOn1"
        Me.AboutBrowserAddOn1.Size = New System.Drawing.Size(182, 12)
        Me.AboutBrowserAddOn1.TabIndex = 7
        '
        'SetBrowserAddOnForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 468)
        Me.Controls.Add(Me.AboutBrowserAddOn1)
        Me.Name = "SetBrowserAddOnForm"
        Me.Text = "IEアドオン有効化"
        Me.Controls.SetChildIndex(Me.summaryLabel, 0)
        Me.Controls.SetChildIndex(Me.AboutBrowserAddOn1, 0)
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
    Friend WithEvents AboutBrowserAddOn1 As HelpDesk.AboutAddOn
End Class
