' Stand-in for Internet Explorer's automation object: FullName is the path of the iexplore.exe
' found on PATH (the stand-in in stubs/bin when started as the README says), or "" if there is none.
Imports System.Runtime.InteropServices

Namespace Global.SHDocVw

    <ProgId("InternetExplorer.Application")>
    Public Class InternetExplorerClass

        Public ReadOnly Property FullName As String
            Get
                For Each dir As String In Environment.GetEnvironmentVariable("PATH").Split(Path.PathSeparator)
                    Dim exe As String = Path.Combine(dir, "iexplore.exe")
                    If File.Exists(exe) Then Return exe
                Next
                Return ""
            End Get
        End Property

        ' No browser runs behind this object, so there is none to end.
        Public Sub Quit()
        End Sub
    End Class

End Namespace
