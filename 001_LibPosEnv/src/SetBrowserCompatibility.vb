' Adds sites to the Internet Explorer compatibility-view list, which is stored as the binary
' UserFilter registry value, and reports whether given sites are in it. Both public methods first
' skip everything below IE 8. They then check or set DisableSiteListEditing and either build a
' fresh UserFilter or append only the missing sites to the existing one. The value is laid out as
' a fixed header, a site count at offset 8, a length at 12, a 4-byte field at 16, the count again
' at 20, and site entries from 24. The create and update paths both produce this layout.
Imports Microsoft.Win32
Imports Microsoft.VisualBasic

Public Class SetBrowserCompatibility

    ''' <summary>
    ''' Copied verbatim into new values. Its 8-byte length also fixes where the count field starts
    ''' when an existing value is read.
    ''' </summary>
    Private Shared ReadOnly USERFILTER_HEADER As Byte() = New Byte() {&H41, &H1F, &H0, &H0, &H53, &H8, &HAD, &HBA}
    Private Shared ReadOnly USERFILTER_DELIMITER As Byte() = New Byte() {&HC, 0, 0, 0}
    ''' <summary>
    ''' Written unchanged into every new entry, so each entry takes 4 + 12 + 2 + 2 × characters
    ''' bytes.
    ''' </summary>
    Private Shared USERFILTER_TIMESTAMP As Byte() = New Byte() {&H77, &H77, &H77, &H91, &H9F, &H19, &HCF, &H1, &H1, 0, 0, 0}

    ''' <summary>
    ''' レジストリに保存するUserFilterヘッダを作成する
    ''' </summary>
    ''' <param name="count"></param>
    ''' <returns></returns>
    Private Shared Function createUserFilterHeader(ByVal count As UInteger) As Byte()
        ' 8 header bytes plus the count as 4 bytes in machine byte order (little-endian on
        ' Windows), 12 bytes in all. For example, count 2 ends in 02 00 00 00.
        Return USERFILTER_HEADER.Concat(BitConverter.GetBytes(count)).ToArray
    End Function

    ''' <summary>
    ''' レジストリに保存するUserFilterのデータ文字列を作成する
    ''' </summary>
    ''' <param name="site"></param>
    ''' <returns></returns>
    Private Shared Function convertUserFilterSite(ByVal site As String) As Byte()
        ' UTF-16LE, two bytes per character, e.g. "a.jp" gives 8 bytes.
        Return Text.Encoding.Unicode.GetBytes(site)
    End Function

    ''' <summary>
    ''' レジストリに保存するUserFilterのデータを作成する
    ''' </summary>
    ''' <param name="site"></param>
    ''' <returns></returns>
    Private Shared Function createUserFilterData(ByVal site As String) As Byte()
        Dim byteList As New List(Of Byte)
        byteList.AddRange(USERFILTER_DELIMITER)
        byteList.AddRange(USERFILTER_TIMESTAMP)
        ' The prefix is the character count, not the byte count. Convert.ToUInt16 throws
        ' OverflowException for a site longer than 65535 characters. For "a.jp" the entry is 4 +
        ' 12 + 2 + 8 = 26 bytes.
        byteList.AddRange(BitConverter.GetBytes(Convert.ToUInt16(site.Length)))
        byteList.AddRange(convertUserFilterSite(site))
        Return byteList.ToArray
    End Function

    ''' <summary>
    ''' レジストリに保存するユーザーフィルタを作成する
    ''' </summary>
    ''' <param name="siteList"></param>
    ''' <returns></returns>
    Private Shared Function createUserFilterValue(ByVal siteList As List(Of String)) As Byte()
        '// 1. ヘッダ情報の取得
        Dim header As Byte() = createUserFilterHeader(Convert.ToUInt32(siteList.Count))

        '// 2. サイト情報の取得
        Dim filterData As New List(Of Byte)
        ' Sites are written in list order with no duplicate check, so a site listed twice appears
        ' twice.
        For Each site In siteList
            filterData.AddRange(createUserFilterData(site))
        Next

        Dim delimiter As Byte() = New Byte() {&H1, 0, 0, 0}
        Dim count As Byte() = BitConverter.GetBytes(Convert.ToUInt32(siteList.Count))
        ' The length counts the bytes from this field to the end: itself, the 4-byte field, the
        ' second count and all entries, which is 12 + entries. One "a.jp" site gives 12 + 26 = 38,
        ' in a value of 50 bytes in total.
        Dim length As Byte() = BitConverter.GetBytes(Convert.ToUInt32(filterData.Count + 12))

        ' 全てのデータを統合
        Dim byteList As New List(Of Byte)
        byteList.AddRange(header)
        byteList.AddRange(length)
        byteList.AddRange(delimiter)
        byteList.AddRange(count)
        byteList.AddRange(filterData)

        Return byteList.ToArray
    End Function

    ''' <summary>
    ''' 既存データがある場合にレジストリに保存するユーザーフィルタを作成する
    ''' </summary>
    ''' <param name="siteList"></param>
    ''' <param name="currentValue"></param>
    ''' <returns></returns>
    Private Shared Function createUserFilterValue(ByVal siteList As List(Of String), ByVal currentValue As Byte()) As Byte()
        '// 1. ヘッダ情報の取得
        Dim count As UInteger = BitConverter.ToUInt32(currentValue, USERFILTER_HEADER.Length)
        Dim length As UInteger = Convert.ToUInt32(currentValue.Length - USERFILTER_HEADER.Length - 4)

        '// 2. サイト情報の取得
        Dim filterData As New List(Of Byte)
        For Each site In siteList
            ' 既存データに含まれていれば除外
            If (containsBrowserCompatibilitySite(site, currentValue)) Then
                Continue For
            End If

            ' 新規追加
            count += 1UI
            filterData.AddRange(createUserFilterData(site))
        Next

        ' データに該当がない場合は、既存のデータをそのまま返す
        If (filterData.Count < 1) Then
            ' The same array is returned, so the caller writes back identical bytes when every
            ' site is already present.
            Return currentValue
        End If

        length += Convert.ToUInt32(filterData.Count)

        Dim byteList As New List(Of Byte)
        ' Rebuilt as the header (bytes 0–7), the new count (8), the new length (12), the old bytes
        ' 16–19, the new count again (20), the old entries from 24 on, and then the new entries at
        ' the end.
        byteList.AddRange(currentValue.Skip(0).Take(USERFILTER_HEADER.Length))
        byteList.AddRange(BitConverter.GetBytes(count))
        byteList.AddRange(BitConverter.GetBytes(length))
        byteList.AddRange(currentValue.Skip(USERFILTER_HEADER.Length + 4 + 4).Take(4))
        byteList.AddRange(BitConverter.GetBytes(count))
        byteList.AddRange(currentValue.Skip(USERFILTER_HEADER.Length + 4 + 4 + 4 + 4))
        byteList.AddRange(filterData)
        Return byteList.ToArray

    End Function

    ''' <summary>
    ''' ブラウザエミュレーションが可能ならTrue
    ''' </summary>
    ''' <returns></returns>
    Private Shared Function isBrowserEmulationEnabled() As Boolean
        Dim regPathBrowserEmulation As String
        regPathBrowserEmulation = My.Settings.REG_BROWSER_EMULATION_DISABLE
        If (Not regPathBrowserEmulation.EndsWith("\")) Then
            regPathBrowserEmulation &= "\"
        End If
        ' Registry.GetValue gives Nothing when the key or value is absent, and that counts as
        ' enabled, like the string "0". Any other value, such as 1, counts as disabled.
        Dim val As Object = My.Computer.Registry.GetValue(regPathBrowserEmulation, "DisableSiteListEditing", Nothing)

        If (val Is Nothing) OrElse (val.ToString = "0") Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' ブラウザエミュレーションを有効化
    ''' </summary>
    Private Shared Sub enableBrowserEmulation()
        If (isBrowserEmulationEnabled()) Then
            Exit Sub
        End If

        Dim regPathBrowserEmulation As String
        regPathBrowserEmulation = My.Settings.REG_BROWSER_EMULATION_DISABLE
        If (Not regPathBrowserEmulation.EndsWith("\")) Then
            regPathBrowserEmulation &= "\"
        End If
        ' SetValue infers the kind from the Integer and writes a DWord 0. It creates the key if it
        ' is missing.
        My.Computer.Registry.SetValue(regPathBrowserEmulation, "DisableSiteListEditing", 0)
    End Sub

    ''' <summary>
    ''' ブラウザエミュレーション情報が取得
    ''' </summary>
    ''' <returns></returns>
    Private Shared Function getBrowserEmulationUserFilter() As Byte()
        Dim regPathBrowserEmulationList As String
        regPathBrowserEmulationList = My.Settings.REG_BROWSER_EMULATION_LIST
        If (Not regPathBrowserEmulationList.EndsWith("\")) Then
            regPathBrowserEmulationList &= "\"
        End If
        Dim val As Object = My.Computer.Registry.GetValue(regPathBrowserEmulationList, "UserFilter", Nothing)

        If (val Is Nothing) Then
            Return Nothing
        End If
        ' Only a REG_BINARY value arrives as a Byte array. A string or DWord value under the same
        ' name is treated as absent.
        If (val.GetType.ToString <> "System.Byte[]") Then
            Return Nothing
        End If

        Return val
    End Function

    ''' <summary>
    ''' ブラウザエミュレーション情報を更新する
    ''' </summary>
    ''' <param name="regValue"></param>
    Private Shared Sub setBrowserEmulationUserFilter(ByVal regValue As Byte())
        Dim regPathBrowserEmulationList As String
        regPathBrowserEmulationList = My.Settings.REG_BROWSER_EMULATION_LIST
        If (Not regPathBrowserEmulationList.EndsWith("\")) Then
            regPathBrowserEmulationList &= "\"
        End If
        My.Computer.Registry.SetValue(regPathBrowserEmulationList, "UserFilter", regValue, RegistryValueKind.Binary)
    End Sub

    ''' <summary>
    ''' サイト情報がすべてソコに登録されていればTrue
    ''' </summary>
    ''' <param name="site"></param>
    ''' <param name="regValue"></param>
    ''' <returns></returns>
    Private Shared Function containsBrowserCompatibilitySite(ByVal site As String, ByVal regValue As Byte()) As Boolean
        ' Values shorter than 20 bytes never match. The search starts at offset 20, which includes
        ' the count fields. The site is looked for with its length field before it, so that it
        ' matches a whole entry and not a part of a longer one.
        If (regValue Is Nothing) Then
            Return False
        ElseIf (regValue.Length < 20) Then
            Return False
        End If

        ' The pattern is the 2-byte character count followed by the UTF-16LE text, so "a.jp" gives
        ' 04 00 61 00 2E 00 6A 00 70 00. A Nothing site throws at site.Length.
        Dim siteByte As Byte() = BitConverter.GetBytes(Convert.ToUInt16(site.Length)).Concat(convertUserFilterSite(site)).ToArray

        '//  index 20 dataCount=4byte
        '//        24            length=4byte
        '//        we  .  c  o  m  
        '//    {0x77, 0x65, 0x2E, 0x63, 0x6F, 0x6D};

        Dim index As Integer = 0
        ' index counts how many pattern bytes have matched. For data 04 00 04 00 61 …, two bytes
        ' match, then 04 fails against 61, i steps back, and the loop resumes at the second 04,
        ' where the full match is found.
        For i As Integer = 20 To UBound(regValue)
            If (regValue(i) = siteByte(index)) Then
                index += 1
                If (index > UBound(siteByte)) Then
                    Return True
                End If
            Else
                ' The next try starts one byte after the start of this partial match.
                i -= index
                index = 0
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' ブラウザの互換表示の設定状態を取得
    ''' </summary>
    ''' <param name="siteList"></param>
    ''' <param name="outStatusStr"></param>
    ''' <returns></returns>
    Public Function GetStatus(ByVal siteList As List(Of String), ByRef outStatusStr As String) As Boolean
        ' InternetExplorer 8以降でなければチェックせず通過
        Dim check As New IECheck()
        If (check.Version.Major < 8) Then
            outStatusStr &= "互換表示の設定は必要ありません。" & System.Environment.NewLine
            Return True
        End If

        ' エミュレーション機能が有効か？
        Dim result As Boolean = True
        If (Not isBrowserEmulationEnabled()) Then
            result = False
            outStatusStr &= "未設定→InternetExplorerの互換表示機能が無効です。" & System.Environment.NewLine
        End If

        ' 互換表示しないサイトに指定済か？
        For Each site In siteList
            ' The UserFilter value is read again for each site. A missing or non-binary value
            ' makes every site fail, and an empty siteList leaves only the DisableSiteListEditing
            ' check.
            If (Not containsBrowserCompatibilitySite(site, getBrowserEmulationUserFilter)) Then
                result = False
                outStatusStr &= "未設定→" & site & "の互換表示が設定されていません。" & System.Environment.NewLine
            End If
        Next

        If (result) Then
            outStatusStr &= "完了" & System.Environment.NewLine
        End If

        Return result
    End Function

    ''' <summary>
    ''' ブラウザの互換表示を設定
    ''' </summary>
    ''' <param name="siteList"></param>
    ''' <param name="outStatusStr"></param>
    ''' <returns></returns>
    Public Function SetBrowserCompatibilityStatus(ByVal siteList As List(Of String), ByRef outStatusStr As String) As Boolean
        ' InternetExplorer8以降でなければチェックせず通過
        Dim check As New IECheck()
        If (check.Version.Major < 8) Then
            outStatusStr &= "互換表示の設定は必要ありません。" & System.Environment.NewLine
            Return True
        End If

        ' ブラウザエミュレーションを有効化
        enableBrowserEmulation()

        ' 指定されたサイトを互換対象に追加
        Dim currentFilter As Byte() = getBrowserEmulationUserFilter()
        ' Values shorter than 20 bytes are replaced by a freshly built value instead of being
        ' merged, so the update path always gets at least 20 bytes.
        If ((currentFilter Is Nothing) OrElse (currentFilter.Length < 20)) Then
            ' 登録なし
            setBrowserEmulationUserFilter(createUserFilterValue(siteList))
            outStatusStr &= "互換表示サイト情報を設定しました。" & System.Environment.NewLine
        Else
            ' 既存登録あり
            setBrowserEmulationUserFilter(createUserFilterValue(siteList, currentFilter))
            outStatusStr &= "互換表示サイト情報を更新しました。" & System.Environment.NewLine
        End If
        ' True is returned whenever no exception occurs. Registry errors propagate to the caller.
        Return True
    End Function

End Class
