<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SetEncodeAutoDetectForm
    Inherits HelpDesk.TroubleShootBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.AboutEncode1 = New HelpDesk.AboutEncode()
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Location = New System.Drawing.Point(5, 7)
        Me.titleLabel.Size = New System.Drawing.Size(356, 19)
        Me.titleLabel.Text = "IEエンコード設定"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(332, 12)
        Me.runButton.Size = New System.Drawing.Size(170, 30)
        Me.runButton.Text = "エンコードを自動選択に設定"
        '
        'summaryLabel
        '
        Me.summaryLabel.Location = New System.Drawing.Point(9, 33)
        Me.summaryLabel.Size = New System.Drawing.Size(312, 13)
        Me.summaryLabel.Text = "学習システムが正しく表示されるようにします。"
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
        Me.descriptionText.Text = "学習システムを正しく表示するためにInternetExplorerのエンコードの設定をします。"
        '
        'execGroupBox
        '
        Me.execGroupBox.Location = New System.Drawing.Point(8, 321)
        Me.execGroupBox.Size = New System.Drawing.Size(508, 50)
        '
        'AboutEncode1
        '
        Me.AboutEncode1.AutoSize = True
        Me.AboutEncode1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AboutEncode1.Location = New System.Drawing.Point(379, 7)
        Me.AboutEncode1.Name = "AboutEncode1"
        Me.AboutEncode1.Size = New System.Drawing.Size(144, 12)
        Me.AboutEncode1.TabIndex = 7
        '
        'SetEncodeAutoDetectForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 410)
        Me.Controls.Add(Me.AboutEncode1)
        Me.Name = "SetEncodeAutoDetectForm"
        Me.Text = "Internet Explorer エンコード自動選択設定"
        Me.Controls.SetChildIndex(Me.summaryLabel, 0)
        Me.Controls.SetChildIndex(Me.AboutEncode1, 0)
        Me.Controls.SetChildIndex(Me.titleLabel, 0)
        Me.Controls.SetChildIndex(Me.execGroupBox, 0)
        Me.Controls.SetChildIndex(Me.nextButton, 0)
        Me.Controls.SetChildIndex(Me.closeButton, 0)
        Me.Controls.SetChildIndex(Me.descriptionText, 0)
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AboutEncode1 As HelpDesk.AboutEncode
End Class
