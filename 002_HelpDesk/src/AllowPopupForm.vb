' Lists the sites from the ALLOW_POPUP_SITES setting and, after the user confirms, passes them to
' AllowPopup.AllowPopupList, then reports completion. The Load handler fills _siteList, which
' execute later reads, so execute depends on Load having run first.
Imports HelpDesk.ConstValues
Imports LibPosEnv


Public Class AllowPopupForm
#Region "メンバー変数"
    ''' <summary>
    ''' This list is filled on Load from settings, and the same list feeds both the list box display
    ''' and the popup-allow call.
    ''' </summary>
    Private _siteList As List(Of String)
#End Region

#Region "Lifecycle"
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
#End Region

#Region "機能実行"
    Protected Overrides Sub execute()
        MyBase.execute()

        If MessageBox.Show(Messages.Q_RUN_ALLOW_POPUP, My.Application.Info.Title, _
                        MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return
        End If

        Dim popup As New AllowPopup
        popup.AllowPopupList(_siteList)

        MessageBox.Show(Messages.I_ALLOW_POPUP_DONE, My.Application.Info.Title, _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Asterisk)

    End Sub
#End Region

#Region "コントロールイベント"
    Private Sub AllowPopupForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        _siteList = New List(Of String)
        Dim item As String
        For Each item In My.Settings.ALLOW_POPUP_SITES
            _siteList.Add(item)
        Next

        Me.siteListBox.Items.AddRange(_siteList.ToArray())
    End Sub
#End Region
End Class
