''' <summary>
''' Once the user confirms, registers the running program's executable with
''' LibPosEnv.FWAuthorization under the application title. When the form loads, the run button is
''' disabled if AdminCheck.IsOK is False, and the sentence about firewall versus antivirus settings
''' is underlined.
''' </summary>
Public Class WindowsFwForm

    Private Sub setEmphasis()
        setTextStyle("Windowsファイアウォールの例外設定はできますが、お客様PCに独自にインストールしているウイルス対策ソフトの設定はできません。", TextStyle.UNDER_LINE)
    End Sub

    Protected Overrides Sub execute()
        MyBase.execute()

        If MessageBox.Show(ConstValues.Messages.Q_RUN_FW_AUTH_APP, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Return
        End If

        Dim obj As New LibPosEnv.FWAuthorization()
        ' GetEntryAssembly gives the process's starting executable, so that path is registered
        ' even if this code sits in another assembly.
        obj.AuthorizeProgram(My.Application.Info.Title, System.Reflection.Assembly.GetEntryAssembly().Location)
        MessageBox.Show(ConstValues.Messages.I_APP_AUTHED_ON_WIN_FW, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub WindowsFwForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim obj As New LibPosEnv.AdminCheck
        If obj.IsOK = False Then
            Me.runButton.Enabled = False
        End If
        setEmphasis()
    End Sub

End Class
