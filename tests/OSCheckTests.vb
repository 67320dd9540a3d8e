''' <summary>
''' Checks that OSCheck turns the platform and version it sees while being built into an
''' OS_TYPE_ENUM value, and that IsOK compares these values by their release order. AsWindows
''' presents the Windows version only while OSCheck is constructed, and unknown platform or version
''' combinations throw ArgumentException there.
''' </summary>
Public Class OSCheckTests

    ''' <summary>
    ''' Windows 9x versions differ only in the minor number (0, 10, 90), and NT 6.1, 6.2 and 10.0
    ''' all map to AfterWin7.
    ''' </summary>
    <Theory>
    <InlineData(PlatformID.Win32Windows, 4, 0, OSCheck.OS_TYPE_ENUM.Win95)>
    <InlineData(PlatformID.Win32Windows, 4, 10, OSCheck.OS_TYPE_ENUM.Win98)>
    <InlineData(PlatformID.Win32Windows, 4, 90, OSCheck.OS_TYPE_ENUM.WinMe)>
    <InlineData(PlatformID.Win32NT, 4, 0, OSCheck.OS_TYPE_ENUM.NT40)>
    <InlineData(PlatformID.Win32NT, 5, 0, OSCheck.OS_TYPE_ENUM.Win2000)>
    <InlineData(PlatformID.Win32NT, 5, 1, OSCheck.OS_TYPE_ENUM.WinXP)>
    <InlineData(PlatformID.Win32NT, 5, 2, OSCheck.OS_TYPE_ENUM.Win2003)>
    <InlineData(PlatformID.Win32NT, 6, 0, OSCheck.OS_TYPE_ENUM.WinVista)>
    <InlineData(PlatformID.Win32NT, 6, 1, OSCheck.OS_TYPE_ENUM.AfterWin7)>
    <InlineData(PlatformID.Win32NT, 6, 2, OSCheck.OS_TYPE_ENUM.AfterWin7)>
    <InlineData(PlatformID.Win32NT, 10, 0, OSCheck.OS_TYPE_ENUM.AfterWin7)>
    Public Sub EachWindowsVersionGetsItsTypeAndIsComparedInReleaseOrder(platform As PlatformID, major As Integer, minor As Integer, expected As OSCheck.OS_TYPE_ENUM)
        ' The OS is only set while OSCheck is built, so OsType has to be fixed during
        ' construction.
        Dim os As OSCheck = AsWindows(platform, New Version(major, minor), Function() New OSCheck())

        Assert.Equal(expected, os.OsType)
        Assert.True(os.IsOK(expected))
        Assert.Equal(expected = OSCheck.OS_TYPE_ENUM.AfterWin7, os.IsAfterWin7)
        ' IsOK(x) holds when the own type is at or after x in enum order: WinVista passes WinXP,
        ' while Win2000 fails it.
        Assert.Equal(expected >= OSCheck.OS_TYPE_ENUM.WinXP, os.IsOK(OSCheck.OS_TYPE_ENUM.WinXP))
        ' Only AfterWin7 itself meets an AfterWin7 requirement.
        If expected <> OSCheck.OS_TYPE_ENUM.AfterWin7 Then Assert.False(os.IsOK(OSCheck.OS_TYPE_ENUM.AfterWin7))
    End Sub

    <Theory>
    <InlineData(PlatformID.Win32Windows, 4, 20)>
    <InlineData(PlatformID.Win32NT, 5, 3)>
    <InlineData(PlatformID.Unix, 6, 1)>
    Public Sub AnUnknownPlatformOrVersionCannotBeIdentified(platform As PlatformID, major As Integer, minor As Integer)
        ' The exception comes from OSCheck's constructor, and AsWindows clears the OS field in its
        ' Finally even then.
        Assert.Throws(Of ArgumentException)(Sub() AsWindows(platform, New Version(major, minor), Function() New OSCheck()))
    End Sub

End Class
