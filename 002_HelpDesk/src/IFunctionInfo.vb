''' <summary>
''' Describes one function: its display texts, whether it needs admin rights, and its implementing
''' type.
''' </summary>
Public Interface IFunctionInfo
    ReadOnly Property Title() As String
    ReadOnly Property Summary() As String
    ReadOnly Property Description() As String
    Property IsAdminNeeded() As Boolean
    ReadOnly Property ClassType() As System.Type

End Interface
