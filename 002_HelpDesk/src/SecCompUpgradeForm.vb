Imports HelpDesk.ConstValues

Public Class SecCompUpgradeForm
    Inherits TroubleShootBase

    ''' <summary>
    ''' Calls the base class's execute before asking the question, so whatever the base does happens
    ''' even when the user then answers No.
    ''' </summary>
    Protected Overrides Sub execute()
        MyBase.execute()

        ' Answering No returns before anything launches; otherwise SEC_UPGRADE_URL opens in the
        ' IE_EXE browser.
        If MessageBox.Show(Messages.Q_RUN_SEC_UPGRADE, My.Application.Info.Title, _
           MessageBoxButtons.YesNo, _
           MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Return
        End If

        Process.Start(My.Settings.IE_EXE, My.Settings.SEC_UPGRADE_URL)

        ' Process.Start returns without waiting for the browser, so this notice appears right
        ' after the launch; if Process.Start throws, the notice is never shown.
        MessageBox.Show(Messages.I_OPEN_SEC_UPGRADE, My.Application.Info.Title, _
                       MessageBoxButtons.OK, _
                       MessageBoxIcon.Information)
    End Sub
End Class
