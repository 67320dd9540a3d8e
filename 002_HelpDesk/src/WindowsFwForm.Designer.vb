<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WindowsFwForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WindowsFwForm))
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(243, 19)
        Me.titleLabel.Text = "Windowsファイアウォール設定"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 14)
        Me.runButton.Text = "例外に設定する"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(328, 12)
        Me.summaryLabel.Text = "このプログラムを信頼するようにWindowsファイアウォールを設定します。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(264, 377)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(17, 377)
        '
        'descriptionText
        '
        Me.descriptionText.Text = resources.GetString("descriptionText.Text")
        '
        'execGroupBox
        '
        Me.execGroupBox.Size = New System.Drawing.Size(508, 54)
        '
        'WindowsFwForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 409)
        Me.IsAdminNeeded = True
        Me.Name = "WindowsFwForm"
        Me.Text = "Windowsファイアウォール設定"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
