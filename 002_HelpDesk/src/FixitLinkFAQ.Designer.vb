<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FixitLinkFAQ
    Inherits HelpDesk.FAQFormBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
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
        Me.titleLabel.Size = New System.Drawing.Size(365, 19)
        Me.titleLabel.Text = "FixitでInternet Explorerの問題を修正する"
        '
        'runButton
        '
        Me.runButton.Location = New System.Drawing.Point(330, 13)
        Me.runButton.Text = "Fixitのサイトを開きます"
        '
        'summaryLabel
        '
        Me.summaryLabel.Size = New System.Drawing.Size(432, 13)
        Me.summaryLabel.Text = "Fixitのサイトを参考にInternet Explorerの問題を解決します。"
        '
        'descriptionText
        '
        Me.descriptionText.Text = "マイクロソフト社が提供するFixit（自動修復できるソリューション）を利用する事でInter" &
                                  "netExplorerの内部に潜んだ問題を解決する事ができます。Internet Explorer自体の動作が不安" &
                                  "定な場合に有効な操作です。" & Global.Microsoft.VisualBasic.ChrW(10) & "以下のサイトにアクセスし、以下の順番でFixitの実行をお試し下さい。" & Global.Microsoft.VisualBasic.ChrW(10) & _
                                  "　①「InternetExplorer」を選択" & Global.Microsoft.VisualBasic.ChrW(10) & "　②「InternetExplo" & _
                                  "rerのすべての問題領域」を選択" & Global.Microsoft.VisualBasic.ChrW(10) & "　③「IE の問題を修正する: IE がクラッシュする、フリーズする、動作が遅い、ダ" & _
                                  "ウンロードが遅い、安定していない 」を選択" & Global.Microsoft.VisualBasic.ChrW(10) & "　④Fixitを「今すぐ実行」を選択し、Fixitを実行する。" & _
                                  Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "http://support.microsoft.com/fixit/ja-jp" & Global.Microsoft.VisualBasic.ChrW(10) & "※Fixitは、Windows8" & _
                                  "、Windows8.1のOSではご利用できません。（2014年3月現在）"
        '
        'FixitLinkFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(528, 413)
        Me.Name = "FixitLinkFAQ"
        Me.execGroupBox.ResumeLayout(False)
        Me.execGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
