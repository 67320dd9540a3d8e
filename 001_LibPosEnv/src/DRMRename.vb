Public Class DRMRename
	Private Const DRM_DIR_VISTA As String = "C:\ProgramData\Microsoft\PlayReady"
	Private Const DRM_DIR_XP As String = "C:\Documents and Settings\All Users\Application Data\Microsoft\PlayReady"
	Private Const DRM_CACHE_DIR As String = "Cache"
	Private Const DRM_HDS_FILE As String = "mspr.hds"

	''' <summary>
	''' DRMファイルのパスを返す
	''' </summary>
	''' <returns>DRMファイルの絶対パス。文字列の要素数0は、対応するファイルなし</returns>
	Private Shared Function getDrmFilePath() As String()
		Dim drmDir As String
		' AfterWin7 uses the ProgramData folder; every other OS type uses the Documents and
		' Settings folder.
		If EnvInfo.Instance.OS.OsType = OSCheck.OS_TYPE_ENUM.AfterWin7 Then
			drmDir = DRM_DIR_VISTA
		Else
			drmDir = DRM_DIR_XP
		End If
		' A full path, so that File.Exists and Directory.Move find the file where it was written.
		drmDir = IO.Path.GetFullPath(drmDir)
		' ret(1) declares two elements, at indexes 0 and 1.
		Dim ret(1) As String
		ret(0) = IO.Path.Combine(drmDir, DRM_CACHE_DIR)
		ret(1) = IO.Path.Combine(drmDir, DRM_HDS_FILE)
		Return ret
	End Function

	''' <summary>
	''' DRMファイルを改名します。
	''' </summary>
	''' <param name="outStatusStr">[out]詳細メッセージ</param>
	''' <returns>改名状況。全てのファイル処理が成功した場合Trueになります。この関数自体のエラーはスローされます。</returns>
	Public Shared Function renameDRMFiles(ByRef outStatusStr As String) As Boolean
		Dim ret As Boolean
		Dim postfix As String
		Dim drmPath() As String = getDrmFilePath()
		' One suffix is shared by both moves. For example, "mspr.hds" becomes "mspr.hds_" followed
		' by the yyyyMMddHHmmss time.
		postfix = "_" & Now.ToString("yyyyMMddHHmmss")
		ret = True
		' The first failure stops the loop, and a move already made is not undone.
		Try
			For Each fname As String In drmPath
				' Only existing files and folders are moved. A missing path is skipped without a
				' message.
				If IO.File.Exists(fname) OrElse IO.Directory.Exists(fname) Then
					Dim distFname As String = fname & postfix
					IO.Directory.Move(fname, distFname)
					outStatusStr &= "DRMライセンスファイルを移動しました(" & fname & " → " & fname & postfix & ")" & System.Environment.NewLine
				End If
			Next
		Catch ex As Exception
			outStatusStr &= "DRMライセンスファイルの移動でエラーが発生しました。" & System.Environment.NewLine
			outStatusStr &= ex.Message & System.Environment.NewLine
			ret = False
		End Try

		Return ret
	End Function

End Class
