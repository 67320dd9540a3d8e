<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAQFormBase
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FAQFormBase))
        Me.titleLabel = New System.Windows.Forms.Label()
        Me.runButton = New System.Windows.Forms.Button()
        Me.summaryLabel = New System.Windows.Forms.Label()
        Me.closeButton = New System.Windows.Forms.Button()
        Me.nextButton = New System.Windows.Forms.Button()
        Me.descriptionText = New System.Windows.Forms.RichTextBox()
        Me.execGroupBox = New System.Windows.Forms.GroupBox()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.AutoSize = True
        Me.titleLabel.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.titleLabel.ForeColor = System.Drawing.Color.MediumBlue
        Me.titleLabel.Location = New System.Drawing.Point(5, 9)
        Me.titleLabel.Name = "titleLabel"
        Me.titleLabel.Size = New System.Drawing.Size(168, 19)
        Me.titleLabel.TabIndex = 0
        Me.titleLabel.Text = "ここにタイトルを表示"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(336, 14)
        Me.runButton.Name = "runButton"
        Me.runButton.Size = New System.Drawing.Size(172, 32)
        Me.runButton.TabIndex = 0
        Me.runButton.Text = "実行"
        Me.runButton.UseVisualStyleBackColor = True
        '
        'summaryLabel
        '
        Me.summaryLabel.AutoSize = True
        Me.summaryLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.summaryLabel.ForeColor = System.Drawing.Color.Red
        Me.summaryLabel.Location = New System.Drawing.Point(9, 32)
        Me.summaryLabel.Name = "summaryLabel"
        Me.summaryLabel.Size = New System.Drawing.Size(113, 13)
        Me.summaryLabel.TabIndex = 1
        Me.summaryLabel.Text = "1行程度のサマリー"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(271, 378)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(241, 26)
        Me.closeButton.TabIndex = 6
        Me.closeButton.Text = "はい、問題は解決したので画面を閉じます"
        Me.closeButton.UseVisualStyleBackColor = True
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(16, 378)
        Me.nextButton.Name = "nextButton"
        Me.nextButton.Size = New System.Drawing.Size(241, 26)
        Me.nextButton.TabIndex = 5
        Me.nextButton.Text = "いいえ、解決していないので他の手順を試します"
        Me.nextButton.UseVisualStyleBackColor = True
        '
        'descriptionText
        '
        Me.descriptionText.BackColor = System.Drawing.Color.White
        Me.descriptionText.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.descriptionText.Location = New System.Drawing.Point(8, 50)
        Me.descriptionText.Name = "descriptionText"
        Me.descriptionText.ReadOnly = True
        Me.descriptionText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.descriptionText.Size = New System.Drawing.Size(508, 261)
        Me.descriptionText.TabIndex = 2
        Me.descriptionText.Text = "ここに処理の内容や設定指示を記述する。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "リンクは自動認識される。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "ht" & _
    "tp://www.yahoo.co.jp" & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'execGroupBox
        '
        Me.execGroupBox.Controls.Add(Me.lblMessage)
        Me.execGroupBox.Controls.Add(Me.runButton)
        Me.execGroupBox.Location = New System.Drawing.Point(8, 317)
        Me.execGroupBox.Name = "execGroupBox"
        Me.execGroupBox.Size = New System.Drawing.Size(514, 55)
        Me.execGroupBox.TabIndex = 3
        Me.execGroupBox.TabStop = False
        Me.execGroupBox.Text = "処理"
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(18, 24)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(72, 12)
        Me.lblMessage.TabIndex = 1
        Me.lblMessage.Text = "実行結果など"
        '
        'FAQFormBase
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.Controls.Add(Me.descriptionText)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.nextButton)
        Me.Controls.Add(Me.summaryLabel)
        Me.Controls.Add(Me.execGroupBox)
        Me.Controls.Add(Me.titleLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FAQFormBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FAQTroubleShoot"
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents titleLabel As System.Windows.Forms.Label
    Protected WithEvents runButton As System.Windows.Forms.Button
    Protected WithEvents summaryLabel As System.Windows.Forms.Label
    Protected WithEvents closeButton As System.Windows.Forms.Button
    Protected WithEvents nextButton As System.Windows.Forms.Button
    Protected WithEvents descriptionText As System.Windows.Forms.RichTextBox
    Protected WithEvents execGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
End Class
