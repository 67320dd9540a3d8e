''' <summary>
''' Launches the configured disk cleaner for the configured drive without asking for confirmation,
''' after showing a red notice on load about long running times.
''' </summary>
Public Class DiskCleanUpForm
    Private Sub DiskCleanUpForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setEmphasis()
    End Sub

    Protected Overrides Sub execute()
        MyBase.execute()
        Process.Start(My.Settings.DISK_CLEANER_EXE(), ("/d " + My.Settings.HDD_DRIVE_LETTER()))
    End Sub

    Private Sub setEmphasis()
        setTextStyle("ディスククリーンアップは、お客様のPCの状態によっては処理完了までに数時間を要する場合があります。その点をご了承いただいたうえで処理を実行してください。", TextStyle.RED)
    End Sub
End Class
