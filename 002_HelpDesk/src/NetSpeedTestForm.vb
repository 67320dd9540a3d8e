' Offers to open a network speed test page: execute runs the base step and asks yes/no, and only
' on Yes starts the browser from settings with the speed test address, then confirms that the page
' was opened.
Imports HelpDesk.ConstValues
Imports System.Runtime.InteropServices

Public Class NetSpeedTestForm
    Inherits TroubleShootBase

    Protected Overrides Sub execute()
        MyBase.execute()

        If MessageBox.Show(Messages.Q_RUN_NET_SPEED_TEST, My.Application.Info.Title, _
           MessageBoxButtons.YesNo, _
           MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Return
        End If

        Process.Start(My.Settings.IE_EXE, My.Settings.SPEED_TEST_NET)

        MessageBox.Show(Messages.I_OPEN_SPEEDTEST_PAGE, My.Application.Info.Title, _
                       MessageBoxButtons.OK, _
                       MessageBoxIcon.Information)
    End Sub
End Class
