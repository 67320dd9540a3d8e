''' <summary>
''' Reads and rewrites the Internet Explorer AcceptLanguage registry string so that ja-JP comes
''' first. GetStatus looks only at the first comma-separated entry. SetBrowserLanguageJp rebuilds
''' the whole list through createRegValue: it puts ja-JP at the front, gives ja the weight q=0.9,
''' and adds q=0.5 to other entries that have no weight.
''' </summary>
Public Class SetBrowserLanguage

    Public Const CULTURE_JA_JP As String = "ja-JP"
    Public Const CULTURE_JA As String = "ja"

    Private Shared Function getAcceptLanguage() As String
        Dim regKey As String
        regKey = My.Settings.REG_BROWSER_INTERNATIONAL
        If (Not regKey.EndsWith("\")) Then
            regKey &= "\"
        End If

        Dim data As String
        ' Registry.GetValue returns Nothing when the key itself is absent, and callers treat that
        ' like an empty string.
        data = My.Computer.Registry.GetValue(regKey, "AcceptLanguage", "")
        Return data
    End Function

    Private Shared Function getBrowserLanguage() As String
        Dim data As String
        Dim pos As Integer
        data = getAcceptLanguage()

        If (String.IsNullOrEmpty(data)) Then
            Return ""
        End If

        pos = data.IndexOf(",")
        ' A comma at position 0 is not treated as a separator, so the whole string is returned.
        If (0 < pos) Then
            Return data.Substring(0, pos)
        End If

        Return data
    End Function

    Private Shared Function createRegValue(ByVal prior As String, Optional ByVal second As String = "") As String
        Dim data As String
        data = getAcceptLanguage()

        If (String.IsNullOrEmpty(data)) Then
            ' With no existing value, only prior is written, without second.
            Return prior
        End If

        Dim regVal As String
        regVal = prior

        ' For example, "en-US,ja;q=0.8" becomes "ja-JP,en-US;q=0.5,ja;q=0.9". Existing ja-JP
        ' entries are dropped, ja is rewritten with 0.9, weighted entries keep their weight and
        ' unweighted ones get 0.5.
        For Each s As String In data.Split(",")
            If (s = prior) Then
                '　何もしない
            ElseIf (s.StartsWith(prior & ";q=")) Then
                '　何もしない
            ElseIf ((s = second) OrElse (s.StartsWith(second & ";q="))) Then
                regVal &= "," & second & ";q=0.9"
            ElseIf (0 <= s.IndexOf(";q=")) Then
                regVal &= "," & s
            Else
                regVal &= "," & s & ";q=0.5"
            End If
        Next

        Return regVal

    End Function

    Private Shared Sub setBrowserLanguageImpl(ByVal prior As String, Optional ByVal second As String = "")
        Dim regKey As String
        regKey = My.Settings.REG_BROWSER_INTERNATIONAL
        If (Not regKey.EndsWith("\")) Then
            regKey &= "\"
        End If

        Dim data As String
        data = createRegValue(prior, second)

        My.Computer.Registry.SetValue(regKey, "AcceptLanguage", data, Microsoft.Win32.RegistryValueKind.String)
    End Sub

    Public Function GetStatus(ByRef outStatusStr As String) As Boolean
        Dim data As String
        data = getBrowserLanguage()

        ' Only a first entry of exactly ja-JP passes. A bare ja and any other language each get
        ' their own message.
        If (String.IsNullOrEmpty(data)) Then
            outStatusStr &= "未設定→Internet Explorerの優先言語が日本語に設定されていません(未設定)。" & System.Environment.NewLine
            Return False

        ElseIf (data = CULTURE_JA) Then
            outStatusStr &= "未設定→Internet Explorerの優先言語設定が不完全です(" & data & ")。" & System.Environment.NewLine
            Return False

        ElseIf (data <> CULTURE_JA_JP) Then
            outStatusStr &= "未設定→Internet Explorerの優先言語が日本語に設定されていません(" & data & ")。" & System.Environment.NewLine
            Return False
        End If

        outStatusStr &= "完了" & System.Environment.NewLine
        Return True
    End Function

    Public Function SetBrowserLanguageJp(ByRef outStatusStr As String) As Boolean

        Try
            setBrowserLanguageImpl(CULTURE_JA_JP, CULTURE_JA)
        Catch ex As Exception
            outStatusStr &= "Internet Explorerの言語設定変更に失敗しました。" & System.Environment.NewLine
            Return False
        End Try

        outStatusStr &= "Internet Explorerの言語設定を変更しました。" & System.Environment.NewLine
        Return True

    End Function

End Class
