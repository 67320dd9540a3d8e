<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RTextUnInstForm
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.vistaInfoLinkLabel = New System.Windows.Forms.LinkLabel
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(289, 19)
        Me.titleLabel.Text = "音読コンポーネント アンインストール"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(313, 14)
        Me.runButton.Size = New System.Drawing.Size(188, 32)
        Me.runButton.Text = "音読コンポーネントをアンインストール"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(351, 12)
        Me.summaryLabel.Text = "音読コンテンツの閲覧に利用するプログラム部品をパソコンから削除します。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(264, 404)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(17, 404)
        '
        'descriptionText
        '
        Me.descriptionText.Text = "「音読コンポーネント」をアンインストールします。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "音読コンポーネントとは、お客様の" & _
            "パソコンで音読コンテンツの閲覧を可能にする「R_TEXT2」という名前のプログラム部品です。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "音読コンテンツの閲覧" & _
            "が正常に行えないときに、一度音読コンポーネントをアンインストールしてから、再度コンポーネントのインストールしなおすことで問題が解決する場合があります。"
        '
        'execGroupBox
        '
        Me.execGroupBox.Controls.Add(Me.Label1)
        Me.execGroupBox.Controls.Add(Me.vistaInfoLinkLabel)
        Me.execGroupBox.Size = New System.Drawing.Size(508, 81)
        Me.execGroupBox.Controls.SetChildIndex(Me.vistaInfoLinkLabel, 0)
        Me.execGroupBox.Controls.SetChildIndex(Me.Label1, 0)
        Me.execGroupBox.Controls.SetChildIndex(Me.runButton, 0)
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(6, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 48)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Windows Vistaの場合、このプログラムからアンインストールを行うことはできません。下記のペ" & _
            "ージを参考にしてIEのアドオン管理画面からR_text2 Controlの削除を行ってみてください。"
        '
        'vistaInfoLinkLabel
        '
        Me.vistaInfoLinkLabel.AutoSize = True
        Me.vistaInfoLinkLabel.Location = New System.Drawing.Point(7, 63)
        Me.vistaInfoLinkLabel.Name = "vistaInfoLinkLabel"
        Me.vistaInfoLinkLabel.Size = New System.Drawing.Size(225, 12)
        Me.vistaInfoLinkLabel.TabIndex = 2
        Me.vistaInfoLinkLabel.TabStop = True
        Me.vistaInfoLinkLabel.Text = "http://support.microsoft.com/kb/935339/ja"
        '
        'RTextUnInstForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 441)
        Me.IsAdminNeeded = True
        Me.Name = "RTextUnInstForm"
        Me.Text = "音読コンポーネント アンインストール"
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents vistaInfoLinkLabel As System.Windows.Forms.LinkLabel
End Class
