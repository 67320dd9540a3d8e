''' <summary>
''' Checks and turns on automatic encoding detection for Internet Explorer by reading and writing an
''' integer "AutoDetect" value under a registry key taken from application settings, through
''' RegistryAgent. GetStatus reports the current state, and SetBrowserEncodeAutoDetect writes 1.
''' Both append one status line per call to the caller's string and return whether the check or
''' write succeeded.
''' </summary>
Public Class SetBrowserEncodeAuto

    Private Shared Function isEncodeAutoDetect() As Boolean
        Dim regKey As String
        regKey = My.Settings.REG_BROWSER_INTERNATIONAL

        Dim data As Integer
        data = RegistryAgent.GetRegValInt(regKey, "AutoDetect", 0)

        ' Only exactly 1 counts as automatic. A missing value falls back to 0.
        Return (data = 1)
    End Function

    ''' <summary>
    ''' Writes 1 for enabled and 0 otherwise, the two values isEncodeAutoDetect tells apart.
    ''' </summary>
    Private Shared Sub setEncodeAutoDetect(ByVal enabled As Boolean)
        Dim regKey As String
        regKey = My.Settings.REG_BROWSER_INTERNATIONAL

        If (enabled) Then
            RegistryAgent.setRegValue(regKey, "AutoDetect", 1)
        Else
            RegistryAgent.setRegValue(regKey, "AutoDetect", 0)
        End If
    End Sub

    ''' <summary>
    ''' Appends rather than replaces, so one string can gather messages from several checks, and
    ''' returns True only when the stored value is exactly 1.
    ''' </summary>
    Public Function GetStatus(ByRef outStatusStr As String) As Boolean
        If (Not isEncodeAutoDetect()) Then
            outStatusStr &= "未設定→Internet Explorerのエンコードが自動選択に設定されていません。" & System.Environment.NewLine
            Return False
        End If

        outStatusStr &= "完了" & System.Environment.NewLine
        Return True
    End Function

    ''' <summary>
    ''' Unlike GetStatus, exceptions here become a message and a False return.
    ''' </summary>
    Public Function SetBrowserEncodeAutoDetect(ByRef outStatusStr As String) As Boolean
        Try
            setEncodeAutoDetect(True)
            outStatusStr &= "エンコードを自動選択に設定しました。" & System.Environment.NewLine
            Return True
        Catch ex As Exception
            outStatusStr &= "エンコードの設定でエラーが発生しました。" & System.Environment.NewLine
            ' The exception text follows the fixed error line, so the caller sees the cause.
            outStatusStr &= ex.Message() & System.Environment.NewLine
            Return False
        End Try
    End Function

End Class
