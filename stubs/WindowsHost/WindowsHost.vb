' Stand-in for Windows itself. Runs HelpDesk.exe (beside this program) in a new AppDomain, as the
' entry assembly there, after giving that domain what a Windows 7 SP1 PC with Internet Explorer 11
' shows the program: the registry values of Windows7.txt (where absent), and the Windows version
' while LibPosEnv's EnvInfo is first built. The build puts Windows7.config beside it as
' HelpDesk.exe.config, the program's configuration on this machine (drive "/").
Imports System.Reflection

Module WindowsHost

    Function Main(ByVal args() As String) As Integer
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim setup As New AppDomainSetup With {
            .ApplicationBase = dir,
            .ConfigurationFile = Path.Combine(dir, "HelpDesk.exe.config")}
        Dim domain As AppDomain = AppDomain.CreateDomain("HelpDesk", Nothing, setup)
        Dim windows As Windows7 = CType(domain.CreateInstanceFromAndUnwrap(GetType(Windows7).Assembly.Location, GetType(Windows7).FullName), Windows7)
        windows.Prepare(Path.Combine(dir, "Windows7.txt"))
        Return domain.ExecuteAssembly(Path.Combine(dir, "HelpDesk.exe"), args)
    End Function

End Module

Public Class Windows7
    Inherits MarshalByRefObject

    Public Sub Prepare(ByVal dataFile As String)
        ' Each line: key, value name, kind, value; separated by tabs.
        For Each line As String In File.ReadAllLines(dataFile)
            Dim f() As String = line.Split(ControlChars.Tab)
            If f.Length < 4 OrElse Registry.GetValue(f(0), f(1), Nothing) IsNot Nothing Then Continue For
            Dim kind As RegistryValueKind = CType([Enum].Parse(GetType(RegistryValueKind), f(2)), RegistryValueKind)
            Dim value As Object = f(3)
            If kind = RegistryValueKind.DWord Then
                value = Integer.Parse(f(3))
            ElseIf f(3).StartsWith("C:\") Then
                ' Under MONO_IOMAP drive C is the working directory's "C:" folder; a full path
                ' lets File.Exists find what the program writes there.
                value = Path.GetFullPath(f(3))
            End If
            Registry.SetValue(f(0), f(1), value, kind)
        Next

        ' Windows Forms reads the same value on every paint, so Windows is shown only this long.
        Dim os As FieldInfo = GetType(Environment).GetField("os", BindingFlags.Static Or BindingFlags.NonPublic)
        os.SetValue(Nothing, Activator.CreateInstance(GetType(OperatingSystem), BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing,
                                                      New Object() {PlatformID.Win32NT, New Version(6, 1, 7601), "Service Pack 1"}, Nothing))
        Try
            Dim env As LibPosEnv.EnvInfo = LibPosEnv.EnvInfo.Instance
        Finally
            os.SetValue(Nothing, Nothing)
        End Try
    End Sub

End Class
