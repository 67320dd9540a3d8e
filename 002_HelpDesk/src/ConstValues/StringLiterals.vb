' Supplies named text strings from an embedded resource set, with one shared read-only property
' per resource key. Every property getter looks its key up through a single lazily created
' ResourceManager and passes the shared culture field. Setting Culture therefore changes the
' language of every later lookup. The only shared state is the manager and the culture, and the
' manager is built on first access, so callers need no particular call order.
Imports System.Resources

Namespace ConstValues
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0")> _
    Friend Class StringLiterals

        ''' <summary>
        ''' Cached manager that stays Nothing until the ResourceManager property is first read, then
        ''' is reused for every string lookup.
        ''' </summary>
        Private Shared resourceMan As Global.System.Resources.ResourceManager

        ''' <summary>
        ''' Culture passed to every GetString call; while it is Nothing, the ResourceManager
        ''' resolves strings using the current thread's UI culture.
        ''' </summary>
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend Sub New()
            MyBase.New()
        End Sub

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                ' Builds the manager only on first use; ReferenceEquals tests for Nothing without
                ' invoking any equality overload.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' This base name must match the embedded .resources name in this class's own
                    ' assembly, otherwise the lookups throw MissingManifestResourceException.
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("HelpDesk.StringLiterals", GetType(StringLiterals).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        ''' <summary>
        ''' Each getter does a fresh lookup by its key name, and a key absent from the resources
        ''' yields Nothing rather than an exception.
        ''' </summary>
        Friend Shared ReadOnly Property CPU_DETAIL() As String
            Get
                ' Reads the culture field directly, which holds the same value the Culture
                ' property returns.
                Return ResourceManager.GetString("CPU_DETAIL", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DESC_IS_IN_ADMIN_ROLE() As String
            Get
                Return ResourceManager.GetString("DESC_IS_IN_ADMIN_ROLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DESC_IS_NOT_IN_ADMIN_ROLE() As String
            Get
                Return ResourceManager.GetString("DESC_IS_NOT_IN_ADMIN_ROLE", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DETAIL_HDD_NG() As String
            Get
                Return ResourceManager.GetString("DETAIL_HDD_NG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DETAIL_HDD_OK() As String
            Get
                Return ResourceManager.GetString("DETAIL_HDD_OK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DETAIL_IE_NG() As String
            Get
                Return ResourceManager.GetString("DETAIL_IE_NG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DETAIL_IE_OK() As String
            Get
                Return ResourceManager.GetString("DETAIL_IE_OK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DETAIL_MEM_NG() As String
            Get
                Return ResourceManager.GetString("DETAIL_MEM_NG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DETAIL_MEM_OK() As String
            Get
                Return ResourceManager.GetString("DETAIL_MEM_OK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DETAIL_OS_NG_NOT_XP() As String
            Get
                Return ResourceManager.GetString("DETAIL_OS_NG_NOT_XP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DETAIL_OS_NG_XP() As String
            Get
                Return ResourceManager.GetString("DETAIL_OS_NG_XP", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DETAIL_OS_OK() As String
            Get
                Return ResourceManager.GetString("DETAIL_OS_OK", resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The summary properties follow the same pattern as the detail ones above, and only the
        ''' key string passed to GetString differs.
        ''' </summary>
        Friend Shared ReadOnly Property SUMMARY_DESC_NG() As String
            Get
                Return ResourceManager.GetString("SUMMARY_DESC_NG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SUMMARY_DESC_OK() As String
            Get
                Return ResourceManager.GetString("SUMMARY_DESC_OK", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SUMMARY_NG() As String
            Get
                Return ResourceManager.GetString("SUMMARY_NG", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SUMMARY_OK() As String
            Get
                Return ResourceManager.GetString("SUMMARY_OK", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
