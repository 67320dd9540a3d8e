<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataViewForm
    Inherits System.Windows.Forms.Form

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataViewForm))
        Me.copyButton = New System.Windows.Forms.Button()
        Me.closeButton = New System.Windows.Forms.Button()
        Me.expLabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.inquiryLinkLabel = New System.Windows.Forms.LinkLabel()
        Me.envDataText = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'copyButton
        '
        Me.copyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.copyButton.Location = New System.Drawing.Point(567, 4)
        Me.copyButton.Name = "copyButton"
        Me.copyButton.Size = New System.Drawing.Size(148, 27)
        Me.copyButton.TabIndex = 4
        Me.copyButton.Text = "クリップボードにコピー"
        Me.copyButton.UseVisualStyleBackColor = True
        '
        'closeButton
        '
        Me.closeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.closeButton.Location = New System.Drawing.Point(633, 394)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(82, 23)
        Me.closeButton.TabIndex = 5
        Me.closeButton.Text = "閉じる"
        Me.closeButton.UseVisualStyleBackColor = True
        '
        'expLabel
        '
        Me.expLabel.Location = New System.Drawing.Point(7, 5)
        Me.expLabel.Name = "expLabel"
        Me.expLabel.Size = New System.Drawing.Size(503, 27)
        Me.expLabel.TabIndex = 0
        Me.expLabel.Text = "右のボタンを押すと、下に表示されている診断結果をコピーすることができます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "コピーしたテキストはメールなどに貼り付けて、ヘルプデスクへの問い合わせにご活用ください" & _
    "。"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 394)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "ヘルプデスクへの連絡について"
        '
        'inquiryLinkLabel
        '
        Me.inquiryLinkLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.inquiryLinkLabel.AutoSize = True
        Me.inquiryLinkLabel.Location = New System.Drawing.Point(12, 408)
        Me.inquiryLinkLabel.Name = "inquiryLinkLabel"
        Me.inquiryLinkLabel.Size = New System.Drawing.Size(59, 12)
        Me.inquiryLinkLabel.TabIndex = 3
        Me.inquiryLinkLabel.TabStop = True
        Me.inquiryLinkLabel.Text = "LinkLabel1"
        '
        'envDataText
        '
        Me.envDataText.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.envDataText.BackColor = System.Drawing.Color.White
        Me.envDataText.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.envDataText.Location = New System.Drawing.Point(9, 35)
        Me.envDataText.Multiline = True
        Me.envDataText.Name = "envDataText"
        Me.envDataText.ReadOnly = True
        Me.envDataText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.envDataText.Size = New System.Drawing.Size(706, 353)
        Me.envDataText.TabIndex = 6
        '
        'DataViewForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(719, 424)
        Me.Controls.Add(Me.envDataText)
        Me.Controls.Add(Me.inquiryLinkLabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.copyButton)
        Me.Controls.Add(Me.expLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(664, 450)
        Me.Name = "DataViewForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "診断結果をコピー"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents copyButton As System.Windows.Forms.Button
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents expLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents inquiryLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents envDataText As System.Windows.Forms.TextBox
End Class
