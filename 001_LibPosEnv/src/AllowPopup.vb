''' <summary>
''' ポップアップブロックの除外
''' </summary>
Public Class AllowPopup
    ''' <summary>
    ''' 現在の設定状況を取得する。
    ''' </summary>
    Public Function GetStatus(ByVal allowSites As List(Of String), ByRef outStatusStr As String) As Boolean
        Dim keyvalue As Object
        Dim result As Boolean = True
        Dim key As String = My.Settings.REG_ALLOW_POPUP
        If Not key.EndsWith("\") Then
            key &= "\"
        End If
        For Each site As String In allowSites
            ' A site counts as allowed only when its value exists and holds binary data. The -1
            ' default for a missing value is not an array.
            keyvalue = My.Computer.Registry.GetValue(key, site, -1)
            If keyvalue Is Nothing OrElse (TypeOf keyvalue Is System.Array) = False Then
                result = False
                outStatusStr &= "未設定→" & site & "のポップアップが許可されていません。" & System.Environment.NewLine
            End If
        Next
        If result Then
            outStatusStr &= "完了" & System.Environment.NewLine
        End If
        Return result
    End Function

    ''' <summary>
    ''' 指定されたリストのサイトをポップアップブロックの除外サイトとして登録する
    ''' </summary>
    ''' <param name="siteList">許可したい対象サイト一覧</param>
    ''' <returns>0:正常終了, 0以外:設定に失敗した数 ※現在は常に0がかえってきます。エラーは例外でスローされます。</returns>
    Public Function AllowPopupList(ByVal siteList As List(Of String)) As Integer
        Dim result As Integer
        For Each site As String In siteList
            ' Each site gets the two zero bytes Internet Explorer stores for an allowed site; GetStatus
            ' looks only at its presence and type.
            ' Always returns 0, and failures surface as exceptions.
            Microsoft.Win32.Registry.SetValue(My.Settings.REG_ALLOW_POPUP, site, New Byte() {0, 0}, Microsoft.Win32.RegistryValueKind.Binary)
        Next
        Return result
    End Function
End Class
