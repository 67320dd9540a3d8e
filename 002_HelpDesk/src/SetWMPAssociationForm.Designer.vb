<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetWMPAssociationForm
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
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Location = New System.Drawing.Point(5, 7)
        Me.titleLabel.Size = New System.Drawing.Size(252, 19)
        Me.titleLabel.Text = "Windows Media Player 既定のプログラム設定"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(332, 12)
        Me.runButton.Size = New System.Drawing.Size(170, 30)
        Me.runButton.Text = "既定のプログラムに設定する"
        '
        'summaryLabel
        '
        Me.summaryLabel.Location = New System.Drawing.Point(9, 33)
        Me.summaryLabel.Size = New System.Drawing.Size(327, 13)
        Me.summaryLabel.Text = "学習システムの動画が正しく再生されるよう設定します。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(264, 378)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(17, 378)
        '
        'descriptionText
        '
        Me.descriptionText.Location = New System.Drawing.Point(8, 54)
        Me.descriptionText.Text = "TODO 説明文"
        '
        'execGroupBox
        '
        Me.execGroupBox.Location = New System.Drawing.Point(8, 321)
        Me.execGroupBox.Size = New System.Drawing.Size(508, 50)
        '
        'SetWMPAssociationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 410)
        Me.Name = "SetWMPAssociationForm"
        Me.Text = "Windows Media Player 既定のアプリケーション設定"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
