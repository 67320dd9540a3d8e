<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CacheClearForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CacheClearForm))
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(251, 19)
        Me.titleLabel.Text = "インターネット一時ファイル削除"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(321, 14)
        Me.runButton.Size = New System.Drawing.Size(181, 38)
        Me.runButton.Text = "削除実行"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(443, 13)
        Me.summaryLabel.Text = "サポートツールの機能を使ってインターネット一時ファイルをクリーンアップします。"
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
        Me.descriptionText.Text = resources.GetString("descriptionText.Text")
        '
        'execGroupBox
        '
        Me.execGroupBox.Location = New System.Drawing.Point(8, 313)
        Me.execGroupBox.Size = New System.Drawing.Size(508, 57)
        '
        'CacheClearForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 409)
        Me.Name = "CacheClearForm"
        Me.Text = "インターネット一時ファイル削除"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
