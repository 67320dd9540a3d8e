' Stand-in for the Windows Script Host COM library (IWshRuntimeLibrary), which does not exist here.
' A shortcut is saved as a plain text file of "Name=value" lines at the path it was created for.
Namespace Global.IWshRuntimeLibrary

    Public Interface IWshShortcut
        Property TargetPath As String
        Property Arguments As String
        Property WindowStyle As Integer
        Property Description As String
        Property IconLocation As String
        Sub Save()
    End Interface

    Public Interface WshShell
        Function CreateShortcut(ByVal PathLink As String) As Object
    End Interface

    Public Class WshShellClass
        Implements WshShell

        ''' <summary>
        ''' Any path is accepted here. Windows Script Host's CreateShortcut, by contrast, rejects a
        ''' path that does not end in .lnk or .url.
        ''' </summary>
        Public Function CreateShortcut(ByVal PathLink As String) As Object Implements WshShell.CreateShortcut
            Return New WshShortcut(PathLink)
        End Function
    End Class

    Friend Class WshShortcut
        Implements IWshShortcut

        Private ReadOnly _path As String

        Public Sub New(ByVal path As String)
            _path = path
        End Sub

        Public Property TargetPath As String Implements IWshShortcut.TargetPath
        Public Property Arguments As String Implements IWshShortcut.Arguments
        Public Property WindowStyle As Integer Implements IWshShortcut.WindowStyle
        Public Property Description As String Implements IWshShortcut.Description
        Public Property IconLocation As String Implements IWshShortcut.IconLocation

        Public Sub Save() Implements IWshShortcut.Save
            File.WriteAllLines(_path, {
                "TargetPath=" & TargetPath,
                "Arguments=" & Arguments,
                "WindowStyle=" & WindowStyle,
                "Description=" & Description,
                "IconLocation=" & IconLocation})
        End Sub
    End Class

End Namespace
