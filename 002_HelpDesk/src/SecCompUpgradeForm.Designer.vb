<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SecCompUpgradeForm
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
        Me.titleLabel.Size = New System.Drawing.Size(328, 19)
        Me.titleLabel.Text = "セキュリティコンポーネントのアップグレード"
        '
        'runButton
        '
        Me.runButton.Text = "アップグレードページを開く"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(417, 12)
        Me.summaryLabel.Text = "セキュリティコンポーネントをアップグレードして保護されたファイルを再生できるようにしま" & _
            "す。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'descriptionText
        '
        Me.descriptionText.Text = "保護された動画ファイルをメディアプレイヤーで再生できるようにするために、セキュリティコン" & _
            "ポーネントをアップグレードします。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "下のボタン" & _
            "を押してセキュリティコンポーネントをアップグレードするためのページを開いてください。"
        '
        'SecCompUpgradeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.Name = "SecCompUpgradeForm"
        Me.Text = "セキュリティコンポーネントのアップグレード"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
