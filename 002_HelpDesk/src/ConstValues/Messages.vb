Imports System.Resources

Namespace ConstValues
    ''' <summary>
    ''' Strongly typed wrapper over the HelpDesk.Messages resources, generated from the .resx file
    ''' by StronglyTypedResourceBuilder. Regenerating the file overwrites hand edits, so new or
    ''' changed strings belong in the .resx. DebuggerNonUserCode makes the debugger step over these
    ''' members.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class Messages

        ''' <summary>
        ''' Cached lookup object, created on the first read of ResourceManager and reused by every
        ''' later property read.
        ''' </summary>
        Private Shared resourceMan As Global.System.Resources.ResourceManager

        ''' <summary>
        ''' Culture passed to every lookup in this class. While it is Nothing, ResourceManager
        ''' resolves strings against the calling thread's CurrentUICulture.
        ''' </summary>
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        ''' <summary>
        ''' All members are Shared and nothing creates an instance; the attribute silences the
        ''' analysis warning about this uncalled constructor.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend Sub New()
            ' Every field of the class is Shared, so an instance made through this constructor
            ' holds no state of its own. Any lookup made through it uses the same cached manager
            ' and culture as every other caller.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Hidden from the default member lists of editors that honour EditorBrowsable. It exposes
        ''' the shared manager so that callers can look up keys that have no property here, for
        ''' example ResourceManager.GetString(name, Culture). Every message property below reads
        ''' through this getter, so whichever property is read first in the process builds the
        ''' manager.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' Built lazily on first access. Later reads return the same instance, so the
                ' embedded resource set is located once and then reused.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' The base name must equal the root namespace plus the .resx name. If no
                    ' embedded resource matches it, every GetString call throws
                    ' MissingManifestResourceException. Satellite assemblies for other languages
                    ' are looked up relative to this assembly.
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("HelpDesk.Messages", GetType(Messages).Assembly)
                    ' The new manager is built in a local and then published to the field. The
                    ' test and the assignment run without a lock, so two threads reading together
                    ' for the first time may each build a manager, and the later write is the one
                    ' kept. Both instances point at the same base name and assembly, so either one
                    ' resolves the same strings.
                    resourceMan = temp
                End If
                ' After the first read this field is never reset anywhere in the class, so every
                ' later call returns that same instance.
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' Because the backing field is Shared, setting this changes the language of every later
        ''' message read on every thread, not just the calling one. For example, after Culture is
        ''' set to fr-FR, I_INSTALL_DONE returns the fr-FR or fr satellite text if one exists, and
        ''' the neutral text otherwise. Setting it back to Nothing returns lookups to each thread's
        ''' CurrentUICulture.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                ' Returns only what was stored, which is Nothing until a setter call. It never
                ' reports the thread's CurrentUICulture that lookups use while the field is empty.
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                ' The value is stored without any check and takes effect on the next property
                ' read. Strings already returned and shown keep the language they were looked up
                ' in.
                resourceCulture = value
            End Set
        End Property

        ''' <summary>
        ''' Every property below follows one pattern. The key string must equal the .resx entry name
        ''' exactly, because lookups are case-sensitive unless IgnoreCase is set on the manager. If
        ''' a culture-specific satellite lacks the key, the lookup falls back to the neutral
        ''' resources. If the key is missing everywhere, the property returns Nothing rather than
        ''' throwing, so callers that show or format the text must cope with Nothing.
        ''' </summary>
        Friend Shared ReadOnly Property I_ALLOW_POPUP_DONE() As String
            Get
                ' GetString throws InvalidOperationException if the entry under this key is not a
                ' string.
                Return ResourceManager.GetString("I_ALLOW_POPUP_DONE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_APP_AUTHED_ON_WIN_FW() As String
            Get
                ' Each read runs a new GetString call, and this class keeps no copy of the text.
                ' Two reads separated by a change to Culture can therefore return different
                ' languages. ResourceManager itself keeps loaded resource sets per culture, so
                ' repeat reads do not reload the assembly resources.
                Return ResourceManager.GetString("I_APP_AUTHED_ON_WIN_FW", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_CHECK_RESULT_COPIED() As String
            Get
                Return ResourceManager.GetString("I_CHECK_RESULT_COPIED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_CLEAN_UP_DONE() As String
            Get
                Return ResourceManager.GetString("I_CLEAN_UP_DONE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_COMMON_SETTINGS_DONE() As String
            Get
                Return ResourceManager.GetString("I_COMMON_SETTINGS_DONE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_DOWNLOAD_RESETDRM() As String
            Get
                ' The key literal is separate from the property name. Renaming only the property
                ' still finds the entry, but callers of the old name must change with it.
                Return ResourceManager.GetString("I_DOWNLOAD_RESETDRM", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_GENERAL_SETUP_DONE() As String
            Get
                Return ResourceManager.GetString("I_GENERAL_SETUP_DONE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_INSTALL_DONE() As String
            Get
                Return ResourceManager.GetString("I_INSTALL_DONE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_IS_NOT_ADMIN() As String
            Get
                ' Fallback trace with Culture left as Nothing and CurrentUICulture set to fr-CA:
                ' the manager tries fr-CA, then fr, then the neutral resources embedded in this
                ' assembly. It returns the first entry found under this key.
                Return ResourceManager.GetString("I_IS_NOT_ADMIN", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OPEN_CREATE_ACCOUNT() As String
            Get
                Return ResourceManager.GetString("I_OPEN_CREATE_ACCOUNT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OPEN_DL_PAGE() As String
            Get
                Return ResourceManager.GetString("I_OPEN_DL_PAGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OPEN_FIXIT_PAGE() As String
            Get
                Return ResourceManager.GetString("I_OPEN_FIXIT_PAGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OPEN_IERESET_PAGE() As String
            Get
                Return ResourceManager.GetString("I_OPEN_IERESET_PAGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OPEN_LIC_PUBLISH_PAGE() As String
            Get
                Return ResourceManager.GetString("I_OPEN_LIC_PUBLISH_PAGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OPEN_SEC_UPGRADE() As String
            Get
                Return ResourceManager.GetString("I_OPEN_SEC_UPGRADE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OPEN_SECSOFT_TB_SET() As String
            Get
                ' The key literal is not trimmed or normalised before the lookup. A trailing space
                ' or a case change in either the literal or the .resx name means the two no longer
                ' match.
                Return ResourceManager.GetString("I_OPEN_SECSOFT_TB_SET", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OPEN_SPEEDTEST_PAGE() As String
            Get
                Return ResourceManager.GetString("I_OPEN_SPEEDTEST_PAGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OPEN_WIN_UPDATE() As String
            Get
                Return ResourceManager.GetString("I_OPEN_WIN_UPDATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OPEN_WMP_TEST_PAGE() As String
            Get
                Return ResourceManager.GetString("I_OPEN_WMP_TEST_PAGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OPEN_WMP_UPGRADE() As String
            Get
                Return ResourceManager.GetString("I_OPEN_WMP_UPGRADE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OPEN_XPWMP_REINSTALL() As String
            Get
                Return ResourceManager.GetString("I_OPEN_XPWMP_REINSTALL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_OTHER_TROUBLESHOOT_RUNNING() As String
            Get
                Return ResourceManager.GetString("I_OTHER_TROUBLESHOOT_RUNNING", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_PROCESS_DONE() As String
            Get
                ' The entry's text is returned exactly as stored. Any placeholders it contains are
                ' left for the caller to fill, since this class does no formatting.
                Return ResourceManager.GetString("I_PROCESS_DONE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_PROTECT_MODE_IMPLEMENTED() As String
            Get
                Return ResourceManager.GetString("I_PROTECT_MODE_IMPLEMENTED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_R_TEXT_NOT_INSTALLED() As String
            Get
                Return ResourceManager.GetString("I_R_TEXT_NOT_INSTALLED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_RECHECK_DONE() As String
            Get
                Return ResourceManager.GetString("I_RECHECK_DONE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_RELAUNCH_APP() As String
            Get
                Return ResourceManager.GetString("I_RELAUNCH_APP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_TRUSTED_SITES_ADDED() As String
            Get
                ' An entry whose value is blank in the .resx comes back as an empty string, not
                ' Nothing. A caller that must tell a missing key from a blank one has to test for
                ' Nothing separately.
                Return ResourceManager.GetString("I_TRUSTED_SITES_ADDED", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_UNINSTALL_DONE() As String
            Get
                Return ResourceManager.GetString("I_UNINSTALL_DONE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property I_VOD_SAMPLE_PLAY() As String
            Get
                Return ResourceManager.GetString("I_VOD_SAMPLE_PLAY", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The generator writes properties in alphabetical order of key, so position in this file
        ''' carries no meaning.
        ''' </summary>
        Friend Shared ReadOnly Property Q_APP_EXIT() As String
            Get
                ' Reading this property first, before any I_ property, works the same way, because
                ' the getter it calls builds the manager on demand. No property here depends on
                ' another having been read first.
                Return ResourceManager.GetString("Q_APP_EXIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_COMMON_SETTINGS() As String
            Get
                Return ResourceManager.GetString("Q_COMMON_SETTINGS", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_GENERAL_SETUP() As String
            Get
                Return ResourceManager.GetString("Q_GENERAL_SETUP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_GO_HELPDESK() As String
            Get
                Return ResourceManager.GetString("Q_GO_HELPDESK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_NEED_ADMIN_INIT() As String
            Get
                ' If Culture has been set to CultureInfo.InvariantCulture, this lookup skips every
                ' satellite and reads only the neutral resources. The fallback chain then starts
                ' at its last step.
                Return ResourceManager.GetString("Q_NEED_ADMIN_INIT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_OVERWRITE_RTEXT() As String
            Get
                Return ResourceManager.GetString("Q_OVERWRITE_RTEXT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_ADOBE_READER_DL() As String
            Get
                Return ResourceManager.GetString("Q_RUN_ADOBE_READER_DL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_ALLOW_POPUP() As String
            Get
                Return ResourceManager.GetString("Q_RUN_ALLOW_POPUP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_CACHE_CLEAR() As String
            Get
                ' The culture argument is read from the shared field at the moment of the call. A
                ' Culture change made by another thread just before this line takes effect here.
                Return ResourceManager.GetString("Q_RUN_CACHE_CLEAR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_CREATE_ACCOUNT_LINK() As String
            Get
                Return ResourceManager.GetString("Q_RUN_CREATE_ACCOUNT_LINK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_DISABLE_ACTIVEX_FILTER() As String
            Get
                Return ResourceManager.GetString("Q_RUN_DISABLE_ACTIVEX_FILTER", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_DRM_CLEAR() As String
            Get
                Return ResourceManager.GetString("Q_RUN_DRM_CLEAR", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_DRM_MOVE() As String
            Get
                Return ResourceManager.GetString("Q_RUN_DRM_MOVE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_FIXIT_LINK() As String
            Get
                Return ResourceManager.GetString("Q_RUN_FIXIT_LINK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_FLASH_PLAYER_DL() As String
            Get
                Return ResourceManager.GetString("Q_RUN_FLASH_PLAYER_DL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_FW_AUTH_APP() As String
            Get
                Return ResourceManager.GetString("Q_RUN_FW_AUTH_APP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_IERESET_LINK() As String
            Get
                Return ResourceManager.GetString("Q_RUN_IERESET_LINK", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Same lookup pattern as every other property. Its result depends only on the key, the
        ''' current Culture value and the embedded resources, not on any other state in the program.
        ''' </summary>
        Friend Shared ReadOnly Property Q_RUN_INSTALL_R_TEXT() As String
            Get
                Return ResourceManager.GetString("Q_RUN_INSTALL_R_TEXT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_NET_SPEED_TEST() As String
            Get
                Return ResourceManager.GetString("Q_RUN_NET_SPEED_TEST", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_PREREQUISITE() As String
            Get
                Return ResourceManager.GetString("Q_RUN_PREREQUISITE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_RECHECK() As String
            Get
                Return ResourceManager.GetString("Q_RUN_RECHECK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_RESETDRM_LINK() As String
            Get
                ' The lookup names a single key, so the text of other entries never affects what
                ' this property returns.
                Return ResourceManager.GetString("Q_RUN_RESETDRM_LINK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_SEC_UPGRADE() As String
            Get
                Return ResourceManager.GetString("Q_RUN_SEC_UPGRADE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_SECSOFT_TB_SET() As String
            Get
                Return ResourceManager.GetString("Q_RUN_SECSOFT_TB_SET", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_SET_BROWSER_ADDON() As String
            Get
                Return ResourceManager.GetString("Q_RUN_SET_BROWSER_ADDON", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The property name and key string both mirror the .resx entry as it is spelled there.
        ''' Changing only the key string here makes the lookup return Nothing.
        ''' </summary>
        Friend Shared ReadOnly Property Q_RUN_SET_BROWSER_COMPATI() As String
            Get
                Return ResourceManager.GetString("Q_RUN_SET_BROWSER_COMPATI", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_SET_BROWSER_LANGUAGE() As String
            Get
                Return ResourceManager.GetString("Q_RUN_SET_BROWSER_LANGUAGE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_SET_ENCODE_AUTODETECT() As String
            Get
                ' Whatever the manager returns for this key is returned unchanged.
                Return ResourceManager.GetString("Q_RUN_SET_ENCODE_AUTODETECT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_SET_WMP_ASSOCIATION() As String
            Get
                Return ResourceManager.GetString("Q_RUN_SET_WMP_ASSOCIATION", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_SHOW_T_SHOOT_LIST() As String
            Get
                Return ResourceManager.GetString("Q_RUN_SHOW_T_SHOOT_LIST", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The key keeps the spelling of the .resx entry. Renaming the entry in the .resx and
        ''' regenerating changes this property's name too, so every caller must be updated with it.
        ''' </summary>
        Friend Shared ReadOnly Property Q_RUN_STOP_WMP_SHARING_SRVICE() As String
            Get
                Return ResourceManager.GetString("Q_RUN_STOP_WMP_SHARING_SRVICE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_TRUST_SITES() As String
            Get
                ' Text returned here is a plain string owned by the caller. Changing Culture later
                ' does not alter strings already handed out.
                Return ResourceManager.GetString("Q_RUN_TRUST_SITES", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_UNINSTALL_R_TEXT() As String
            Get
                Return ResourceManager.GetString("Q_RUN_UNINSTALL_R_TEXT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_URL_SHORTCUT() As String
            Get
                Return ResourceManager.GetString("Q_RUN_URL_SHORTCUT", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_VOD_TEST() As String
            Get
                ' If the HelpDesk.Messages resource set cannot be found for any culture in the
                ' chain, this call throws MissingManifestResourceException. That exception comes
                ' from GetString, not from the earlier construction of the manager.
                Return ResourceManager.GetString("Q_RUN_VOD_TEST", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_WIN_UPDATE() As String
            Get
                Return ResourceManager.GetString("Q_RUN_WIN_UPDATE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_WMP_PLAY_SAMPLE() As String
            Get
                Return ResourceManager.GetString("Q_RUN_WMP_PLAY_SAMPLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_WMP_TEST() As String
            Get
                Return ResourceManager.GetString("Q_RUN_WMP_TEST", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_WMP_UPGRADE() As String
            Get
                ' A failed lookup is not remembered. The next read of this property asks the
                ' manager again with whatever Culture is current at that moment.
                Return ResourceManager.GetString("Q_RUN_WMP_UPGRADE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_RUN_XPWMP_REINSTALL() As String
            Get
                Return ResourceManager.GetString("Q_RUN_XPWMP_REINSTALL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Q_WMP_PLAY_SAMPLE_RESULT() As String
            Get
                ' The last generated property. A new entry added to the .resx only gains a
                ' property like these once the file is regenerated, and until then it can be read
                ' through ResourceManager.GetString with its key.
                Return ResourceManager.GetString("Q_WMP_PLAY_SAMPLE_RESULT", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
