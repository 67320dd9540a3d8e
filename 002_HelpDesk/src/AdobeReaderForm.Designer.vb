<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AdobeReaderForm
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
        Me.verTitleLabel = New System.Windows.Forms.Label
        Me.verValueLabel = New System.Windows.Forms.Label
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(228, 19)
        Me.titleLabel.Text = "Adobe Readerインストール"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(326, 16)
        Me.runButton.Text = "インストールページを開く"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(337, 12)
        Me.summaryLabel.Text = "Adobe ReaderをインストールしてPDFファイルを閲覧できるようにします。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(265, 382)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(18, 382)
        '
        'descriptionText
        '
        Me.descriptionText.Text = "学力POSでの学習にはPDFファイルを閲覧するためのソフトが必要です。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "ご" & _
            "使用のパソコンに閲覧のためのソフトがインストールされていない場合は、Adobe " & _
            "Readerをインストールして学習環境を整えてください。"
        '
        'execGroupBox
        '
        Me.execGroupBox.Controls.Add(Me.verValueLabel)
        Me.execGroupBox.Controls.Add(Me.verTitleLabel)
        Me.execGroupBox.Size = New System.Drawing.Size(508, 59)
        Me.execGroupBox.Controls.SetChildIndex(Me.verTitleLabel, 0)
        Me.execGroupBox.Controls.SetChildIndex(Me.runButton, 0)
        Me.execGroupBox.Controls.SetChildIndex(Me.verValueLabel, 0)
        '
        'verTitleLabel
        '
        Me.verTitleLabel.AutoSize = True
        Me.verTitleLabel.Location = New System.Drawing.Point(8, 16)
        Me.verTitleLabel.Name = "verTitleLabel"
        Me.verTitleLabel.Size = New System.Drawing.Size(145, 12)
        Me.verTitleLabel.TabIndex = 1
        Me.verTitleLabel.Text = "インストール状況チェック結果："
        '
        'verValueLabel
        '
        Me.verValueLabel.AutoSize = True
        Me.verValueLabel.Location = New System.Drawing.Point(8, 34)
        Me.verValueLabel.Name = "verValueLabel"
        Me.verValueLabel.Size = New System.Drawing.Size(110, 12)
        Me.verValueLabel.TabIndex = 2
        Me.verValueLabel.Text = "XXXXXXXXXXXXXXX"
        '
        'AdobeReaderForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 413)
        Me.Name = "AdobeReaderForm"
        Me.Text = "Adobe Readerインストール"
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents verValueLabel As System.Windows.Forms.Label
    Friend WithEvents verTitleLabel As System.Windows.Forms.Label

End Class
