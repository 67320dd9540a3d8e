<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WindowsUpdateForm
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
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(193, 19)
        Me.titleLabel.Text = "Windows Update実行"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 14)
        Me.runButton.Text = "Windows Updateのページを開く"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(341, 12)
        Me.summaryLabel.Text = "パソコンの環境を最新にするためにWindowsUpdateのページを開きます。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(264, 376)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(17, 376)
        '
        'descriptionText
        '
        Me.descriptionText.Text = "Windowsアップデートを行って、パソコンを最新の状態にしてください。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "問題の" & _
            "原因が特定できない場合などに、システム全体を最新の状態にすることによって、い" & _
            "くつもの問題が重なり原因の特定が難しくなっている状態を解消できることがあり" & _
            "ます。"
        '
        'execGroupBox
        '
        Me.execGroupBox.Size = New System.Drawing.Size(508, 53)
        '
        'WindowsUpdateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 409)
        Me.IsAdminNeeded = True
        Me.Name = "WindowsUpdateForm"
        Me.Text = "Windows Update実行"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
