<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NetSpeedTestForm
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
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(233, 19)
        Me.titleLabel.Text = "インターネット回線速度測定"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(251, 14)
        Me.runButton.Size = New System.Drawing.Size(251, 38)
        Me.runButton.Text = "回線速度測定サイトにアクセスする"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(300, 12)
        Me.summaryLabel.Text = "ブロードバンドのスピードテストページで回線速度を測定します。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(263, 382)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(16, 382)
        '
        'descriptionText
        '
        Me.descriptionText.Text = "ビデオオンデマンド授業を快適に視聴するには、インターネット回線の速度が重要です。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "回線速度測定サイトにアクセスして" & _
            "、回線の速度を調べてみてください。" & Global.Microsoft.VisualBasic.ChrW(10) & "実効速度3Mbps以上がおおよその目安となります。"
        '
        'execGroupBox
        '
        Me.execGroupBox.Size = New System.Drawing.Size(508, 59)
        '
        'NetSpeedTestForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 415)
        Me.Name = "NetSpeedTestForm"
        Me.Text = "インターネット回線速度測定"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
