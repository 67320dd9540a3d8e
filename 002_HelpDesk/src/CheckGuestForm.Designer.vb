<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckGuestForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CheckGuestForm))
        Me.AboutGuest1 = New HelpDesk.AboutGuest
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Location = New System.Drawing.Point(5, 7)
        Me.titleLabel.Size = New System.Drawing.Size(287, 19)
        Me.titleLabel.Text = "Guestアカウントではありませんか？"
        '
        'runButton
        '
        Me.runButton.Text = "解説ページを開く"
        '
        'summaryLabel
        '
        Me.summaryLabel.Location = New System.Drawing.Point(9, 31)
        Me.summaryLabel.Size = New System.Drawing.Size(300, 13)
        Me.summaryLabel.Text = "GuestアカウントではVOD視聴が正常に行えません。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(271, 317)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(16, 317)
        '
        'descriptionText
        '
        Me.descriptionText.Text = resources.GetString("descriptionText.Text")
        '
        'execGroupBox
        '
        Me.execGroupBox.Location = New System.Drawing.Point(8, 337)
        Me.execGroupBox.Visible = False
        '
        'AboutGuest1
        '
        Me.AboutGuest1.AutoSize = True
        Me.AboutGuest1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AboutGuest1.Location = New System.Drawing.Point(390, 7)
        Me.AboutGuest1.Name = "AboutGuest1"
        Me.AboutGuest1.Size = New System.Drawing.Size(132, 12)
        Me.AboutGuest1.TabIndex = 7
        '
        'CheckGuestForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 350)
        Me.Controls.Add(Me.AboutGuest1)
        Me.Name = "CheckGuestForm"
        Me.Text = "Guestアカウントではありませんか？"
        Me.Controls.SetChildIndex(Me.AboutGuest1, 0)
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
    Friend WithEvents AboutGuest1 As HelpDesk.AboutGuest
End Class
