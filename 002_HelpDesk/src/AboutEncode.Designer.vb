<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutEncode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutEncode))
        Me.AboutLinkLabel1 = New HelpDesk.AboutLinkLabel
        Me.SuspendLayout()
        '
        'AboutLinkLabel1
        '
        Me.AboutLinkLabel1.AutoSize = True
        Me.AboutLinkLabel1.DescriptionText = resources.GetString("AboutLinkLabel1.DescriptionText")
        Me.AboutLinkLabel1.Location = New System.Drawing.Point(3, 0)
        Me.AboutLinkLabel1.Name = "AboutLinkLabel1"
        Me.AboutLinkLabel1.Size = New System.Drawing.Size(130, 12)
        Me.AboutLinkLabel1.TabIndex = 0
        Me.AboutLinkLabel1.TabStop = True
        Me.AboutLinkLabel1.Text = "(※エンコード設定とは？)"
        '
        'AboutEncode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Controls.Add(Me.AboutLinkLabel1)
        Me.Name = "AboutEncode"
        Me.Size = New System.Drawing.Size(136, 12)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AboutLinkLabel1 As HelpDesk.AboutLinkLabel

End Class
