<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SetBrowserCompatibilityForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetBrowserCompatibilityForm))
        Me.siteListBox = New System.Windows.Forms.ListBox()
        Me.AboutBrowserCompatibility1 = New HelpDesk.AboutBrowserCompatibility()
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Location = New System.Drawing.Point(5, 7)
        Me.titleLabel.Size = New System.Drawing.Size(285, 19)
        Me.titleLabel.Text = "Internet Explorer互換表示設定"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(293, 18)
        Me.runButton.Size = New System.Drawing.Size(209, 39)
        Me.runButton.Text = "互換表示を設定"
        '
        'summaryLabel
        '
        Me.summaryLabel.Location = New System.Drawing.Point(9, 33)
        Me.summaryLabel.Size = New System.Drawing.Size(309, 13)
        Me.summaryLabel.Text = "関連Webサイトが互換表示で表示されるようにします。"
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
        Me.descriptionText.Text = resources.GetString("descriptionText.Text")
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
        'AboutBrowserCompatibility1
        '
        Me.AboutBrowserCompatibility1.AutoSize = True
        Me.AboutBrowserCompatibility1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AboutBrowserCompatibility1.Location = New System.Drawing.Point(403, 7)
        Me.AboutBrowserCompatibility1.Name = "AboutBrowserCompatibility1"
        Me.AboutBrowserCompatibility1.Size = New System.Drawing.Size(109, 12)
        Me.AboutBrowserCompatibility1.TabIndex = 7
        '
        'SetBrowserCompatibilityForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 468)
        Me.Controls.Add(Me.AboutBrowserCompatibility1)
        Me.Name = "SetBrowserCompatibilityForm"
        Me.Text = "Internet Explorer互換表示設定"
        Me.Controls.SetChildIndex(Me.summaryLabel, 0)
        Me.Controls.SetChildIndex(Me.AboutBrowserCompatibility1, 0)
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
    Friend WithEvents AboutBrowserCompatibility1 As HelpDesk.AboutBrowserCompatibility
End Class
