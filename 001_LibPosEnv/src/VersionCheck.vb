Public MustInherit Class VersionCheck
    Protected _registryPath As String
    Protected _registryValueName As String
    Protected _registryValueName2 As String

    Public ReadOnly Property Version As Version
        Get
            Return _version
        End Get
    End Property

    ''' <summary>
    ''' UI出力用に必要な部分のバージョンのみの文字列を返す
    ''' </summary>
    Public ReadOnly Property MajorVersionStr As String
        Get
            Return "バージョン " & Version.Major
        End Get
    End Property

    Private _version As Version
    Private _versionString As String

    Protected Sub New(ByVal regPath As String, ByVal regValueName As String, Optional ByVal regValueName2 As String = Nothing)
        _registryPath = regPath
        _registryValueName = regValueName
        _registryValueName2 = regValueName2
        _version = getInstalledVersion()
    End Sub

    ''' <summary>
    ''' 指定されたバージョンより新ければTrue
    ''' </summary>
    ''' <param name="requiredVersion">チェックしたいバージョン</param>
    ''' <returns>バージョンを満たす場合はTrue</returns>
    Public Function IsOK(ByVal requiredVersion As Version) As Boolean
        Dim OK As Boolean = False
        With Me
            OK = False
            If requiredVersion.Major < .Version.Major Then
                OK = True
            ElseIf requiredVersion.Major = .Version.Major Then
                If requiredVersion.Minor < .Version.Minor Then
                    OK = True
                ElseIf requiredVersion.Minor = .Version.Minor Then
                    If requiredVersion.Build < .Version.Build Then
                        OK = True
                    ElseIf requiredVersion.Build = .Version.Build Then
                        ' An exact match passes: with 8.0.6001.18702 required, installed
                        ' 8.0.6001.18702 gives True and 8.0.6001.18701 gives False.
                        If requiredVersion.Revision <= .Version.Revision Then
                            OK = True
                        End If
                    End If
                End If
            End If
        End With
        Return OK
    End Function

    ''' <summary>
    ''' 既にインストールされているバージョンを取得する
    ''' </summary>
    ''' <returns>バージョンオブジェクト</returns>
    Private Function getInstalledVersion() As Version
        Dim versionStr As String = CStr(My.Computer.Registry.GetValue(_registryPath, _registryValueName, "0.0.0.0"))
        If String.IsNullOrEmpty(versionStr) OrElse versionStr = "0.0.0.0" Then
            If Not String.IsNullOrEmpty(_registryValueName2) Then
                versionStr = CStr(My.Computer.Registry.GetValue(_registryPath, _registryValueName2, "0.0.0.0"))
            End If
        End If
        ' A missing key (Nothing) or an empty value reads as version 0.0.0.0.
        If String.IsNullOrEmpty(versionStr) Then versionStr = "0.0.0.0"
        versionStr = versionStr.Replace(","c, "."c)
        ' The Version constructor accepts two to four numeric parts; a registry value of any other
        ' shape makes it throw here.
        Dim version As Version = New Version(versionStr)
        Return version
    End Function
End Class
