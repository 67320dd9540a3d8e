' Warns users who are not on Windows XP, asks for confirmation, then launches the configured
' browser at the reinstall page and shows a follow-up notice.
Imports LibPosEnv

Public Class XpWmpReInstallForm

    ''' <summary>
    ''' The base execute runs before any prompt here.
    ''' </summary>
    Protected Overrides Sub execute()
        MyBase.execute()

        'OS チェック
        If EnvInfo.Instance.OS.OsType <> OSCheck.OS_TYPE_ENUM.WinXP Then
            ' The warning only informs: the user still gets the confirmation prompt on any OS.
            MessageBox.Show(
                "この機能はWindows XPをご使用のお客様にご案内しているものです。" &
                System.Environment.NewLine &
                "お客様のパソコンのOSはWindows XPではありませんので、この解決策はお役に立てない可能性があります。",
                My.Application.Info.Title,
                MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Dim ret As DialogResult = MessageBox.Show(
            ConstValues.Messages.Q_RUN_XPWMP_REINSTALL,
            My.Application.Info.Title,
            MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        ' Answering No ends here without launching anything.
        If (ret = DialogResult.No) Then
            Return
        End If

        ' The browser executable and the URL both come from application settings.
        Call Process.Start(My.Settings.IE_EXE, My.Settings.XPWMP_REINSTALL_URL)
        MessageBox.Show(
                ConstValues.Messages.I_OPEN_XPWMP_REINSTALL,
                My.Application.Info.Title,
                MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
