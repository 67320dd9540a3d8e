Imports LibPosEnv

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XpWmpReInstallForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XpWmpReInstallForm))
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(459, 19)
        Me.titleLabel.Text = "Windows XPのWindows Media Playerを再インストール"
        '
        'runButton
        '
        Me.runButton.Text = "解説ページを開く"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(304, 12)
        Me.summaryLabel.Text = "Windows XPのWindows Media Playerの再インストールします。"
        '
        'descriptionText
        '
        Me.descriptionText.Text = resources.GetString("descriptionText.Text")
        '
        'XpWmpReInstallForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.IsAdminNeeded = True
        Me.Name = "XpWmpReInstallForm"
        Me.Text = "Windows XPのWindows Media Playerを再インストール"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
