Public Class FWAuthorization
	Private Const FW_AUTH_APP_PROG_ID As String = "HNetCfg.FwAuthorizedApplication"
	Private Const FW_MANAGER_PROG_ID As String = "HNetCfg.FwMgr"
	Private Const REG_FW_AUTHED_APP_LIST As String = "HKEY_LOCAL_MACHINE\SYSTEM\ControlSet001\Services\SharedAccess\Parameters\FirewallPolicy\StandardProfile\AuthorizedApplications\List"

	''' <summary>
	''' 指定のタイトル、実行パスでFW例外登録を行います。
	''' </summary>
	''' <param name="ruleTitle">例外タイトル</param>
	''' <param name="path">例外登録する実行可能ファイルのパス</param>
	Public Sub AuthorizeProgram(ByVal ruleTitle As String, ByVal path As String)
		' 0 is NET_FW_SCOPE_ALL, so the exception applies to every address.
		Const Scope_All_Subnets As Integer = 0
		Const Enabled_TRUE As Boolean = True

		' CreateObject throws when the ProgID is not registered.
		Dim appref As NetFwTypeLib.INetFwAuthorizedApplication = CType(CreateObject(FW_AUTH_APP_PROG_ID), NetFwTypeLib.INetFwAuthorizedApplication)
		With appref
			.ProcessImageFileName = path
			.Name = ruleTitle
			.Scope = Scope_All_Subnets
			.IpVersion = NetFwTypeLib.NET_FW_IP_VERSION_.NET_FW_IP_VERSION_ANY
			.Enabled = Enabled_TRUE
		End With
		Dim fw As NetFwTypeLib.INetFwMgr = CType(CreateObject(FW_MANAGER_PROG_ID), NetFwTypeLib.INetFwMgr)
		' The entry is added only to the profile that is current at call time; other profiles are
		' not touched.
		fw.LocalPolicy.CurrentProfile.AuthorizedApplications.Add(appref)
	End Sub

	''' <summary>
	''' 指定のパスはすでにFW例外登録されているかを返します。
	''' </summary>
	''' <param name="progPath">確認する実行可能モジュールパス</param>
	''' <returns>既に登録されている場合はTrue。されていない場合はFalse。</returns>
	Public Function IsAuthorized(ByVal progPath As String) As Boolean
		Dim ret As Boolean = False
		Dim fw As NetFwTypeLib.INetFwMgr = CType(CreateObject(FW_MANAGER_PROG_ID), NetFwTypeLib.INetFwMgr)
		For Each auth As NetFwTypeLib.INetFwAuthorizedApplication In fw.LocalPolicy.CurrentProfile.AuthorizedApplications
			' Paths match whatever their letter case, as Windows paths do. The loop visits every
			' entry even after a match.
			If String.Equals(auth.ProcessImageFileName, progPath, StringComparison.OrdinalIgnoreCase) Then
				ret = True
			End If
		Next
		Return ret
	End Function
End Class
