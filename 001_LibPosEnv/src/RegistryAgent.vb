''' <summary>
''' Gives the rest of the library registry access through full key paths written as text, such as
''' HKEY_CURRENT_USER\Software\.... Reads go either through Registry.GetValue with a trailing
''' backslash added, or through OpenRegistry, which maps three hive prefixes to an opened
''' RegistryKey. Writes go through setRegValueImpl, and deletions go through deleteSubKey. A missing
''' key comes back as an empty string, 0 or an empty array, and the CLSID helpers try the plain path
''' before the Wow6432Node path.
''' </summary>
Public Class RegistryAgent
	''' <summary>
	''' {0} takes the CLSID string as it stands.
	''' </summary>
	Private Shared REG_ROOT_CLSID_FORMAT As String = "HKEY_CLASSES_ROOT\CLSID\{0}\"
	Private Shared REG_ROOT64_CLSID_FORMAT As String = "HKEY_CLASSES_ROOT\Wow6432Node\CLSID\{0}\"
    ''' <summary>
    ''' レジストリにキーが存在するかを返します。
    ''' </summary>
    ''' <param name="key">[in] レジストリキー</param>
    ''' <returns>存在している場合はTrue。</returns>
    ''' <remarks>存在していてもアクセス権がない場合はFalseを返却します。</remarks>
    Public Shared Function IsExistSubKey(ByVal key As String) As Boolean
        ' The key is opened read-only, and the Using block closes it even though the result is
        ' returned from inside.
        Using subkey As Microsoft.Win32.RegistryKey = OpenRegistry(key, False)
            Return Not (subkey Is Nothing)
        End Using
    End Function
    ''' <summary>指定のCLSIDが存在するかをレジストリから検索する。</summary>
    ''' <param name="clsid">検索対象CLSID文字列</param>
    ''' <returns>存在した場合はTrue。</returns>
    ''' <remarks>32bit版と64bit版両方存在チェックを行う。どちら片方でも存在した場合に、Trueを返す。</remarks>
    Public Shared Function isExistCLSID(ByVal clsid As String) As Boolean
        If IsExistSubKey(String.Format(REG_ROOT_CLSID_FORMAT, clsid)) Then
            Return True
        End If
        If IsExistSubKey(String.Format(REG_ROOT64_CLSID_FORMAT, clsid)) Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>指定のCLSIDの属性を取得する</summary>
    ''' <param name="clsid">対象のCLSID</param>
	''' <param name="name">属性名称</param>
	''' <param name="defval">デフォルト値</param>
    ''' <remarks>32bit版と64bit版両方のキーを検索し、取得出来た値を返す。
    ''' 両方とも属性を取得できなかった場合は、デフォルト値を返却する。
    ''' </remarks>
    Public Shared Function getCLSIDAttributeString(ByVal clsid As String, ByVal name As String, Optional ByVal defval As String = "") As String
        Dim retStr As String = Nothing
        ' Passing Nothing as the default lets a missing value fall through. GetRegValString turns
        ' that into "", and the <> "" test treats it as not found, so an empty stored string also
        ' moves on to the next path.
        retStr = GetRegValString(String.Format(REG_ROOT_CLSID_FORMAT, clsid), name, Nothing)
        If retStr <> "" Then
            Return retStr
        End If
        retStr = GetRegValString(String.Format(REG_ROOT64_CLSID_FORMAT, clsid), name, Nothing)
        If retStr <> "" Then
            Return retStr
        End If
        Return defval
    End Function
	''' <summary>
	''' MIMEタイプが存在するかをチェックする
	''' </summary>
	''' <param name="value">検索対象のMIMEタイプ文字列</param>
	Public Shared Function isExistContentType(ByVal value As String) As Boolean
		Dim retChk As Boolean = False
		If IsExistSubKey(String.Format("HKEY_CLASSES_ROOT\MIME\Database\Content Type\{0}\", value)) Then
			retChk = True
		Else
			retChk = False
		End If
		Return retChk
	End Function
    ''' <summary>
    ''' レジストリから値を取得します。
    ''' </summary>
    ''' <param name="key">[in] レジストリキー</param>
    ''' <param name="name">[in] 値名称</param>
    ''' <param name="defval">[in] デフォルト値</param>
    ''' <returns>取得した値</returns>
    Public Shared Function GetRegValString(ByVal key As String, ByVal name As String, Optional ByVal defval As String = "") As String
        If Not key.EndsWith("\") Then key &= "\"
        ' Registry.GetValue returns Nothing when the key itself is missing and defval when only
        ' the value is missing, so a missing key yields "" whatever defval is.
        Dim val As String = CType(Microsoft.Win32.Registry.GetValue(key, name, defval), String)
        If val Is Nothing Then
            Return ""
        End If
        Return val
    End Function
    ''' <summary>
    ''' レジストリから値を取得します。
    ''' </summary>
    ''' <param name="key">[in] レジストリキー</param>
    ''' <param name="name">[in] 値名称</param>
    ''' <param name="defval">[in] デフォルト値</param>
    ''' <returns>取得した値</returns>
    Public Shared Function GetRegValInt(ByVal key As String, ByVal name As String, Optional ByVal defval As Integer = 0) As Integer
        If Not key.EndsWith("\") Then key &= "\"
        ' A missing key gives Nothing, which CType turns into 0 regardless of defval; a stored
        ' string that is not numeric makes the conversion throw.
        Return CType(Microsoft.Win32.Registry.GetValue(key, name, defval), Integer)
    End Function
    ''' <summary>
    ''' レジストリから値を取得します。
    ''' </summary>
    ''' <param name="key">[in] レジストリキー</param>
    ''' <param name="defval">[in] デフォルト値</param>
    ''' <returns>取得した値</returns>
    Public Shared Function GetRegValDefault(ByVal key As String, Optional ByVal defval As String = "") As String
        ' A Nothing value name makes Registry.GetValue read the key's unnamed default value.
        Return GetRegValString(key, Nothing, defval)
    End Function
    ''' <summary>
    ''' レジストリに含まれる値名称を取得します。
    ''' </summary>
    ''' <param name="key">[in] レジストリキー</param>
    ''' <returns>取得した値名称のリスト</returns>
    ''' <remarks>（デフォルト）を示す値名称は空文字で返されます。</remarks>
    Public Shared Function GetRegNames(ByVal key As String) As String()
        Using subkey As Microsoft.Win32.RegistryKey = OpenRegistry(key, False)
            If subkey Is Nothing Then Return New String() {}
            Return subkey.GetValueNames()
        End Using
    End Function
    ''' <summary>
    ''' レジストリキーへのアクセスを開きます。
    ''' </summary>
    ''' <param name="key">[in] レジストリキー</param>
    ''' <param name="writable">[in] 書込みアクセス有無</param>
    ''' <returns>アクセス用レジストリキー</returns>
    ''' <remarks>キーがない場合や、Administratorsでも書込み権限がないキーの場合はNothingを返却します。</remarks>
    Private Shared Function OpenRegistry(ByVal key As String, ByVal writable As Boolean) As Microsoft.Win32.RegistryKey
        ' The substring lengths are the prefix lengths: HKEY_LOCAL_MACHINE\ has 19 characters and
        ' the other two prefixes have 18, which leaves a path relative to the hive. Prefixes must
        ' match in exact case, and any other hive returns Nothing.
        If key.StartsWith("HKEY_LOCAL_MACHINE\") Then
            Return Microsoft.Win32.Registry.LocalMachine.OpenSubKey(key.Substring(19), writable)
        ElseIf key.StartsWith("HKEY_CLASSES_ROOT\") Then
            Return Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(key.Substring(18), writable)
        ElseIf key.StartsWith("HKEY_CURRENT_USER\") Then
            Return Microsoft.Win32.Registry.CurrentUser.OpenSubKey(key.Substring(18), writable)
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' レジストリのサブキー名称の一覧を取得する。
    ''' </summary>
    ''' <param name="key">レジストリキー文字列</param>
    Public Shared Function GetSubKeyNames(ByVal key As String) As String()
        Using subkey As Microsoft.Win32.RegistryKey = OpenRegistry(key, False)
            If subkey Is Nothing Then
                Return New String() {}
            End If
            Return subkey.GetSubKeyNames()
        End Using
    End Function

    ''' <summary>
    ''' The Integer overload stores a DWORD and the String overload a string value; the argument's
    ''' type picks the kind.
    ''' </summary>
    Public Shared Sub setRegValue(ByVal key As String, ByVal name As String, ByVal val As Integer)
        setRegValueImpl(key, name, val, Microsoft.Win32.RegistryValueKind.DWord)
    End Sub
    Public Shared Sub setRegValue(ByVal key As String, ByVal name As String, ByVal val As String)
        setRegValueImpl(key, name, val, Microsoft.Win32.RegistryValueKind.String)
    End Sub
    Private Shared Sub setRegValueImpl(ByVal key As String, ByVal name As String, ByVal val As Object, ByVal kind As Microsoft.Win32.RegistryValueKind)
        If Not key.EndsWith("\") Then key &= "\"
        ' SetValue creates the key when it does not exist yet.
        My.Computer.Registry.SetValue(key, name, val, kind)
    End Sub
    ''' <summary>
    ''' キーを削除する。
    ''' </summary>
    Public Shared Function deleteSubKey(ByVal parent As String, ByVal subkey As String) As Boolean
        ' The parent is opened writable because DeleteSubKey needs write access to it.
        Dim regkey As Microsoft.Win32.RegistryKey = RegistryAgent.OpenRegistry(parent, True)
        If regkey Is Nothing Then
            '元々存在していなければ、キーは削除済みとする
            Return True
        End If
        Try
            ' DeleteSubKey throws when the subkey is missing or still has subkeys; the message is
            ' shown in a dialog and the method goes on.
            regkey.DeleteSubKey(subkey)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        'キーの存在で戻り値を判断する
        Dim deleted As Boolean = Not regkey.GetSubKeyNames.Contains(subkey)
        regkey.Close()
        Return deleted

    End Function

    ''' <summary>
    ''' レジストリキーを削除する。
    ''' </summary>
    ''' <param name="regkey">削除対象レジストリキー</param>
    ''' <returns>削除出来た際にTrue</returns>
    Public Shared Function deleteRegistryKey(ByVal regkey As String) As Boolean
        If regkey.EndsWith("\") Then
            regkey = regkey.Substring(0, regkey.Length - 1)
        End If
        ' Example: HKEY_CURRENT_USER\Software\A\B\ loses its trailing backslash and splits at the
        ' last backslash into parent HKEY_CURRENT_USER\Software\A and subkey B, so the path needs
        ' at least one backslash.
        Dim lastIndex As Integer = regkey.LastIndexOf("\")
        Dim parent As String = regkey.Substring(0, lastIndex)
        Dim subkey As String = regkey.Substring(lastIndex + 1)
        Return deleteSubKey(parent, subkey)
    End Function
End Class
