''' <summary>
''' Adds no code of its own; behavior comes from FAQFormBase.
''' </summary>
Friend Class WmpPlaySampleFAQ

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

End Class
