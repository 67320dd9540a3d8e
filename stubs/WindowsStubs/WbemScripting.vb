' Stand-in for the WbemScripting COM library (WMI scripting), which does not exist here.
' Only the Win32_OperatingSystem query and its OSArchitecture property are served, from this machine.
Namespace Global.WbemScripting

    Public Enum WbemQueryFlagEnum
        wbemQueryFlagReturnImmediately = 16
    End Enum

    Public Interface SWbemLocator
        Function ConnectServer(ByVal strServer As String, ByVal strNamespace As String, ByVal strUser As String,
                               ByVal strPassword As String, ByVal strLocale As String, ByVal strAuthority As String,
                               ByVal iSecurityFlags As Integer, ByVal objWbemNamedValueSet As Object) As SWbemServices
    End Interface

    Public Class SWbemLocatorClass
        Implements SWbemLocator

        Public Function ConnectServer(ByVal strServer As String, ByVal strNamespace As String, ByVal strUser As String,
                                      ByVal strPassword As String, ByVal strLocale As String, ByVal strAuthority As String,
                                      ByVal iSecurityFlags As Integer, ByVal objWbemNamedValueSet As Object) As SWbemServices Implements SWbemLocator.ConnectServer
            ' Every argument is ignored: no server or namespace is contacted and no credentials
            ' are checked, unlike SWbemLocator.ConnectServer.
            Return New SWbemServices()
        End Function
    End Class

    Public Class SWbemServices
        Public Function ExecQuery(ByVal strQuery As String, ByVal strQueryLanguage As String, ByVal iFlags As Integer) As SWbemObjectSet
            ' Any other query throws ArgumentException here, whereas WMI would run any valid WQL
            ' query. iFlags and strQueryLanguage are ignored.
            If strQuery.Trim().ToLowerInvariant() <> "select * from win32_operatingsystem" Then
                Throw New ArgumentException("Unsupported query: " & strQuery)
            End If
            Dim props As New SWbemPropertySet()
            props.Add("OSArchitecture", If(Environment.Is64BitOperatingSystem, "64 ビット", "32 ビット"))
            Return New SWbemObjectSet(New SWbemObject(props))
        End Function
    End Class

    Public Class SWbemObjectSet
        Implements IEnumerable

        Private ReadOnly _items As List(Of SWbemObject)

        Friend Sub New(ByVal ParamArray items() As SWbemObject)
            _items = New List(Of SWbemObject)(items)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class SWbemObject
        Private ReadOnly _props As SWbemPropertySet

        Friend Sub New(ByVal props As SWbemPropertySet)
            _props = props
        End Sub

        Public ReadOnly Property Properties_ As SWbemPropertySet
            Get
                Return _props
            End Get
        End Property
    End Class

    Public Class SWbemPropertySet
        Private ReadOnly _props As New Dictionary(Of String, SWbemProperty)(StringComparer.OrdinalIgnoreCase)

        Friend Sub Add(ByVal name As String, ByVal value As Object)
            _props(name) = New SWbemProperty(value)
        End Sub

        ' Nothing for a property the object does not have.
        Public Function Item(ByVal strName As String, ByVal iFlags As Integer) As SWbemProperty
            Dim prop As SWbemProperty = Nothing
            ' WMI scripting raises a not-found error for an unknown property name, where this stub
            ' returns Nothing.
            _props.TryGetValue(strName, prop)
            Return prop
        End Function
    End Class

    Public Class SWbemProperty
        Private ReadOnly _value As Object

        Friend Sub New(ByVal value As Object)
            _value = value
        End Sub

        Public ReadOnly Property Value As Object
            Get
                Return _value
            End Get
        End Property
    End Class

End Namespace
