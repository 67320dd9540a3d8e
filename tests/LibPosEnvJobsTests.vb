''' <summary>
''' LibPosEnv's other jobs: the firewall, R text, the DRM files, shortcuts and the add-on list.
''' </summary>
Public Class LibPosEnvJobsTests

    Private Const FW_LIST As String = "HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Services\SharedAccess\Parameters\FirewallPolicy\StandardProfile\AuthorizedApplications\List"
    Private Const AX_CACHE As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Internet Settings\ActiveX Cache"

    <Fact>
    Public Sub AnAuthorizedProgramIsFoundByItsPathInAnyCase()
        ' The guard removes the whole list, so no program is authorized when the test starts.
        Using New RegistryGuard(FW_LIST)
            Dim fw As New FWAuthorization()
            Assert.False(fw.IsAuthorized("/opt/app/HelpDesk.exe"))
            fw.AuthorizeProgram("ユーザサポートツール", "/opt/app/HelpDesk.exe")
            ' A second FWAuthorization also sees the program, so the authorization is kept in the
            ' registry and not only in the first object.
            Assert.True(New FWAuthorization().IsAuthorized("/opt/app/HelpDesk.exe"))
            ' The path lookup ignores case: helpdesk.exe matches HelpDesk.exe.
            Assert.True(fw.IsAuthorized("/opt/app/helpdesk.exe"))
        End Using
    End Sub

    <Fact>
    Public Sub RTextIsInstalledWhenTheControlLiesInTheActiveXCache()
        ' A random temporary folder serves as the ActiveX cache, so no real cache is touched.
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        Using New RegistryGuard(AX_CACHE)
            ' The value named "0" points the ActiveX cache at that folder.
            Registry.SetValue(AX_CACHE, "0", dir)
            ' The same shared EnvInfo first reports false and then true once r_text2.ocx exists,
            ' so the folder is looked up at each call and not when EnvInfo is built.
            Assert.False(Env().GetRTextStatus())
            File.WriteAllText(Path.Combine(dir, "r_text2.ocx"), "")
            Assert.True(Env().GetRTextStatus())
            Assert.True(New RTextManager().IsCacheExist())
        End Using
        ' The folder is deleted after the guard has put the cache key back.
        Directory.Delete(dir, True)
    End Sub

    <Fact>
    Public Sub TheDrmFilesAreMovedAsideWithATimeSuffix()
        ' Under MONO_IOMAP the program's C:\ paths lie in the working directory's C: folder.
        Dim drmDir As String = "C:/ProgramData/Microsoft/PlayReady"
        Env()
        Directory.CreateDirectory(drmDir & "/Cache")
        File.WriteAllText(drmDir & "/mspr.hds", "license")
        Try
            Dim text As String = ""
            ' renameDRMFiles returns True and writes its message into text.
            Assert.True(DRMRename.renameDRMFiles(text))
            Assert.False(File.Exists(drmDir & "/mspr.hds"))
            Dim moved As String() = Directory.GetFiles(drmDir, "mspr.hds_*")
            Assert.Single(moved)
            ' The moved file name ends in an underscore followed by exactly 14 digits.
            Assert.Matches("_\d{14}$", moved(0))
            Assert.Contains("DRMライセンスファイルを移動しました", text)
            Assert.False(Directory.Exists(drmDir & "/Cache"))
            ' The Cache folder takes the same suffix: Substring from the last "_" of the moved
            ' file's name gives "_" plus the 14 digits, which is appended to Cache.
            Assert.True(Directory.Exists(drmDir & "/Cache" & moved(0).Substring(moved(0).LastIndexOf("_"c))))
        Finally
            ' The whole C: folder is removed, including anything the program wrote there.
            Directory.Delete("C:", True)
        End Try
    End Sub

    <Fact>
    Public Sub AShortcutIsSavedAtItsPathOrTheErrorIsReturned()
        Dim link As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".lnk")
        Try
            Assert.True(LibPosEnv.CreateShortcut.createFileShortcut(link, "/opt/app/kick_ie.vbs", "/usr/bin/iexplore.exe", "IE起動"))
            ' The link is read back as text lines of the form key=value.
            Dim lines As String() = File.ReadAllLines(link)
            Assert.Contains("TargetPath=/opt/app/kick_ie.vbs", lines)
            ' WindowStyle=7 is written even though no window style is passed to the call.
            Assert.Contains("WindowStyle=7", lines)
            Assert.Contains("Description=IE起動", lines)
        Finally
            File.Delete(link)
        End Try

        Dim message As String = ""
        ' When the folder is missing, the call returns False and puts the error into the optional
        ' fifth argument.
        Assert.False(LibPosEnv.CreateShortcut.createFileShortcut("/nonexistent/dir/x.lnk", "a", "b", "c", message))
        Assert.NotEmpty(message)
    End Sub

    <Fact>
    Public Sub TheAddOnListShowsEachAddOnWithItsState()
        Const EXT As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Ext\Settings\"
        Const ACT As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings\Activities\"
        Const IEEXT As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Internet Explorer\Extensions\"
        Const CLS As String = "HKEY_CLASSES_ROOT\CLSID\"
        ' The guard covers the three whole trees and the two CLSID keys, so only the entries
        ' written below exist.
        Using New RegistryGuard(EXT, ACT, IEEXT, CLS & "{11111111-0000-0000-0000-000000000001}", CLS & "{11111111-0000-0000-0000-000000000002}")
            ' Flags 1 makes the first add-on show as "□無効□", with its name taken from the CLSID
            ' key's default value.
            Registry.SetValue(EXT & "{11111111-0000-0000-0000-000000000001}", "Flags", 1)
            Registry.SetValue(CLS & "{11111111-0000-0000-0000-000000000001}", "", "Some Toolbar")
            ' Version "*" without Flags shows as "■有効■", and because the CLSID has no default name
            ' the ProgID is used with a [ProgID] prefix.
            Registry.SetValue(EXT & "{11111111-0000-0000-0000-000000000002}", "Version", "*")
            Registry.SetValue(CLS & "{11111111-0000-0000-0000-000000000002}\ProgID", "", "Some.Helper")
            ' An extension is listed by its MenuText, with no state marker checked.
            Registry.SetValue(IEEXT & "{22222222-0000-0000-0000-000000000001}", "MenuText", "Send to OneNote")
            ' Activity entries are grouped under their padded category: Enabled 1 gives "■有効■",
            ' and Deleted 1 gives "□不可□".
            Registry.SetValue(ACT & "翻訳\Translator", "Enabled", 1)
            Registry.SetValue(ACT & "翻訳\Old", "Deleted", 1)

            Dim text As String = ""
            Assert.True(Env().GetBrowserAddOnList(text))
            Dim lines As String() = text.Split({Environment.NewLine}, StringSplitOptions.None)
            Assert.Contains(lines, Function(l) l.EndsWith("□無効□ Some Toolbar"))
            Assert.Contains(lines, Function(l) l.EndsWith("■有効■ [ProgID]Some.Helper"))
            Assert.Contains(lines, Function(l) l.EndsWith(" Send to OneNote"))
            ' The names are matched ignoring case, so the entry's case in the list does not
            ' matter.
            Assert.Contains("[翻訳        ]■有効■ translator", text, StringComparison.OrdinalIgnoreCase)
            Assert.Contains("[翻訳        ]□不可□ old", text, StringComparison.OrdinalIgnoreCase)
        End Using
    End Sub

End Class
