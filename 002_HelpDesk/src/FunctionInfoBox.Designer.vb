<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FunctionInfoBox
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
    'Windows フォーム デザイナーを使って変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.groupBox = New System.Windows.Forms.GroupBox
        Me.runButton = New System.Windows.Forms.Button
        Me.summaryLabel = New System.Windows.Forms.Label
        Me.groupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'groupBox
        '
        Me.groupBox.Controls.Add(Me.runButton)
        Me.groupBox.Controls.Add(Me.summaryLabel)
        Me.groupBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.groupBox.Location = New System.Drawing.Point(0, 0)
        Me.groupBox.Name = "groupBox"
        Me.groupBox.Size = New System.Drawing.Size(362, 97)
        Me.groupBox.TabIndex = 0
        Me.groupBox.TabStop = False
        Me.groupBox.Text = "GroupBox1"
        '
        'runButton
        '
        Me.runButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.runButton.Location = New System.Drawing.Point(206, 65)
        Me.runButton.Name = "runButton"
        Me.runButton.Size = New System.Drawing.Size(151, 24)
        Me.runButton.TabIndex = 1
        Me.runButton.Text = "機能実行"
        Me.runButton.UseVisualStyleBackColor = True
        '
        'summaryLabel
        '
        Me.summaryLabel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.summaryLabel.AutoSize = True
        Me.summaryLabel.Location = New System.Drawing.Point(9, 17)
        Me.summaryLabel.Name = "summaryLabel"
        Me.summaryLabel.Size = New System.Drawing.Size(38, 12)
        Me.summaryLabel.TabIndex = 0
        Me.summaryLabel.Text = "Label1"
        '
        'FunctionInfoBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.groupBox)
        Me.Name = "FunctionInfoBox"
        Me.Size = New System.Drawing.Size(362, 97)
        Me.groupBox.ResumeLayout(False)
        Me.groupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents groupBox As System.Windows.Forms.GroupBox
    Friend WithEvents summaryLabel As System.Windows.Forms.Label
    Friend WithEvents runButton As System.Windows.Forms.Button

End Class
