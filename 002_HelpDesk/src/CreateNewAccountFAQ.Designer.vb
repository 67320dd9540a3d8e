<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreateNewAccountFAQ
    Inherits FAQFormBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(180, 19)
        Me.titleLabel.Text = "新規アカウントの作成"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 13)
        Me.runButton.Text = "解説ページを開きます"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(432, 13)
        Me.summaryLabel.Text = "解説ページを参考に新規アカウントを作成します。"
        '
        'descriptionText
        '
        Me.descriptionText.Text = "InternetExplorerやその他ソフトウェアの問題解決を行ってもうまく受講できないという場合" & _
    "、新規ユーザーアカウントを作成し、その作成したユーザーアカウントを利用する事で解消する事がご" & _
    "ざいます。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "新規ユーザーアカウ" & _
    "ントの作成手順は、以下のサイトでご案内しています。" & Global.Microsoft.VisualBasic.ChrW(10) & "https://helpsite.e" & _
    "xample/SSO2/INFO/installer/htmlpages/vodhelp/html/2010122018359109.htm"
        '
        'CreateNewAccountFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.Name = "CreateNewAccountFAQ"
        execGroupBox.ResumeLayout(False)
        execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
