' Builds shortcut files through the Windows Script Host COM object, and reads the Internet
' Explorer executable path from the command registered for opening it, using RegistryAgent.
Imports System.Runtime.InteropServices

''' <summary>
''' ショートカット作成関連
''' </summary>
Public Class CreateShortcut
	Private Const IE_REG_KEY As String = "HKEY_CLASSES_ROOT\Applications\iexplore.exe\shell\open\command"
	Private Shared DESKTOP_DIR As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

	''' <summary>
	''' Internet Exploreの実体パスを取得します。
	''' </summary>
	''' <returns>Internet ExplorerのフルパスName</returns>
	Private Function getIePath() As String
		Dim iepath As String
		Try
			Dim begindx As Integer
			Dim enddx As Integer
			iepath = RegistryAgent.GetRegValDefault(IE_REG_KEY)
			' For a quoted command such as "C:\IE\iexplore.exe" %1, begindx is 0 and enddx is the
			' second quote's index, so only the text between them is kept; an unquoted command
			' only loses its %1 placeholder, keeping any trailing space.
			begindx = iepath.IndexOf("""")
			enddx = iepath.IndexOf("""", 1 + begindx)
			If begindx < 0 Then
				iepath = iepath.Replace("%1", "")
			Else
				iepath = iepath.Substring(begindx + 1, enddx - begindx - 1)
			End If

		Catch e As Exception
			iepath = String.Empty
		End Try

		Return iepath
	End Function
	''' <summary>
	''' ファイルショートカットを作成する
	''' </summary>
	''' <param name="path">ショートカットを作成するパス</param>
	''' <param name="execPath">起動ファイルパス</param>
	''' <param name="iconPath">アイコンファイルパス</param>
	''' <param name="description">説明</param>
	Public Shared Function createFileShortcut(ByVal path As String, ByVal execPath As String, ByVal iconPath As String, ByVal description As String, Optional ByRef outStatusStr As String = "") As Boolean
		Dim newshort As IWshRuntimeLibrary.IWshShortcut
		Dim wshshell As IWshRuntimeLibrary.WshShell = New IWshRuntimeLibrary.WshShellClass()
		newshort = Nothing
		Try
			newshort = wshshell.CreateShortcut(path)
			newshort.TargetPath = execPath
			newshort.Arguments = ""
			newshort.WindowStyle = 7
			newshort.Description = description
			newshort.IconLocation = iconPath
			newshort.Save()
			Return True
		Catch ex As Exception
			' The error text replaces outStatusStr instead of being appended.
			outStatusStr = ex.Message
			Return False
		Finally
			' The shortcut's COM wrapper is released after both success and failure; it is still
			' Nothing when CreateShortcut itself threw.
			If Not newshort Is Nothing AndAlso Marshal.IsComObject(newshort) Then
				Marshal.ReleaseComObject(newshort)
			End If
		End Try
	End Function



End Class
