' A Windows Forms user control whose constructor only runs InitializeComponent.
Imports System
Imports System.Windows.Forms

Public Partial Class AboutAllowPopup
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        '
        ' 必要な場合は、InitializeComponent の後に任意のコンストラクタ コードを追加します
        '
        InitializeComponent()

    End Sub

End Class
