' Reports whether Flash Player seems to be installed and offers to open its download page. On
' Shown, FlashPlayerCheck returns a version string that turns the status label red when it is
' empty or blue when a version is found. execute asks a yes/no question, then starts the browser
' from settings with the download URL.
Imports HelpDesk.ConstValues
Imports System.Runtime.InteropServices
Imports LibPosEnv

Public Class FlashPlayerForm
    Inherits TroubleShootBase

    Protected Overrides Sub execute()
        MyBase.execute()

        If MessageBox.Show(Messages.Q_RUN_FLASH_PLAYER_DL, My.Application.Info.Title, _
           MessageBoxButtons.YesNo, _
           MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

            Return
        End If

        Process.Start(My.Settings.IE_EXE, My.Settings.PLAYER_DL_URL)

        MessageBox.Show(Messages.I_OPEN_DL_PAGE, My.Application.Info.Title, _
                       MessageBoxButtons.OK, _
                       MessageBoxIcon.Information)
    End Sub


    Private Sub FlashPlayerForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim chk As New FlashPlayerCheck()
        Dim ver As String = chk.GetVerOfFlashPlayer()

        ' Null or empty means nothing was detected; otherwise 11.2 becomes Flash Player 11.2,
        ' which stays non-empty for the check below.
        If (Not String.IsNullOrEmpty(ver)) Then
            ver = "Flash Player " & ver
        End If

        If String.IsNullOrEmpty(ver) Then
            With verValueLabel
                .Text = "インストールされていない可能性があります。"
                .ForeColor = Color.Red
            End With
        Else
            With verValueLabel
                .Text = ver & "がインストールされているのを検知しました。"
                .ForeColor = Color.Blue
            End With
        End If

    End Sub
End Class
