<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RTextInstForm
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
        Me.execGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.Size = New System.Drawing.Size(259, 19)
        Me.titleLabel.Text = "音読コンポーネント インストール"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 13)
        Me.runButton.Text = "音読コンポーネントをインストール"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(333, 12)
        Me.summaryLabel.Text = "音読コンテンツの閲覧に必要なプログラム部品をパソコンに設定します。"
        '
        'closeButton
        '
        Me.closeButton.Location = New System.Drawing.Point(264, 375)
        '
        'nextButton
        '
        Me.nextButton.Location = New System.Drawing.Point(17, 375)
        '
        'descriptionText
        '
        Me.descriptionText.Text = "音読コンテンツの閲覧に必要な「音読コンポーネント」をインストールします。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "音読コンポーネントとは、" & _
            "お客様のパソコンで音読コンテンツの閲覧を可能にするプログラム部品です。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "この処理は個別ユーザー単位ではなく全ユ" & _
            "ーザー共通設定ですので、お使いのパソコンの他のユーザーに対しても設定が有効になります。" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "下のボタンを押して音" & _
            "読コンポーネントをパソコンにインストールしてください。"
        '
        'execGroupBox
        '
        Me.execGroupBox.Size = New System.Drawing.Size(508, 52)
        '
        'RTextInstForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 407)
        Me.IsAdminNeeded = True
        Me.Name = "RTextInstForm"
        Me.Text = "音読コンポーネント インストール"
        Me.execGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
