' Reports on and turns off Internet Explorer's ActiveX filtering through the DWORD IsEnabled under
' the key named in settings, with all registry access going through RegistryAgent. Both public
' methods first create IECheck and leave the registry alone when its major version is below 9.
' Otherwise GetStatus treats any nonzero value as still filtering, and SetActiveXFilterDisable
' writes 0. Messages are appended to the caller's string, never replacing it.
Imports Microsoft.Win32

Public Class ActiveXFilter

    ''' <summary>
    ''' IEのActiveXフィルターが有効か確認します。
    ''' </summary>
    Private Shared Function isActiveXFilterEnabled() As Boolean
        Dim key As String = My.Settings.REG_BROWSER_ACTIVEX_FILTER_ENABLED
        ' A missing key or value reads as 0 and counts as disabled, and any value other than 0
        ' counts as enabled.
        Dim val As Integer = RegistryAgent.GetRegValInt(key, "IsEnabled")

        If val = 0 Then Return False

        Return True
    End Function

    ''' <summary>
    ''' IEのActiveXフィルターを操作します。
    ''' </summary>
    Private Shared Sub setActiveXFilter(ByVal enabled As Boolean)
        Dim key As String = My.Settings.REG_BROWSER_ACTIVEX_FILTER_ENABLED

        If enabled Then
			RegistryAgent.setRegValue(key, "IsEnabled", 1)
            Return
		Else
			RegistryAgent.setRegValue(key, "IsEnabled", 0)
            Return
        End If
    End Sub

    ''' <summary>
    ''' 現在のActiveXフィルターの設定状況を取得する
    ''' </summary>
    ''' <param name="outStatusStr">[Out]現在の設定状況が返される</param>
	''' <returns>設定に問題がない場合にTrue</returns>
	Public Function GetStatus(ByRef outStatusStr As String) As Boolean
        Dim objiecheck As New IECheck
        ' Example: a major version of 8 returns True with a not-needed message and reads no
        ' registry value.
        If objiecheck.Version.Major < 9 Then
            outStatusStr &= "ActiveXフィルターの設定は必要ありません。" & System.Environment.NewLine
            Return True
        End If
        If isActiveXFilterEnabled() Then
            outStatusStr &= "未設定→Internet ExplorerのActiveXフィルターが解除されていません。" & System.Environment.NewLine
            Return False
        End If
        outStatusStr &= "完了" & System.Environment.NewLine
		Return True
	End Function

	''' <summary>
    ''' ActiveXフィルターを解除します。
    ''' </summary>
    ''' <param name="outStatusStr">[Out]現在の設定状況が返される</param>
	''' <returns>設定に成功した場合にTrue</returns>
    Public Function SetActiveXFilterDisable(ByRef outStatusStr As String) As Boolean
        Dim objiecheck As New IECheck
        If objiecheck.Version.Major < 9 Then
            outStatusStr &= "ActiveXフィルターの解除は必要ありません。" & System.Environment.NewLine
            Return True
        End If
        ' Success is reported whenever the write returns, because a failed write surfaces as an
        ' exception rather than False.
        setActiveXFilter(False)
        outStatusStr &= "ActiveXフィルターを解除しました。" & System.Environment.NewLine
        Return True
    End Function

End Class
