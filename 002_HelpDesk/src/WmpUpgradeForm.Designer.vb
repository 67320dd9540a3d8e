<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WmpUpgradeForm
    Inherits TroubleShootBase

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.titleLabel.Size = New System.Drawing.Size(311, 19)
        Me.titleLabel.Text = "Windows Media Playerアップグレード"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(314, 12)
        Me.summaryLabel.Text = "Windows Media Playerを最新のバージョンにアップグレードします。"
        '
        'descriptionText
        '
        Me.descriptionText.Text = "Windows Media Playerのバージョンが古いと、最新の機能に対応していない為にコンテ" & _
            "ンツの視聴が行えない場合があります。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "古い" & _
            "バージョンをお使いの場合は、下のボタンを押してWindows Media Playerの最新版を" & _
            "インストールしてください。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "方法がわからない場合はWindows Updateからでもアッ" & _
            "プグレードすることができます。"
        '
        'WmpUpgradeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.IsAdminNeeded = True
        Me.Name = "WmpUpgradeForm"
        Me.Text = "Windows Media Playerアップグレード"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
