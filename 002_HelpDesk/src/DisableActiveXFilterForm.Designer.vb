<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisableActiveXFilterForm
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
        Me.AboutActiveXFilter1 = New HelpDesk.AboutActiveXFilter
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Location = New System.Drawing.Point(5, 7)
        Me.titleLabel.Size = New System.Drawing.Size(356, 19)
        Me.titleLabel.Text = "IE ActiveXフィルター解除"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(332, 12)
        Me.runButton.Size = New System.Drawing.Size(170, 30)
        Me.runButton.Text = "ActiveXフィルターを解除"
        '
        'summaryLabel
        '
        Me.summaryLabel.Location = New System.Drawing.Point(9, 33)
        Me.summaryLabel.Size = New System.Drawing.Size(312, 13)
        Me.summaryLabel.Text = "関連ActiveXコンポーネントが実行できるようにします。"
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
        Me.descriptionText.Text = "Internet Explorerの機能である ActiveXフィルターを解除し、コンテンツを使用できるようにしま" & _
            "す。"
        '
        'execGroupBox
        '
        Me.execGroupBox.Location = New System.Drawing.Point(8, 321)
        Me.execGroupBox.Size = New System.Drawing.Size(508, 50)
        '
        'AboutActiveXFilter1
        '
        Me.AboutActiveXFilter1.AutoSize = True
        Me.AboutActiveXFilter1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.AboutActiveXFilter1.Location = New System.Drawing.Point(379, 7)
        Me.AboutActiveXFilter1.Name = "AboutActiveXFilter1"
        Me.AboutActiveXFilter1.Size = New System.Drawing.Size(144, 12)
        Me.AboutActiveXFilter1.TabIndex = 7
        '
        'DisableActiveXFilterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 410)
        Me.Controls.Add(Me.AboutActiveXFilter1)
        Me.Name = "DisableActiveXFilterForm"
        Me.Text = "Internet Explorer ActiveXフィルター解除"
        Me.Controls.SetChildIndex(Me.summaryLabel, 0)
        Me.Controls.SetChildIndex(Me.AboutActiveXFilter1, 0)
        Me.Controls.SetChildIndex(Me.titleLabel, 0)
        Me.Controls.SetChildIndex(Me.execGroupBox, 0)
        Me.Controls.SetChildIndex(Me.nextButton, 0)
        Me.Controls.SetChildIndex(Me.closeButton, 0)
        Me.Controls.SetChildIndex(Me.descriptionText, 0)
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AboutActiveXFilter1 As HelpDesk.AboutActiveXFilter

End Class
