Imports HelpDesk.ConstValues

Public Class SecSoftForm
    Inherits TroubleShootBase

    Protected Overrides Sub execute()
        ' The base execute runs ahead of the Yes/No question, so its effects do not depend on the
        ' user's answer.
        MyBase.execute()

        ' Answering No returns before anything launches; otherwise SECSOFT_TB_SET_URL opens in the
        ' IE_EXE browser.
        If MessageBox.Show(Messages.Q_RUN_SECSOFT_TB_SET, My.Application.Info.Title, _
           MessageBoxButtons.YesNo, _
           MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Return
        End If

        Process.Start(My.Settings.IE_EXE, My.Settings.SECSOFT_TB_SET_URL)

        ' This shows once Process.Start has returned, not when the browser closes; an exception
        ' thrown by Process.Start means this information box never appears.
        MessageBox.Show(Messages.I_OPEN_SECSOFT_TB_SET, My.Application.Info.Title, _
                       MessageBoxButtons.OK, _
                       MessageBoxIcon.Information)
    End Sub

End Class
