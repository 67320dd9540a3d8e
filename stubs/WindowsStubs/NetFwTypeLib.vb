' Stand-in for the Windows Firewall COM library (NetFwTypeLib), which does not exist here.
' The stand-in firewall keeps its authorized programs in the registry list that Windows XP's firewall
' uses (value name: the program's path; data: "path:*:Enabled:name"), so an authorization outlives the run.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Namespace Global.NetFwTypeLib

    Public Enum NET_FW_IP_VERSION_
        NET_FW_IP_VERSION_V4 = 0
        NET_FW_IP_VERSION_V6 = 1
        NET_FW_IP_VERSION_ANY = 2
    End Enum

    Public Interface INetFwAuthorizedApplication
        Property Name As String
        Property ProcessImageFileName As String
        Property IpVersion As NET_FW_IP_VERSION_
        Property Scope As Integer
        Property Enabled As Boolean
    End Interface

    Public Interface INetFwAuthorizedApplications
        Inherits IEnumerable
        Sub Add(ByVal app As INetFwAuthorizedApplication)
    End Interface

    Public Interface INetFwProfile
        ReadOnly Property AuthorizedApplications As INetFwAuthorizedApplications
    End Interface

    Public Interface INetFwPolicy
        ReadOnly Property CurrentProfile As INetFwProfile
    End Interface

    Public Interface INetFwMgr
        ReadOnly Property LocalPolicy As INetFwPolicy
    End Interface

    <ProgId("HNetCfg.FwAuthorizedApplication")>
    Public Class NetFwAuthorizedApplicationClass
        Implements INetFwAuthorizedApplication

        Public Property Name As String Implements INetFwAuthorizedApplication.Name
        Public Property ProcessImageFileName As String Implements INetFwAuthorizedApplication.ProcessImageFileName
        Public Property IpVersion As NET_FW_IP_VERSION_ Implements INetFwAuthorizedApplication.IpVersion
        Public Property Scope As Integer Implements INetFwAuthorizedApplication.Scope
        Public Property Enabled As Boolean Implements INetFwAuthorizedApplication.Enabled
    End Class

    <ProgId("HNetCfg.FwMgr")>
    Public Class NetFwMgrClass
        Implements INetFwMgr, INetFwPolicy, INetFwProfile, INetFwAuthorizedApplications

        Private Const LIST_KEY As String = "SYSTEM\ControlSet001\Services\SharedAccess\Parameters\FirewallPolicy\StandardProfile\AuthorizedApplications\List"

        Public ReadOnly Property LocalPolicy As INetFwPolicy Implements INetFwMgr.LocalPolicy
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property CurrentProfile As INetFwProfile Implements INetFwPolicy.CurrentProfile
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property AuthorizedApplications As INetFwAuthorizedApplications Implements INetFwProfile.AuthorizedApplications
            Get
                Return Me
            End Get
        End Property

        Public Sub Add(ByVal app As INetFwAuthorizedApplication) Implements INetFwAuthorizedApplications.Add
            Using key As RegistryKey = Registry.LocalMachine.CreateSubKey(LIST_KEY)
                ' IpVersion and Scope are not stored, and every entry is written with scope "*".
                ' An entry read back by GetEnumerator therefore has default values for both,
                ' unlike the Windows firewall, which keeps them.
                key.SetValue(app.ProcessImageFileName, String.Join(":", app.ProcessImageFileName, "*",
                             If(app.Enabled, "Enabled", "Disabled"), app.Name))
            End Using
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim apps As New List(Of INetFwAuthorizedApplication)
            Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(LIST_KEY)
                If key IsNot Nothing Then
                    For Each path As String In key.GetValueNames()
                        ' The path may hold a drive letter's colon, so the fields are taken from the end.
                        Dim data As String = CStr(key.GetValue(path)).Substring(path.Length + 1)
                        Dim fields() As String = data.Split(New Char() {":"c}, 3)
                        apps.Add(New NetFwAuthorizedApplicationClass With {
                            .ProcessImageFileName = path, .Enabled = (fields(1) = "Enabled"), .Name = fields(2)})
                    Next
                End If
            End Using
            Return apps.GetEnumerator()
        End Function
    End Class

End Namespace
