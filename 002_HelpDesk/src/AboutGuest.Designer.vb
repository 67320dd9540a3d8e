<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutGuest
    Inherits System.Windows.Forms.UserControl

    'UserControl は コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AboutLinkLabel1 = New HelpDesk.AboutLinkLabel
        Me.SuspendLayout()
        '
        'AboutLinkLabel1
        '
        Me.AboutLinkLabel1.AutoSize = True
        Me.AboutLinkLabel1.DescriptionText = "Guestアカウントとは、""来訪者用のアカウント""です。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "普段そのPCを使わな" & _
            "い人が一時的にPCを使用する、という用途を想定しているため、プログラムの実行やダ" & _
            "ウンロードなどに制限事項が多く、VOD視聴を行うことができません。"
        Me.AboutLinkLabel1.Location = New System.Drawing.Point(0, 0)
        Me.AboutLinkLabel1.Name = "AboutLinkLabel1"
        Me.AboutLinkLabel1.Size = New System.Drawing.Size(129, 12)
        Me.AboutLinkLabel1.TabIndex = 0
        Me.AboutLinkLabel1.TabStop = True
        Me.AboutLinkLabel1.Text = "(※Guestアカウントとは？)"
        '
        'AboutGuest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.AboutLinkLabel1)
        Me.Name = "AboutGuest"
        Me.Size = New System.Drawing.Size(132, 12)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AboutLinkLabel1 As HelpDesk.AboutLinkLabel

End Class
