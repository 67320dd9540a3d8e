<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ResetDrmLinkFAQ
    Inherits HelpDesk.FAQFormBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ResetDrmLinkFAQ))
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(160, 19)
        Me.titleLabel.Text = "ResetDRMの実行"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 13)
        Me.runButton.Text = "ダウンロードを実行する"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(315, 13)
        Me.summaryLabel.Text = "Microsoftのツールソフトをダウンロードして実行します。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(271, 386)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(16, 387)
        '
        'descriptionText
        '
        Me.descriptionText.Size = New System.Drawing.Size(508, 270)
        Me.descriptionText.Text = resources.GetString("descriptionText.Text")
        '
        'execGroupBox
        '
        Me.execGroupBox.Location = New System.Drawing.Point(8, 325)
        '
        'ResetDrmLinkFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 423)
        Me.Name = "ResetDrmLinkFAQ"
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
