''' <summary>
''' Builds a plain-text listing of browser add-ons from the registry and always returns True. Three
''' passes append to outStatusStr: each CLSID under Ext\Settings with its Flags state and name, each
''' Internet Explorer extension with its button or menu text, and each Activities entry grouped
''' under its title. Subkeys are enumerated through RegistryAgent, so a key that cannot be opened
''' adds no lines.
''' </summary>
Public Class ListBrowserAddOn
    Private REG_SUBKEY_EXT_SETTING As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Ext\Settings\"
    Private REG_SUBKEY_IE_EXTENSIONS As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Internet Explorer\Extensions\"
    Private REG_SUBKEY_IE_ACTIVITIES As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings\Activities\"
    Private REG_SUBKEY_EXT_PREAPPROVED As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Ext\PreApproved\"
    Private REG_SUBKEY_EXT_STATS As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Ext\Stats\"
    ''' <summary>
    ''' Each {0} takes a subkey name exactly as enumerated, with nothing added or stripped.
    ''' </summary>
    Private REG_SUBKEY_FORMAT_CLSID As String = "HKEY_CLASSES_ROOT\CLSID\{0}\"
    Private REG_SUBKEY_FORMAT_PROGID As String = "HKEY_CLASSES_ROOT\CLSID\{0}\ProgID"
    Private REG_SUBKEY_FORMAT_IE_EXTENSIONS As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Internet Explorer\Extensions\{0}"
    Private REG_SUBKEY_FORMAT_EXT_SETTING As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Ext\Settings\{0}\"

    Public Function GetStatus(ByRef outStatusStr As String) As Boolean
        Dim clsid As String
        Dim flag As Integer
        For Each clsid In RegistryAgent.GetSubKeyNames(REG_SUBKEY_EXT_SETTING)
            outStatusStr &= clsid
            flag = RegistryAgent.GetRegValInt(String.Format(REG_SUBKEY_FORMAT_EXT_SETTING, clsid), "Flags")
            ' Only a Flags value of exactly 1 is listed as disabled; a missing value reads as 0
            ' and is listed as enabled.
            If flag = 1 Then
                outStatusStr &= "□無効□ "
            Else
                outStatusStr &= "■有効■ "
            End If
            Dim classid As String
            classid = RegistryAgent.GetRegValDefault(String.Format(REG_SUBKEY_FORMAT_CLSID, clsid))
            ' When the CLSID key has no default value, the default of its ProgID subkey is shown
            ' with a [ProgID] prefix; if that is missing too, only the prefix appears.
            If String.IsNullOrEmpty(classid) = True Then
                classid = "[ProgID]" & RegistryAgent.GetRegValDefault(String.Format(REG_SUBKEY_FORMAT_PROGID, clsid))
            End If
            outStatusStr &= classid
            outStatusStr &= System.Environment.NewLine
        Next
        outStatusStr &= "------------[ブラウザ拡張]-------------" & System.Environment.NewLine
        Dim extensionName As String
        Dim titleKey As String
        Dim extensionKey As String
        For Each ietitle As String In RegistryAgent.GetSubKeyNames(REG_SUBKEY_IE_EXTENSIONS)
            outStatusStr &= ietitle & " "
            extensionKey = String.Format(REG_SUBKEY_FORMAT_IE_EXTENSIONS, ietitle)
            ' MenuText is used when ButtonText is missing or empty.
            extensionName = RegistryAgent.GetRegValString(extensionKey, "ButtonText")
            If String.IsNullOrEmpty(extensionName) = True Then
                extensionName = RegistryAgent.GetRegValString(extensionKey, "MenuText")
            End If
            outStatusStr &= extensionName & System.Environment.NewLine
        Next
        For Each title As String In RegistryAgent.GetSubKeyNames(REG_SUBKEY_IE_ACTIVITIES)
            titleKey = REG_SUBKEY_IE_ACTIVITIES & title & "\"
            Dim titleWidth As Integer = 12
            For Each name As String In RegistryAgent.GetSubKeyNames(titleKey)
                Dim fullRegKey As String = titleKey & name & "\"

                Dim deleted As Integer = RegistryAgent.GetRegValInt(fullRegKey, "Deleted")
                Dim enabled As Integer = RegistryAgent.GetRegValInt(fullRegKey, "Enabled")

                ' Pads by display width, since Shift_JIS counts full-width characters as two
                ' bytes. Example: a title of four full-width characters counts 8 bytes and is
                ' padded to PadRight(12 - (8 - 4)) = 8 characters, filling 12 single-width
                ' columns. Titles of 12 bytes or more are not padded.
                Dim leng As Integer = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(title)
                If leng < titleWidth Then
                    outStatusStr &= "[" & title.PadRight(titleWidth - (leng - title.Length), " "c) & "]"
                Else
                    outStatusStr &= "[" & title & "]"
                End If

                ' Deleted = 1 takes precedence and shows as not allowed. Otherwise only Enabled =
                ' 0 shows as disabled, and a missing Enabled also reads as 0.
                If deleted = 1 Then
                    outStatusStr &= "□不可□ "
                Else
                    If enabled = 0 Then
                        outStatusStr &= "□無効□ "
                    Else
                        outStatusStr &= "■有効■ "
                    End If
                End If
                outStatusStr &= name & System.Environment.NewLine
            Next
        Next
        Return True
    End Function


End Class
