' Finds a cache folder through a registry value and installs, checks or removes the control file
' named in settings inside it. Every public method builds its path as GetDirPathOfDLAx plus a file
' name. Registering and unregistering both go through Regsvr32.exe, and each call waits at most
' LIMIT_WAIT_SECOND seconds for it to exit.
Imports System.Management

Public Class RTextManager

    Const LIMIT_WAIT_SECOND As Integer = 10

    Private Function GetDirPathOfDLAx() As String
        ' Reads the value named "0" under the settings key. Registry.GetValue gives Nothing when
        ' the key is absent, and If turns that into an empty string so ToString is never called on
        ' Nothing.
        Dim cacheDirPath As String = If(My.Computer.Registry.GetValue(My.Settings.REG_ACTIVE_X_CACHE_PATH, "0", ""), "").ToString
        ' The returned path always ends with a backslash, so callers append a bare file name.
        If (Not (cacheDirPath.EndsWith("\"))) Then
            cacheDirPath = (cacheDirPath & "\")
        End If
        Return cacheDirPath
    End Function

    ''' <summary>
    ''' Copies the file, overwriting any existing one, into the ActiveX cache folder and registers it.
    ''' Without /s, Regsvr32 shows its own result dialog.
    ''' </summary>
    Public Sub installFromWeb(ByVal insHtmlFilePath As String)
        Dim registerFilePath = GetDirPathOfDLAx() & My.Settings.FILE_NAME_RTEXT_OCX
        My.Computer.FileSystem.CopyFile(insHtmlFilePath, registerFilePath, True)
        Dim proc As Process
        proc = System.Diagnostics.Process.Start("Regsvr32.exe", """" & registerFilePath & """")
        ' Waits up to 10 s (10 * 1000 ms) and then returns. It does not look at the exit code or
        ' at whether the wait timed out.
        proc.WaitForExit(LIMIT_WAIT_SECOND * 1000)
    End Sub

    ''' <summary>
    ''' rtext.ocxファイルが存在しているか確認
    ''' </summary>
    Public Function IsCacheExist() As Boolean
        Return My.Computer.FileSystem.FileExists(GetDirPathOfDLAx() & My.Settings.FILE_NAME_RTEXT_OCX)
    End Function

    ''' <summary>
    ''' R_Text.ocx(adaptor.dll)はインストール済であるならtrue
    ''' </summary>
    ''' <returns></returns>
    Public Function IsInstalled() As Boolean
        Dim result As Boolean = True
        Try
            Dim riid As New Guid(My.Settings.CLSID_R_TEXT_OCX)
            Dim t As Type = Type.GetTypeFromCLSID(riid)

            Dim cacheDirPath As String = GetDirPathOfDLAx()
            Dim activeXFilePath As String = cacheDirPath & My.Settings.FILE_NAME_RTEXT_OCX
            ' The result rests only on the file existing in the cache folder. A malformed CLSID
            ' setting makes New Guid throw, and the Catch turns that into False.
            result = My.Computer.FileSystem.FileExists(activeXFilePath)
        Catch ex As Exception
            result = False
        End Try

        Return result
    End Function

    ''' <summary>
    ''' R-Text.ocxを削除(COMも削除)する
    ''' </summary>
    ''' <param name="fileName">R-Text.ocx</param>
    Public Sub UnInstallRText(ByVal fileName As String)
        Dim isFileExist As Boolean = False
        Dim isDesktopiniExist As Boolean = False

        Try
            Dim dlaxDir As String = GetDirPathOfDLAx()
            Dim tpathFilename As String = dlaxDir & fileName
            isFileExist = My.Computer.FileSystem.FileExists(tpathFilename)

            Dim dltpathFilename As String = dlaxDir & "desktop.ini"
            isDesktopiniExist = My.Computer.FileSystem.FileExists(dltpathFilename)

            If (isFileExist) Then
                'desktop.iniが存在してたら一旦退避
                If (isDesktopiniExist) Then
                    ' desktop.ini is copied to the application folder and sent to the Recycle Bin,
                    ' so it is out of the way while the control is unregistered and deleted.
                    My.Computer.FileSystem.CopyFile(dltpathFilename, My.Application.Info.DirectoryPath & "\desktop.ini", True)
                    My.Computer.FileSystem.DeleteFile(dltpathFilename, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
                End If

                ' /u unregisters and /s suppresses the Regsvr32 dialog. The control file is
                ' deleted only after this wait of up to 10 seconds.
                Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.Start("Regsvr32.exe", "/u /s """ & tpathFilename & """")
                proc.WaitForExit(LIMIT_WAIT_SECOND * 1000)

                My.Computer.FileSystem.DeleteFile(tpathFilename, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Runs on every path, even when the control file was not found. The copy does not
            ' overwrite, so a desktop.ini already in the cache folder is kept and the exception is
            ' ignored.
            Try
                'desktop.iniを元に戻す
                My.Computer.FileSystem.CopyFile(My.Application.Info.DirectoryPath & "\desktop.ini", GetDirPathOfDLAx() & "desktop.ini", False)
            Catch ex As Exception '' 失敗は無視
            End Try
        End Try
    End Sub

End Class
