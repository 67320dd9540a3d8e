' Stand-in for System.Management (WMI), which throws NotImplementedException under Mono.
' Win32_Processor and Win32_ComputerSystem are read from this machine's /proc and /sys files.
Namespace Global.System.Management

    Public Class ManagementClass
        Implements IDisposable

        Private ReadOnly _path As String

        Public Sub New(ByVal path As String)
            _path = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim props As New Dictionary(Of String, Object)
            Select Case _path
                Case "Win32_Processor"
                    props("Name") = processorName()
                Case "Win32_ComputerSystem"
                    props("Manufacturer") = readText("/sys/class/dmi/id/sys_vendor")
                    props("Model") = readText("/sys/class/dmi/id/product_name")
                Case Else
                    ' An unknown class throws ArgumentException in this stub, whereas
                    ' System.Management throws a ManagementException.
                    Throw New ArgumentException("Not found: " & _path)
            End Select
            ' This always returns one instance. Real WMI returns one Win32_Processor instance per
            ' processor.
            Return New ManagementObjectCollection(New ManagementObject(props))
        End Function

        ' The "model name" line of /proc/cpuinfo, or else the first line that names the processor.
        Private Shared Function processorName() As String
            Dim other As String = Nothing
            For Each line As String In File.ReadAllLines("/proc/cpuinfo")
                Dim pos As Integer = line.IndexOf(":"c)
                If pos < 0 Then Continue For
                Dim key As String = line.Substring(0, pos).Trim()
                Dim value As String = line.Substring(pos + 1).Trim()
                If key = "model name" AndAlso value <> "" Then Return value
                If other Is Nothing AndAlso value <> "" AndAlso
                   (key = "Hardware" OrElse key = "cpu model" OrElse key = "Processor" OrElse key = "cpu" OrElse key = "uarch") Then
                    other = value
                End If
            Next
            Return If(other, "")
        End Function

        Private Shared Function readText(ByVal path As String) As String
            If Not File.Exists(path) Then Return ""
            Try
                Return File.ReadAllText(path).Trim()
            Catch ex As IOException
                Return ""
            Catch ex As UnauthorizedAccessException
                Return ""
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable, IDisposable

        Private ReadOnly _items As List(Of ManagementObject)

        Friend Sub New(ByVal ParamArray items() As ManagementObject)
            _items = New List(Of ManagementObject)(items)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObject
        Implements IDisposable

        Private ReadOnly _props As Dictionary(Of String, Object)

        Friend Sub New(ByVal props As Dictionary(Of String, Object))
            _props = props
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                ' Asking for a property that is not in the dictionary throws KeyNotFoundException,
                ' whereas System.Management throws a ManagementException.
                Return _props(propertyName)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
