<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SetBrowserLanguageForm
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
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Location = New System.Drawing.Point(5, 7)
        Me.titleLabel.Size = New System.Drawing.Size(252, 19)
        Me.titleLabel.Text = "IE言語設定"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(332, 12)
        Me.runButton.Size = New System.Drawing.Size(170, 30)
        Me.runButton.Text = "言語を日本語に設定する"
        '
        'summaryLabel
        '
        Me.summaryLabel.Location = New System.Drawing.Point(9, 33)
        Me.summaryLabel.Size = New System.Drawing.Size(327, 13)
        Me.summaryLabel.Text = "Internet Explorerの言語を「日本語」に設定します。"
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
        Me.descriptionText.Text = "InternetExplorerの言語設定では、Internet Explorer に複数の言語を追加して、Web " & _
            "ページおよびアドレス バーのテキストを正しく表示することができます。" & Global.Microsoft.VisualBasic.ChrW(10) & "言語を「日本語」に設定する事で、メニューが英語で表" & _
            "示される、またはエラーが表示されてしまう等の症状を回避する事ができます。"
        '
        'execGroupBox
        '
        Me.execGroupBox.Location = New System.Drawing.Point(8, 321)
        Me.execGroupBox.Size = New System.Drawing.Size(508, 50)
        '
        'SetBrowserLanguageForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 410)
        Me.Name = "SetBrowserLanguageForm"
        Me.Text = "Internet Explorerの言語設定"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
