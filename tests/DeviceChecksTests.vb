''' <summary>
''' The memory, drive and Internet Explorer version rules that MainForm's diagnosis rests on.
''' </summary>
Public Class DeviceChecksTests

    ''' <summary>
    ''' IsOK takes the requirement and then the margin, and passes when installed memory plus the
    ''' margin is at least the requirement. Installed + 100 against a margin of 100 is exactly equal
    ''' and passes, while one byte more fails.
    ''' </summary>
    <Fact>
    Public Sub MemoryPassesWhenInstalledMemoryPlusTheMarginReachesTheRequirement()
        Dim memory As MemoryCheck = Env().Memory
        Dim installed As ULong = memory.PhysicalMemAmount
        Assert.True(memory.IsOK(installed + 100UL, 100UL))
        Assert.False(memory.IsOK(installed + 101UL, 100UL))
    End Sub

    ''' <summary>
    ''' 1073741824 bytes is exactly 1024 MB and stays as 1024MB rather than 1GB. 8497655808 bytes is
    ''' about 7.91 GB and rounds up to 8GB at precision 0.
    ''' </summary>
    <Theory>
    <InlineData(1024UL, 1, "1024byte")>
    <InlineData(1100000UL, 1, "1.1MB")>
    <InlineData(8497655808UL, 0, "8GB")>
    <InlineData(1073741824UL, 0, "1024MB")>
    Public Sub SizesAreShownInTheLowerUnitAtABoundaryAndRoundedUp(bytes As ULong, precision As Integer, expected As String)
        Assert.Equal(expected, Env().Memory.FormatByteCount(bytes, precision))
    End Sub

    <Fact>
    Public Sub TheDrivePassesWhenFreeSpacePlusTheMarginReachesTheRequirement()
        Dim hdd As HDDCheck = Env().HDD
        Dim free As Long = hdd.GetFreeSpaceBytes("/")
        Const GB As Long = 1073741824L
        ' Requiring free + 1 GB with a 2 GB margin passes, while requiring free + 2 GB with no
        ' margin fails.
        Assert.True(hdd.IsOK("/", free + GB, 2 * GB))
        Assert.False(hdd.IsOK("/", free + 2 * GB, 0))
    End Sub

    <Fact>
    Public Sub TheIEVersionFallsBackToTheOldValueAndComparesFieldByField()
        Const IE_KEY As String = "HKEY_LOCAL_MACHINE\Software\Microsoft\Internet Explorer"
        Using New RegistryGuard(IE_KEY)
            Registry.SetValue(IE_KEY, "Version", "9,0,8112,16421")
            Dim ie As New IECheck()
            Assert.Equal(New Version(9, 0, 8112, 16421), ie.Version)
            Assert.Equal("バージョン 9", ie.MajorVersionStr)
            Assert.True(ie.IsOK(New Version("6.00.2800.1106")))
            Assert.True(ie.IsOK(New Version(9, 0, 8112, 16421)))
            ' Only the last field is one above the installed 9.0.8112.16421, and that already
            ' fails.
            Assert.False(ie.IsOK(New Version(9, 0, 8112, 16422)))
            Assert.False(ie.IsOK(New Version(9, 0, 8113, 0)))
            Assert.False(ie.IsOK(New Version(10, 0)))

            ' With svcVersion also set, a newly built IECheck reports major 11, so svcVersion wins
            ' over Version.
            Registry.SetValue(IE_KEY, "svcVersion", "11.0.9600.16384")
            Assert.Equal(11, New IECheck().Version.Major)
        End Using
    End Sub

End Class
