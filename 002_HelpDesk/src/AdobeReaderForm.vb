' Shows which Adobe PDF viewer is detected when the form appears. On execute, after the user
' confirms, it launches the executable configured in settings with the configured download page,
' then reports that the page was opened. The Shown handler and execute share no state.
Imports LibPosEnv
Imports HelpDesk.ConstValues

Public Class AdobeReaderForm
    'メンバー変数---------------------------------
#Region "メンバー変数"
#End Region

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
    '機能実行-------------------------------------

#Region "機能実行"
    ''' <summary>
    ''' 機能実行処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub execute()
        ' The base behaviour runs before the confirmation prompt, so it also happens when the user
        ' then answers No.
        MyBase.execute()

        If MessageBox.Show(Messages.Q_RUN_ADOBE_READER_DL, My.Application.Info.Title, _
                        MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return
        End If

        ' The URL setting is passed as the command-line argument to the executable named in
        ' IE_EXE. The info message is shown only if the launch does not throw.
        Process.Start(My.Settings.IE_EXE, My.Settings.URL_ADOBE_READER_DL)

        MessageBox.Show(Messages.I_OPEN_DL_PAGE, My.Application.Info.Title, _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Asterisk)
    End Sub
#End Region

#Region "コントロールイベント"

#End Region

    Private Sub AdobeReaderForm_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim check As New AdobeReaderCheck
        Dim verStr As String = check.GetVerOfReader

        ' The Reader version takes precedence. The Acrobat version is queried only when the Reader
        ' result is Nothing or empty, so a Reader "11.0" yields "Adobe Reader 11.0".
        If String.IsNullOrEmpty(verStr) = False Then
            verStr = "Adobe Reader " & verStr
        Else
            verStr = check.GetVerOfAcrobat
            If String.IsNullOrEmpty(verStr) = False Then
                verStr = "Adobe Acrobat " & verStr
            End If
        End If

        ' An empty result from both checks gives the red "may not be installed" text; otherwise
        ' the label names the detected product in blue.
        If String.IsNullOrEmpty(verStr) = True Then
            With verValueLabel
                .Text = "インストールされていない可能性があります。"
                .ForeColor = Color.Red
            End With
        Else
            With verValueLabel
                .Text = verStr & "がインストールされているのを検知しました。"
                .ForeColor = Color.Blue
            End With
        End If


    End Sub
End Class
