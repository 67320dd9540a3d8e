<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiskCleanUpForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DiskCleanUpForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Text = "ディスククリーンアップ"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(332, 17)
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(323, 12)
        Me.summaryLabel.Text = "ディスククリーンアップツールを使ってパソコンをクリーンな状態にします。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(265, 378)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(18, 378)
        '
        'descriptionText
        '
        Me.descriptionText.Text = resources.GetString("descriptionText.Text")
        '
        'execGroupBox
        '
        Me.execGroupBox.Controls.Add(Me.Label1)
        Me.execGroupBox.Size = New System.Drawing.Size(508, 55)
        Me.execGroupBox.Controls.SetChildIndex(Me.runButton, 0)
        Me.execGroupBox.Controls.SetChildIndex(Me.Label1, 0)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(6, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(312, 36)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "「ダウンロードされたプログラムファイル」は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "消さないようにご注意ください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ダウンロードした音読コンポーネントが削除されてし" & _
            "まいます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'DiskCleanUpForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 412)
        Me.Name = "DiskCleanUpForm"
        Me.Text = "ディスククリーンアップ"
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
