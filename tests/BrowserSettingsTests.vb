''' <summary>
''' Each basic browser setting: its status through EnvInfo as MainForm asks for it, then its setter.
''' </summary>
Public Class BrowserSettingsTests
    Implements IDisposable

    Private Const IE_KEY As String = "HKEY_LOCAL_MACHINE\Software\Microsoft\Internet Explorer"
    Private Const INET_KEY As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings"
    ''' <summary>
    ''' Zone 2 is Internet Explorer's Trusted sites zone. The trust, protected-mode and 1C00 checks
    ''' below all read their values from this key.
    ''' </summary>
    Private Const ZONE_KEY As String = INET_KEY & "\Zones\2"
    Private Const SITES_KEY As String = INET_KEY & "\ZoneMap\Domains\"
    Private Const USER_IE_KEY As String = "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer"
    Private Const POLICY_KEY As String = "HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer"
    Private Const FILTER_KEY As String = USER_IE_KEY & "\BrowserEmulation\ClearableListData\"
    Private Const EXT_KEY As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Ext"
    Private Const CLSID_PDF As String = "{CA8A9780-280D-11CF-A24D-444553540000}"
    Private Const CLSID_WMP As String = "{6BF52A52-394A-11d3-B153-00C04F79FAA6}"

    ''' <summary>
    ''' xUnit creates a new instance for each test and disposes it afterwards, so this guard is
    ''' created and disposed around every test. Its list covers each key the tests write, including
    ''' the HKCR CLSID and MIME keys.
    ''' </summary>
    Private ReadOnly _guard As New RegistryGuard(IE_KEY, INET_KEY, USER_IE_KEY, POLICY_KEY, EXT_KEY,
        "HKEY_CLASSES_ROOT\CLSID\" & CLSID_PDF, "HKEY_CLASSES_ROOT\CLSID\" & CLSID_WMP,
        "HKEY_CLASSES_ROOT\MIME\Database\Content Type\application/pdf")
    Private ReadOnly _sites As New List(Of String) From {"a.example.jp", "b.example.jp"}

    Public Sub New()
        ' Every test starts with an IE 11 version string. The IE 7 and IE 8 cases overwrite it to
        ' test the version limits.
        Registry.SetValue(IE_KEY, "svcVersion", "11.0.9600.16384")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _guard.Dispose()
    End Sub

    Private Sub setZoneLow()
        ' Flags starts at 71. The sites are then added, the HTTPS flag is cleared and the zone is
        ' set to low, which is the state the passing check expects.
        Registry.SetValue(ZONE_KEY, "Flags", 71)
        Dim sites As New TrustSites()
        sites.AddToTrustedList(_sites)
        sites.unCheckHttpsRequired()
        sites.SetSecurityLevelLowAtTrustedSites()
    End Sub

    <Fact>
    Public Sub TrustedSitesAreDoneOnceTheSitesTheZoneAndTheHttpsFlagAreSet()
        ' The status methods take text by reference and append their report to it. The assertions
        ' then search that text.
        Dim text As String = ""
        Assert.False(Env().GetSiteTrustStatus(_sites, text))
        ' With nothing set, the report names the first site's http connection as not set.
        Assert.Contains("未設定→a.example.jpのhttpでの接続", text)

        setZoneLow()

        text = ""
        Assert.True(Env().GetSiteTrustStatus(_sites, text))
        Assert.Contains("設定済：b.example.jp", text)
        Assert.EndsWith("完了" & Environment.NewLine, text)
        ' 71 with the value 4 cleared gives 67, which is the Flags value unCheckHttpsRequired is
        ' expected to leave.
        Assert.Equal(67, Registry.GetValue(ZONE_KEY, "Flags", Nothing))
    End Sub

    <Fact>
    Public Sub AZoneValueThatDiffersFailsAndJavaPermissionsMayBeBinary()
        setZoneLow()
        ' A 1001 value that differs from what the check wants makes it fail, and the report names
        ' that setting.
        Registry.SetValue(ZONE_KEY, "1001", 3)
        Dim text As String = ""
        Assert.False(Env().GetSiteTrustStatus(_sites, text))
        Assert.Contains("署名された ActiveX コントロールのダウンロード", text)

        Registry.SetValue(ZONE_KEY, "1001", 0)
        ' 1C00 may be stored as REG_BINARY: the four bytes of &H30000 (00 00 03 00 on a
        ' little-endian machine) still pass the check.
        Registry.SetValue(ZONE_KEY, "1C00", BitConverter.GetBytes(&H30000), RegistryValueKind.Binary)
        Assert.True(Env().GetSiteTrustStatus(_sites))
    End Sub

    <Fact>
    Public Sub TheHttpsFlagCannotBeClearedWithoutAFlagsValue()
        Registry.SetValue(ZONE_KEY, "1001", 0)
        ' With no Flags value in the zone, the clearing throws. xUnit's Assert.Throws requires
        ' exactly System.Exception, so a subclass would fail this test.
        Assert.Throws(Of Exception)(Sub() Call New TrustSites().unCheckHttpsRequired())
    End Sub

    <Fact>
    Public Sub ProtectedModeIsTurnedOffOnlyWhereTheZoneHasTheValue()
        Registry.SetValue(ZONE_KEY, "1001", 0)
        ' SetProtectModeOn returns False when the zone has no 2500 value. When the value is
        ' present, it writes 0 there and returns True.
        Assert.False(New ProtectMode().SetProtectModeOn())
        Registry.SetValue(ZONE_KEY, "2500", 3)
        Assert.True(New ProtectMode().SetProtectModeOn())
        Assert.Equal(0, Registry.GetValue(ZONE_KEY, "2500", Nothing))
    End Sub

    <Fact>
    Public Sub PopupsAreAllowedOnlyByABinaryValuePerSite()
        ' A string value does not count as allowing a site's popups, and the report names that
        ' site.
        Registry.SetValue(USER_IE_KEY & "\New Windows\Allow", "a.example.jp", "text")
        Dim text As String = ""
        Assert.False(Env().GetPopupAllowedStatus(_sites, text))
        Assert.Contains("a.example.jp", text)

        Call New AllowPopup().AllowPopupList(_sites)
        ' Internet Explorer's own two zero bytes: Mono's registry drops an empty value on the next start.
        Assert.Equal(New Byte() {0, 0}, Registry.GetValue(USER_IE_KEY & "\New Windows\Allow", "b.example.jp", Nothing))

        ' The starting text shows that the report is appended, not replaced. On success, only 完了
        ' and a line break are added.
        text = "earlier"
        Assert.True(Env().GetPopupAllowedStatus(_sites, text))
        Assert.Equal("earlier完了" & Environment.NewLine, text)
    End Sub

    <Fact>
    Public Sub CompatibilityViewWritesTheUserFilterLayoutAndAddsOnlyNewSites()
        Dim text As String = ""
        Assert.False(Env().GetBrowserCompatibilityStatus(New List(Of String) From {"a.jp"}, text))

        Dim compat As New SetBrowserCompatibility()
        Assert.True(compat.SetBrowserCompatibilityStatus(New List(Of String) From {"a.jp"}, text))
        ' Worked layout for one four-letter site: 24 header bytes plus an entry of 18 + 2×4 = 26
        ' bytes gives 50 bytes. The uint at offset 12 is the byte count from offset 12 onward
        ' (50−12=38, and later 76−12=64). The uints at offsets 8 and 20 both count the entries.
        ' The name's character count sits at offset 40, followed by its UTF-16 text.
        Dim value As Byte() = Registry.GetValue(FILTER_KEY, "UserFilter", Nothing)
        Assert.Equal(50, value.Length)
        Assert.Equal(1UI, BitConverter.ToUInt32(value, 8))
        Assert.Equal(38UI, BitConverter.ToUInt32(value, 12))
        Assert.Equal(1UI, BitConverter.ToUInt32(value, 20))
        Assert.Equal(4US, BitConverter.ToUInt16(value, 40))
        Assert.Equal(New Byte() {AscW("a"), 0, AscW("."), 0, AscW("j"), 0, AscW("p"), 0}, value.Skip(42).ToArray())

        ' Passing a.jp again together with b.jp appends only b.jp. The count becomes 2, not 3, and
        ' the length grows by one 26-byte entry to 76.
        compat.SetBrowserCompatibilityStatus(New List(Of String) From {"a.jp", "b.jp"}, text)
        value = Registry.GetValue(FILTER_KEY, "UserFilter", Nothing)
        Assert.Equal(76, value.Length)
        Assert.Equal(2UI, BitConverter.ToUInt32(value, 8))
        Assert.Equal(64UI, BitConverter.ToUInt32(value, 12))
        Assert.Equal(2UI, BitConverter.ToUInt32(value, 20))
        Assert.True(Env().GetBrowserCompatibilityStatus(New List(Of String) From {"a.jp", "b.jp"}))

        ' A site is not taken as registered for lying inside a longer entry.
        compat.SetBrowserCompatibilityStatus(New List(Of String) From {"www.c.jp"}, text)
        Assert.False(Env().GetBrowserCompatibilityStatus(New List(Of String) From {"c.jp"}))
    End Sub

    <Fact>
    Public Sub CompatibilityViewNeedsSiteListEditingAndNoCheckBeforeIE8()
        Dim sites As New List(Of String) From {"a.jp"}
        ' A literal is passed as the text argument, so any report is discarded.
        Call New SetBrowserCompatibility().SetBrowserCompatibilityStatus(sites, "")
        ' This policy value blocks site-list editing. The check reports it as compatibility view
        ' being disabled.
        Registry.SetValue(POLICY_KEY & "\BrowserEmulation", "DisableSiteListEditing", 1)
        Dim text As String = ""
        Assert.False(Env().GetBrowserCompatibilityStatus(sites, text))
        Assert.Contains("互換表示機能が無効です", text)

        ' The check passes after the setter runs again, so the test expects the setter to lift the
        ' block even though the policy value was written before it.
        Call New SetBrowserCompatibility().SetBrowserCompatibilityStatus(sites, "")
        Assert.True(Env().GetBrowserCompatibilityStatus(sites))

        ' With an IE 7 version, the same policy value no longer fails the check, so this check
        ' applies only from IE 8 on.
        Registry.SetValue(IE_KEY, "svcVersion", "7.0.5730.13")
        Registry.SetValue(POLICY_KEY & "\BrowserEmulation", "DisableSiteListEditing", 1)
        Assert.True(Env().GetBrowserCompatibilityStatus(sites))
    End Sub

    <Fact>
    Public Sub TheActiveXFilterMustBeOffFromIE9()
        Registry.SetValue(USER_IE_KEY & "\Safety\ActiveXFiltering", "IsEnabled", 1)
        Dim text As String = ""
        ' With IsEnabled set to 1 under IE 11, the check fails. After SetActiveXFilterDisable
        ' runs, it passes.
        Assert.False(Env().GetBrowserActiveXFilterStatus(text))
        Assert.Contains("ActiveXフィルターが解除されていません", text)

        Assert.True(New ActiveXFilter().SetActiveXFilterDisable(text))
        Assert.True(Env().GetBrowserActiveXFilterStatus())

        ' Under IE 8, the same value passes, because the filter is checked only from IE 9 on.
        Registry.SetValue(IE_KEY, "svcVersion", "8.0.6001.18702")
        Registry.SetValue(USER_IE_KEY & "\Safety\ActiveXFiltering", "IsEnabled", 1)
        Assert.True(Env().GetBrowserActiveXFilterStatus())
    End Sub

    <Fact>
    Public Sub AddOnsMustBeInstalledAndAreEnabledBySetting()
        Dim text As String = ""
        ' With neither add-on's CLSID registered, both add-ons are reported as not installed and
        ' the setter returns False.
        Assert.False(Env().GetBrowserAddOnStatus(text))
        Assert.Contains("Adobe PDF Readerのアドオンがインストールされていません", text)
        Assert.Contains("Windows Media Playerのアドオンがインストールされていません", text)
        Assert.False(New SetBrowserAddOn().SetBrowserAddOnEnable(text))

        ' Registering both CLSIDs and the PDF MIME type makes both add-ons count as installed.
        ' Flags 1 under the Player's Ext\Settings key is then reported as not enabled, and the PDF
        ' add-on produces no message.
        Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & CLSID_PDF, "", "Adobe PDF Reader")
        Registry.SetValue("HKEY_CLASSES_ROOT\MIME\Database\Content Type\application/pdf", "Extension", ".pdf")
        Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\" & CLSID_WMP, "", "Windows Media Player")
        Registry.SetValue(EXT_KEY & "\Settings\" & CLSID_WMP, "Flags", 1)
        text = ""
        Assert.False(Env().GetBrowserAddOnStatus(text))
        Assert.Equal("未設定→Windows Media Playerのアドオンが有効になっていません。" & Environment.NewLine, text)

        text = ""
        Assert.True(New SetBrowserAddOn().SetBrowserAddOnEnable(text))
        Assert.Equal("Internet Explorerの関連アドオンを有効に設定しました。" & Environment.NewLine, text)
        Assert.True(Env().GetBrowserAddOnStatus())
    End Sub

    <Fact>
    Public Sub JapaneseMustComeFirstAndOtherLanguagesKeepTheirOrder()
        Dim intl As String = USER_IE_KEY & "\International"
        Dim text As String = ""
        ' When no AcceptLanguage value exists, the report says it is not set.
        Assert.False(Env().GetBrowserLanguageStatus(text))
        Assert.Contains("(未設定)", text)

        Registry.SetValue(intl, "AcceptLanguage", "ja,en-US")
        text = ""
        Assert.False(Env().GetBrowserLanguageStatus(text))
        ' "ja" at the front, without a region, is reported as incomplete, and the report quotes
        ' that first tag.
        Assert.Contains("不完全です(ja)", text)

        Registry.SetValue(intl, "AcceptLanguage", "en-US,ja;q=0.3")
        text = ""
        Assert.False(Env().GetBrowserLanguageStatus(text))
        Assert.Contains("日本語に設定されていません(en-US)", text)

        ' Starting from "en-US,ja;q=0.3", the setter puts ja-JP first and keeps en-US and then ja
        ' in their original order, with their q values rewritten to 0.5 and 0.9.
        Assert.True(New SetBrowserLanguage().SetBrowserLanguageJp(text))
        Assert.Equal("ja-JP,en-US;q=0.5,ja;q=0.9", Registry.GetValue(intl, "AcceptLanguage", Nothing))
        Assert.True(Env().GetBrowserLanguageStatus())
    End Sub

    <Fact>
    Public Sub TheEncodingMustBeDetectedAutomatically()
        Dim text As String = ""
        Assert.False(Env().GetBrowserEncodeStatus(text))
        Assert.Contains("自動選択に設定されていません", text)

        ' With no AutoDetect value the check fails. The setter writes it as 1, after which the
        ' check passes.
        Assert.True(New SetBrowserEncodeAuto().SetBrowserEncodeAutoDetect(text))
        Assert.True(Env().GetBrowserEncodeStatus())
        Assert.Equal(1, Registry.GetValue(USER_IE_KEY & "\International", "AutoDetect", Nothing))
    End Sub

End Class
