' Checks and writes registry values that put listed sites in the trusted-sites zone and give that
' zone a fixed set of option values. GetStatus reads the http, https and * values for each site
' under the site-list key, then compares a fixed list of zone option values with expected numbers.
' It builds a report string as it goes and returns True only when no check failed.
' SetSecurityLevelLowAtTrustedSites writes the same option values, AddToTrustedList creates the
' per-site values, and unCheckHttpsRequired clears one bit of the zone's Flags value. All four
' methods share the two key paths held in My.Settings.
Imports Microsoft.Win32


''' <summary>
''' Holds no fields; every method works directly on the registry keys named in My.Settings, so any
''' instance behaves the same.
''' </summary>
Public Class TrustSites
    ''' <summary>
    ''' outStatusStr is appended to and never cleared, so text the caller passes in stays at the
    ''' front of the report. ret starts True and any failed check sets it False, but later checks
    ''' still run so the report lists every gap.
    ''' </summary>
    Public Function GetStatus(trustSites As List(Of String), ByRef outStatusStr As String) As Boolean
        'サイトの信頼設定が設定されていればTrue
        Dim ret As Boolean = True
        Dim regStr As String = My.Settings.REG_TRUSTED_SITE

        ' The backslash makes regStr & site a subkey under the configured key; without it the site
        ' name would be glued onto the key's last name.
        If Not regStr.EndsWith("\") Then
            regStr &= "\"
        End If

        For Each site As String In trustSites
            Dim flgOK As Boolean = True
            'サイトのhttp,https,*の設定を読み込み
            Dim tempObj As Object = My.Computer.Registry.GetValue(regStr & site, "http", String.Empty)
            If tempObj Is Nothing OrElse tempObj IsNot Nothing AndAlso String.IsNullOrEmpty(tempObj.ToString()) Then
                ret = False
                flgOK = False
                outStatusStr &= "未設定→" & site & "のhttpでの接続が信頼済みになっていません。" & Environment.NewLine
            End If

            tempObj = My.Computer.Registry.GetValue(regStr & site, "https", String.Empty)
            If tempObj Is Nothing OrElse tempObj IsNot Nothing AndAlso String.IsNullOrEmpty(tempObj.ToString()) Then
                ret = False
                flgOK = False
                outStatusStr &= "未設定→" & site & "のhttpsでの接続が信頼済みになっていません。" & Environment.NewLine
            End If

            tempObj = My.Computer.Registry.GetValue(regStr & site, "*", String.Empty)
            If tempObj Is Nothing OrElse tempObj IsNot Nothing AndAlso String.IsNullOrEmpty(tempObj.ToString()) Then
                ret = False
                flgOK = False
                outStatusStr &= "未設定→" & site & "の*での接続が信頼済みになっていません。" & Environment.NewLine
            End If

            ' A site gets the 設定済 line only when all three values were found, so one site can add
            ' up to three 未設定 lines and no 設定済 line.
            If flgOK Then
                outStatusStr &= "設定済：" & site & Environment.NewLine
            End If
        Next

        ' The blank line and heading divide the per-site part of the report from the zone option
        ' part.
        outStatusStr &= Environment.NewLine
        outStatusStr &= "--- セキュリティレベル設定 ---" & Environment.NewLine
        ' regStr is reused for the zone key, and each check below reads one value name from that
        ' single key.
        regStr = My.Settings.REG_TRUSTED_ZONE

        If Not regStr.EndsWith("\") Then
            regStr &= "\"
        End If

        ' Each read below passes -1 as the default, so a missing value name reads as -1. That
        ' matches none of the expected values (0, 1, 3 or hex 30000), so it is reported. CInt
        ' throws if a stored value can't be converted to an Integer, and only the 1C00 read
        ' catches that.
        Dim ans As Integer

        'ActiveX コントロールとプラグインのActiveX コントロールのダウンロード 素早い dword:00000000
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1001", -1))
        ' Convert.ToInt32 with base 16 parses the hex text: "00000000" gives 0, "00000001" gives 1
        ' and "00030000" gives 196608.
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→" &
                            "ActiveX コントロールとプラグイン: 署名された ActiveX コントロールのダウンロード" &
                            Environment.NewLine
        End If

        'ActiveX コントロールとプラグインの未署名のActiveX コントロールのダウンロード 素早い dword:00000001
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1004", -1))
        If ans <> Convert.ToInt32("00000001", 16) Then
            ret = False
            outStatusStr &= "未設定→" & "ActiveX コントロールとプラグイン:未署名の ActiveX コントロールのダウンロード" &
                            Environment.NewLine
        End If

        'ActiveX コントロールとプラグインのスクリプトを実行しても安全だとマークされていない ActiveX コントロールの初期化と
        'スクリプトの実行 素早い dword:00000001
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1201", -1))
        If ans <> Convert.ToInt32("00000001", 16) Then
            ret = False
            outStatusStr &= "未設定→" &
                            "ActiveX コントロールとプラグイン:スクリプトを実行しても安全だ" &
                            "とマークされていない" &
                            " ActiveX コントロールの初期化とスク" &
                            "リプトの実行" & Environment.NewLine
        End If

        'その他のドメイン間でのデータ ソースのアクセス 素早い dword:00000000
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1406", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→その他:ドメイン間でのデータ ソースのアクセス" &
                            Environment.NewLine
        End If

        'スクリプトの実行のスクリプトによる貼り付け処理の許可 素早い dword:00000000
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1407", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→" & "スクリプトの実行:スクリプトによる貼り付け処理の許可" &
                            Environment.NewLine
        End If

        'その他の異なるドメイン間のサブフレームの移動 素早い dword:00000000
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1607", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→その他:異なるドメイン間のサブフレームの移動" &
                            Environment.NewLine
        End If

        'その他の混在したコンテンツを表示する 素早い dword:00000000
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1609", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→その他:混在したコンテンツを表示する" &
                            Environment.NewLine
        End If

        'その他のデスクトップ項目のインストール 素早い dword:00000000
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1800", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→その他:デスクトップ項目のインストール" &
                            Environment.NewLine
        End If

        'その他のIFRAME のプログラムとファイルの起動 素早い dword:00000000
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1804", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→その他:IFRAME のプログラムとファイルの起動" &
                            Environment.NewLine
        End If

        'ユーザー認証のログオン 素早い dword:00000000
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1A00", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→ユーザー認証:ログオン" & Environment.NewLine
        End If

        'その他の既存のクライアント証明書が 1 つ、または存在しない場合の証明書の選択 素早い dword:00000000
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1A04", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→その他:既存のクライアント証明書が 1 つ、または存在しない場合の証明書の選択" &
                            Environment.NewLine
        End If

        'プライバシーのサード パーティの永続的 Cookie の使用許可 素早い dword:00000000
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1A05", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→サード パーティの永続的 Cookie の使用許可" &
                            Environment.NewLine
        End If

        're:int or バイト型での対応
        Try
            ' If CInt fails, as when 1C00 holds binary data, the catch re-reads the value as a
            ' byte array and takes its first four bytes as an Int32 in the machine's byte order.
            ' On a little-endian machine the bytes 00 00 03 00 give hex 30000, which passes the
            ' check below.
            ans = CInt(My.Computer.Registry.GetValue(regStr, "1C00", -1))
        Catch ex As Exception
            '1C00 がバイナリ型で登録されていた場合の予備処理
            ans = BitConverter.ToInt32(CType(My.Computer.Registry.GetValue(regStr, "1C00", Nothing), Byte()), 0)
        End Try

        ' 1C00 and 1E05 are the only checks expecting hex 30000, that is 196608, instead of a
        ' small number.
        If ans <> Convert.ToInt32("00030000", 16) Then
            ret = False
            outStatusStr &= "未設定→Java の権限" & Environment.NewLine
        End If

        'その他のソフトウェア チャンネルのアクセス許可 高 dword:00030000
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1E05", -1))
        If ans <> Convert.ToInt32("00030000", 16) Then
            ret = False
            outStatusStr &= "未設定→その他:ソフトウェア チャンネルのアクセス許可" &
                            Environment.NewLine
        End If

        'その他のInternet Explorer WebBrowser コントロールのスクリプトの実行 素早い dword:00000000
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1206", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→その他:Internet Explorer WebBrowser コントロールのスクリプトの実行" &
                            Environment.NewLine
        End If

        'ポップアップ ブロックの使用
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1809", -1))
        ' 1809, 1409, 2301 and 2700 expect 3. Every expected number here has to match what
        ' SetSecurityLevelLowAtTrustedSites writes for the same value name.
        If ans <> Convert.ToInt32("00000003", 16) Then
            ret = False
            outStatusStr &= "未設定→その他:ポップアップ ブロックの使用" & Environment.NewLine
        End If

        'その他のより権限の少ない Web コンテンツ ゾーンの Web サイトにこのゾーンへの移動を許可
        ans = CInt(My.Computer.Registry.GetValue(regStr, "2101", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→その他:より権限の少ない Web コンテンツ ゾーンの Web サイト" &
                            "にこのゾーンへの移動を許可" & Environment.NewLine
        End If

        'その他のサイズや位置の制限なしにスクリプトでウィンドウを開くことを許可
        ans = CInt(My.Computer.Registry.GetValue(regStr, "2102", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→その他:サイズや位置の制限なしにスクリプトでウィンドウを開く" &
                            "ことを許可" & Environment.NewLine
        End If

        'ダウンロードのファイルのダウンロード時に自動的にダイアログを表示
        ans = CInt(My.Computer.Registry.GetValue(regStr, "2200", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→ダウンロード:ファイルのダウンロード時に自動的にダイアログ" &
                            "を表示" & Environment.NewLine
        End If

        'ActiveX コントロールとプラグインのActiveX コントロールに対して自動的にダイアログを表示
        ans = CInt(My.Computer.Registry.GetValue(regStr, "2201", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→ActiveX コントロールとプラグイン:ActiveX コントロールに対し" &
                            "て自動的にダイアログを表示" & Environment.NewLine
        End If

        'ActiveX コントロールとプラグインのスクリプトレットの許可
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1209", -1))
        If ans <> Convert.ToInt32("00000000", 16) Then
            ret = False
            outStatusStr &= "未設定→ActiveX コントロールとプラグイン:スクリプトレットの許可" &
                            Environment.NewLine
        End If

        '1409
        ans = CInt(My.Computer.Registry.GetValue(regStr, "1409", -1))
        ' This value and 2700 count toward the result the same way as the named options.
        If ans <> Convert.ToInt32("00000003", 16) Then
            ret = False
            outStatusStr &= "未設定→レジストリ項目1409(セキュリティレベル変更に必要)" &
                            Environment.NewLine
        End If

        'その他のフィッシング詐欺検出機能を使う
        ans = CInt(My.Computer.Registry.GetValue(regStr, "2301", -1))
        If ans <> Convert.ToInt32("00000003", 16) Then
            ret = False
            outStatusStr &= "未設定→その他:フィッシング詐欺検出機能を使う" &
                            Environment.NewLine
        End If

        '2700
        ans = CInt(My.Computer.Registry.GetValue(regStr, "2700", -1))
        If ans <> Convert.ToInt32("00000003", 16) Then
            ret = False
            outStatusStr &= "未設定→レジストリ項目2700(セキュリティレベル変更に必要)" &
                            Environment.NewLine
        End If

        ' 完了 is added only when ret stayed True through the site loop and every zone check. With
        ' an empty trustSites list the loop does nothing, so the result rests on the zone checks
        ' alone.
        If ret Then
            outStatusStr &= "完了" & Environment.NewLine
        End If

        Return ret
    End Function


    ''' <summary>
    ''' Writes CurrentLevel plus every value name GetStatus checks, each with the number GetStatus
    ''' expects, so afterwards the zone part of GetStatus passes when it reads the same key.
    ''' Registry.SetValue takes the full key path including its root hive and creates the key when
    ''' it is absent, so the path is used without an added backslash. Flags is left to
    ''' unCheckHttpsRequired. Changing or adding a value here needs the matching check in GetStatus
    ''' changed too.
    ''' </summary>
    Public Sub SetSecurityLevelLowAtTrustedSites()
        'Flags以外割り当て、値の読み込みを行わないキー、値の項目をレジストリに設定

        ''CurrentLevel dword:00010000"Low"との選択の通り
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "CurrentLevel", Convert.ToInt32("00010000", 16), RegistryValueKind.DWord)

        ''ActiveX コントロールとプラグインのActiveX コントロールのダウンロード 素早い dword:00000000
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1001", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''ActiveX コントロールとプラグインの未署名のActiveX コントロールのダウンロード 素早い dword:00000001
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1004", Convert.ToInt32("00000001", 16), RegistryValueKind.DWord)

        ''ActiveX コントロールとプラグインのスクリプトを実行しても安全だとマークされていない ActiveX コントロールの初期化と
        ''スクリプトの実行 素早い dword:00000001
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1201", Convert.ToInt32("00000001", 16), RegistryValueKind.DWord)

        ''その他のドメイン間でのデータ ソースのアクセス 素早い dword:00000000
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1406", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''スクリプトの実行のスクリプトによる貼り付け処理の許可 素早い dword:00000000
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1407", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''その他の異なるドメイン間のサブフレームの移動 素早い dword:00000000
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1607", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''その他の混在したコンテンツを表示する 素早い dword:00000000
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1609", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''その他のデスクトップ項目のインストール 素早い dword:00000000
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1800", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''その他のIFRAME のプログラムとファイルの起動 素早い dword:00000000
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1804", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''ユーザー認証のログオン 素早い dword:00000000
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1A00", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''その他の既存のクライアント証明書が 1 つ、または存在しない場合の証明書の選択 素早い dword:00000000
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1A04", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''プライバシーのサード パーティの永続的 Cookie の使用許可 素早い dword:00000000
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1A05", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''Java の権限
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1C00", Convert.ToInt32("00030000", 16), RegistryValueKind.DWord)

        ''その他のソフトウェア チャンネルのアクセス許可 高 dword:00030000
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1E05", Convert.ToInt32("00030000", 16), RegistryValueKind.DWord)

        ''その他のInternet Explorer WebBrowser コントロールのスクリプトの実行 素早い dword:00000000
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1206", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''ポップアップ ブロックの使用
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1809", Convert.ToInt32("00000003", 16), RegistryValueKind.DWord)

        ''その他のより権限の少ない Web コンテンツ ゾーンの Web サイトにこのゾーンへの移動を許可
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "2101", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''その他のサイズや位置の制限なしにスクリプトでウィンドウを開くことを許可
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "2102", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''ダウンロードのファイルのダウンロード時に自動的にダイアログを表示
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "2200", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''ActiveX コントロールとプラグインのActiveX コントロールに対して自動的にダイアログを表示
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "2201", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''ActiveX コントロールとプラグインのスクリプトレットの許可
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1209", Convert.ToInt32("00000000", 16), RegistryValueKind.DWord)

        ''1409
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "1409", Convert.ToInt32("00000003", 16), RegistryValueKind.DWord)

        ''その他のフィッシング詐欺検出機能を使う
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "2301", Convert.ToInt32("00000003", 16), RegistryValueKind.DWord)

        ''2700
        Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "2700", Convert.ToInt32("00000003", 16), RegistryValueKind.DWord)
    End Sub

    ''' <summary>
    ''' Writes http, https and * under a subkey named after each site, which are the three values
    ''' GetStatus looks for. Registry.SetValue creates the site subkey when it is missing, and a
    ''' site listed twice just gets the same values written again.
    ''' </summary>
    Public Function AddToTrustedList(siteList As List(Of String)) As Integer
        'return value: 0:success -1:error 1:warning
        Dim ret As Integer
        Dim regStr As String = My.Settings.REG_TRUSTED_SITE

        If Not regStr.EndsWith("\") Then
            regStr &= "\"
        End If

        ' SetValue with RegistryValueKind.DWord converts the string "00000002" to the number 2 for
        ' all three values. GetStatus only checks that these values are non-empty, not that they
        ' hold 2.
        For Each targetSite As String In siteList
            'http,https,*
            Registry.SetValue(regStr & targetSite, "http", "00000002", RegistryValueKind.DWord)
            Registry.SetValue(regStr & targetSite, "https", "00000002", RegistryValueKind.DWord)
            Registry.SetValue(regStr & targetSite, "*", "00000002", RegistryValueKind.DWord)
        Next

        Return ret
    End Function


    ''' <summary>
    ''' Reads Flags from the zone key, clears the bit with value 4 and writes every other bit back
    ''' unchanged.
    ''' </summary>
    Public Sub unCheckHttpsRequired()
        'Flags項目の対象フラグを落とす

        '現在のFlags値を取得
        Dim valueStr As String = My.Computer.Registry.
            GetValue(My.Settings.REG_TRUSTED_ZONE, "Flags", "error").ToString()
        Dim valueInt As Byte

        ' When Flags is missing, GetValue returns the "error" default, which fails the parse and
        ' throws here. A Flags value above 255 also fails Byte.TryParse, so only 0 to 255 reach
        ' the masking.
        If Not Byte.TryParse(valueStr, valueInt) Then
            Throw New Exception("Flagsの値が数値として読み込めないためエラーが発生しました。")
        End If

        Dim httpsRequiredFlagInt As Byte = 4 'ビットを反転させたもの(フラグが立っているとoffにしたい)0000 0100-->1111 1011
        ' Not 4 as a Byte is 251 (1111 1011), so the And below keeps every bit except the one with
        ' value 4.
        Dim invHttpsRequiredFlagInt As Byte = CByte(Not httpsRequiredFlagInt)

        ' Example: Flags 71 (0100 0111) And 251 gives 67 (0100 0011). A Flags value that already
        ' lacks that bit, such as 67, comes out unchanged, so a second call gives the same result.
        ' The byte is then written back as a DWORD.
        Dim targetFlagInt As Byte = CByte(invHttpsRequiredFlagInt And valueInt)

        'Flagsのビットを落とす
        Microsoft.Win32.Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, "Flags", targetFlagInt, RegistryValueKind.DWord)

    End Sub

End Class
