<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NeedAdminForm
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NeedAdminForm))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.adminUrlLinkLabel = New System.Windows.Forms.LinkLabel
        Me.closeButton = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "この処理を行うには管理者権限が必要です。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(262, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "下記のリンク先で権限の確認方法をご覧いただけます。"
        '
        'adminUrlLinkLabel
        '
        Me.adminUrlLinkLabel.AutoSize = True
        Me.adminUrlLinkLabel.Location = New System.Drawing.Point(11, 54)
        Me.adminUrlLinkLabel.Name = "adminUrlLinkLabel"
        Me.adminUrlLinkLabel.Size = New System.Drawing.Size(448, 12)
        Me.adminUrlLinkLabel.TabIndex = 1
        Me.adminUrlLinkLabel.TabStop = True
        Me.adminUrlLinkLabel.Text = "http://windows.microsoft.com/ja-JP/windows7/How-do-I-log-on-as-an-administrator"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(384, 74)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(75, 23)
        Me.closeButton.TabIndex = 2
        Me.closeButton.Text = "OK"
        Me.closeButton.UseVisualStyleBackColor = True
        '
        'NeedAdminForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 107)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.adminUrlLinkLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NeedAdminForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "管理者権限が必要です。"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents adminUrlLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents closeButton As System.Windows.Forms.Button
End Class
