Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Presents a Windows version to LibPosEnv through Mono's private Environment.os, only while a check
''' object is built (Windows Forms breaks if it stays set), as the start does.
''' </summary>
Friend Module TestSupport

    Private ReadOnly OsField As FieldInfo = GetType(Environment).GetField("os", BindingFlags.Static Or BindingFlags.NonPublic)

    Friend Function AsWindows(Of T)(ByVal platform As PlatformID, ByVal version As Version, ByVal build As Func(Of T)) As T
        OsField.SetValue(Nothing, New OperatingSystem(platform, version))
        Try
            Return build()
        Finally
            OsField.SetValue(Nothing, Nothing)
        End Try
    End Function

    Sub Main()
    End Sub

    ''' <summary>
    ''' Makes this test assembly the entry assembly, whose path HelpDesk gives the firewall, as
    ''' HelpDesk.exe is when started.
    ''' </summary>
    Friend Sub BecomeEntryAssembly()
        If Assembly.GetEntryAssembly() Is Nothing Then AppDomain.CurrentDomain.ExecuteAssembly(GetType(TestSupport).Assembly.Location)
    End Sub

    ''' <summary>
    ''' Runs action, answering each message box it shows with Yes, or else OK, and returns their texts.
    ''' </summary>
    Friend Function AnsweringMessageBoxes(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
                        texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                        Dim buttons As Button() = box.GetType().GetField("buttons", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
                        buttons.Where(Function(b) b IsNot Nothing).OrderBy(Function(b) If(b.DialogResult = DialogResult.Yes, 0, 1)).First().PerformClick()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' Runs action with the stand-in Windows programs of stubs/bin first on PATH, then removes the
    ''' C: folder (drive C under MONO_IOMAP) that the program wrote in the working directory.
    ''' </summary>
    Friend Sub WithStubPrograms(ByVal action As Action)
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Path.GetFullPath("../../../../stubs/bin") & ":" & oldPath)
        Try
            action()
        Finally
            Environment.SetEnvironmentVariable("PATH", oldPath)
            If Directory.Exists("C:") Then Directory.Delete("C:", True)
        End Try
    End Sub

    ''' <summary>The registry keys that the start's Windows7.txt and the basic settings write.</summary>
    Friend ReadOnly WindowsKeys As String() = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Windows7.txt")).
        Select(Function(l) l.Split(ControlChars.Tab)(0)).Concat({
            "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings",
            "HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer",
            "HKEY_CURRENT_USER\Software\Policies\Microsoft\Internet Explorer",
            "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Ext",
            "HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Services\SharedAccess\Parameters\FirewallPolicy\StandardProfile\AuthorizedApplications\List"}).Distinct().ToArray()

    ''' <summary>
    ''' Writes the start's Windows 7 registry values (within a RegistryGuard of WindowsKeys) and
    ''' builds EnvInfo again on them, since it reads the IE version when built.
    ''' </summary>
    Friend Sub OnWindows7()
        Call New WindowsHost.Windows7().Prepare(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Windows7.txt"))
        AsWindows(PlatformID.Win32NT, New Version(6, 1, 7601),
                  Function()
                      EnvInfo.Instance.Recheck()
                      Return EnvInfo.Instance
                  End Function)
        ' Without the protected mode value SetEnv shows no message box.
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings\Zones\2", True).DeleteValue("2500")
    End Sub

    ''' <summary>The shared EnvInfo, first built under Windows 7 as the start builds it.</summary>
    Friend Function Env() As EnvInfo
        Return AsWindows(PlatformID.Win32NT, New Version(6, 1, 7601), Function() EnvInfo.Instance)
    End Function

End Module

''' <summary>
''' Saves registry keys (full paths) with their values and subkeys and removes them, so a test starts
''' from keys that are absent; on Dispose puts them back as they were.
''' </summary>
Friend Class RegistryGuard
    Implements IDisposable

    Private Class Snapshot
        Public ReadOnly Values As New List(Of Tuple(Of String, Object, RegistryValueKind))
        Public ReadOnly SubKeys As New Dictionary(Of String, Snapshot)
    End Class

    Private ReadOnly _saved As New Dictionary(Of String, Snapshot)

    Public Sub New(ByVal ParamArray keys() As String)
        For Each k As String In keys
            Using key As RegistryKey = hive(k).OpenSubKey(subPath(k))
                _saved(k) = If(key Is Nothing, Nothing, save(key))
            End Using
            delete(k)
        Next
    End Sub

    Private Shared Sub delete(ByVal fullPath As String)
        hive(fullPath).DeleteSubKeyTree(subPath(fullPath), False)
        ' Mono keeps each opened key by its folder, and a key opened by a path ending in "\"
        ' stays there after its tree is deleted: drop the folders under the deleted key.
        Dim handlerType As Type = GetType(Registry).Assembly.GetType("Microsoft.Win32.KeyHandler")
        Dim cache As Hashtable = handlerType.GetField("dir_to_handler", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim under As String = "/" & subPath(fullPath).Replace("\"c, "/"c).ToLowerInvariant()
        For Each dir As String In cache.Keys.Cast(Of String)().Where(Function(d) d.ToLowerInvariant().Contains(under)).ToArray()
            handlerType.GetMethod("Drop", {GetType(String)}).Invoke(Nothing, {dir})
        Next
    End Sub

    Private Shared Function hive(ByVal fullPath As String) As RegistryKey
        If fullPath.StartsWith("HKEY_LOCAL_MACHINE\") Then Return Registry.LocalMachine
        If fullPath.StartsWith("HKEY_CLASSES_ROOT\") Then Return Registry.ClassesRoot
        Return Registry.CurrentUser
    End Function

    Private Shared Function subPath(ByVal fullPath As String) As String
        Return fullPath.Substring(fullPath.IndexOf("\"c) + 1).TrimEnd("\"c)
    End Function

    Private Shared Function save(ByVal key As RegistryKey) As Snapshot
        Dim s As New Snapshot
        For Each n As String In key.GetValueNames()
            s.Values.Add(Tuple.Create(n, key.GetValue(n), key.GetValueKind(n)))
        Next
        For Each n As String In key.GetSubKeyNames()
            Using subKey As RegistryKey = key.OpenSubKey(n)
                s.SubKeys(n) = save(subKey)
            End Using
        Next
        Return s
    End Function

    Private Shared Sub restore(ByVal key As RegistryKey, ByVal s As Snapshot)
        For Each v In s.Values
            key.SetValue(v.Item1, v.Item2, v.Item3)
        Next
        For Each pair In s.SubKeys
            Using subKey As RegistryKey = key.CreateSubKey(pair.Key)
                restore(subKey, pair.Value)
            End Using
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each pair In _saved
            delete(pair.Key)
            If pair.Value IsNot Nothing Then
                Using key As RegistryKey = hive(pair.Key).CreateSubKey(subPath(pair.Key))
                    restore(key, pair.Value)
                End Using
            End If
        Next
    End Sub
End Class
