<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DrmClearForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DrmClearForm))
        Me.AboutDrmFile1 = New HelpDesk.AboutDrmFile
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(148, 19)
        Me.titleLabel.Text = "DRMファイル退避"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 13)
        Me.runButton.Text = "DRMファイルを移動する"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(432, 13)
        Me.summaryLabel.Text = "パソコンに保存されているライセンス管理ファイル(DRMファイル)を退避します。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(267, 374)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(20, 374)
        '
        'descriptionText
        '
        Me.descriptionText.Text = resources.GetString("descriptionText.Text")
        '
        'execGroupBox
        '
        Me.execGroupBox.Size = New System.Drawing.Size(508, 51)
        '
        'AboutDrmFile1
        '
        Me.AboutDrmFile1.AutoSize = True
        Me.AboutDrmFile1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AboutDrmFile1.Location = New System.Drawing.Point(436, 7)
        Me.AboutDrmFile1.Name = "AboutDrmFile1"
        Me.AboutDrmFile1.Size = New System.Drawing.Size(86, 12)
        Me.AboutDrmFile1.TabIndex = 7
        '
        'DrmClearForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 407)
        Me.Controls.Add(Me.AboutDrmFile1)
        Me.IsAdminNeeded = True
        Me.Name = "DrmClearForm"
        Me.Text = "DRMファイル退避"
        Me.Controls.SetChildIndex(Me.AboutDrmFile1, 0)
        Me.Controls.SetChildIndex(Me.titleLabel, 0)
        Me.Controls.SetChildIndex(Me.execGroupBox, 0)
        Me.Controls.SetChildIndex(Me.summaryLabel, 0)
        Me.Controls.SetChildIndex(Me.nextButton, 0)
        Me.Controls.SetChildIndex(Me.closeButton, 0)
        Me.Controls.SetChildIndex(Me.descriptionText, 0)
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AboutDrmFile1 As HelpDesk.AboutDrmFile
End Class
