<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WmpSpeedTestForm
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
        Me.titleLabel.Size = New System.Drawing.Size(204, 19)
        Me.titleLabel.Text = "Media Player帯域調査"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(249, 15)
        Me.runButton.Size = New System.Drawing.Size(253, 36)
        Me.runButton.Text = "帯域調査に関するページを開く"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(346, 12)
        Me.summaryLabel.Text = "お使いのPC環境での動画再生能力を計測するためのページを開きます。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(264, 381)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(17, 381)
        '
        'descriptionText
        '
        Me.descriptionText.Text = "Windows Media Playerの再生帯域を調べることによって、現在" & _
            "のパソコンの環境がどの程度までビデオオンデマンド視聴に適応しているかを知る" & _
            "ことができます。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "帯域が著しく狭い場" & _
            "合は、インターネット回線速度やパソコンの処理性能に問題がある場合がありま" & _
            "す。" & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'execGroupBox
        '
        Me.execGroupBox.Size = New System.Drawing.Size(508, 58)
        '
        'WmpSpeedTestForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 414)
        Me.Name = "WmpSpeedTestForm"
        Me.Text = "Media Player帯域調査"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
