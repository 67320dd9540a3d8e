''' <summary>
''' Deletes the files in the current user's Internet cache and cookie folders once the user
''' confirms, then reports that cleanup is done. execute prompts first, deleteCacheFiles resolves
''' both special folders, and deleteFiles removes each file and recurses into subfolders. The
''' _ignoreErrs flag is shared by all deleteFiles calls, so declining error reports silences later
''' I/O and permission failures. On load, setEmphasis styles two notice texts.
''' </summary>
Public Class CacheClearForm

    ''' <summary>
    ''' Only ever set to True and never reset, so once set it also holds for later runs on this form
    ''' instance.
    ''' </summary>
    Private _ignoreErrs As Boolean = False

    Protected Overrides Sub execute()
        MyBase.execute()
        If (MessageBox.Show(ConstValues.Messages.Q_RUN_CACHE_CLEAR, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Return
        End If
        deleteCacheFiles()
        MessageBox.Show(ConstValues.Messages.I_CLEAN_UP_DONE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub deleteFiles(ByVal folder As System.IO.DirectoryInfo)
        ' Folders are kept; only files are removed, both here and in every subfolder through the
        ' recursion below.
        For Each f As System.IO.FileInfo In folder.GetFiles()
            Try
                f.Delete()
            Catch ex As System.IO.IOException
                ' The failed file is skipped either way; answering No to this prompt stops all
                ' further reports.
                If Not (_ignoreErrs) Then
                    If Windows.Forms.MessageBox.Show(ex.Message & System.Environment.NewLine & System.Environment.NewLine & "同様のエラーを今後も報告しますか？", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        _ignoreErrs = True
                    End If
                End If
            Catch ex As Exception When TypeOf ex Is System.Security.SecurityException OrElse TypeOf ex Is UnauthorizedAccessException
                If Not (_ignoreErrs) Then
                    If Windows.Forms.MessageBox.Show(ex.Message & System.Environment.NewLine & System.Environment.NewLine & "同様のエラーを今後も報告しますか？", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        _ignoreErrs = True
                    End If
                End If
            End Try
        Next
        For Each d As System.IO.DirectoryInfo In folder.GetDirectories()
            deleteFiles(d)
        Next
    End Sub

    Private Sub deleteCacheFiles()
        Dim folder As New System.IO.DirectoryInfo(System.Environment.GetFolderPath(System.Environment.SpecialFolder.InternetCache))
        deleteFiles(folder)
        Dim f As New System.IO.DirectoryInfo(System.Environment.GetFolderPath(System.Environment.SpecialFolder.Cookies))
        deleteFiles(f)
    End Sub

    Private Sub setEmphasis()
        setTextStyle("この処理はディスククリーンアップツールよりも高速に処理を完了できますが、他のアプリケーションが使用中であるなどの理由によって削除できないファイルに遭遇することがあります。", TextStyle.UNDER_LINE)
        setTextStyle("ファイルの削除を確実にするために、予め他のアプリケーションを終了してから実行してください。", TextStyle.RED)
    End Sub

    Private Sub CacheClearForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        setEmphasis()
    End Sub
End Class
