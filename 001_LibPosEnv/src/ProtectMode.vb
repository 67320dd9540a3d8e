''' <summary>
''' 保護モード
''' </summary>
Public Class ProtectMode
	Public Function SetProtectModeOn() As Boolean
		Dim info As Object
		Dim ret As Boolean = False
		' The configured DWORD is written, and True returned, only when the value already exists
		' in the key; otherwise nothing is created and False is returned.
		info = My.Computer.Registry.GetValue(My.Settings.REG_TRUSTED_ZONE, My.Settings.REG_IE_PROTECTED_V_NAME, Nothing)
		If Not (IsNothing(info)) Then
			My.Computer.Registry.SetValue(My.Settings.REG_TRUSTED_ZONE, My.Settings.REG_IE_PROTECTED_V_NAME, My.Settings.REG_IE_PROTECTED_VALUE, Microsoft.Win32.RegistryValueKind.DWord)
			ret = True
		End If
		Return (ret)
	End Function
End Class
