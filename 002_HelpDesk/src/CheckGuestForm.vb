''' <summary>
''' Declares the form class; this declaration adds no members or behaviour.
''' </summary>
Public Class CheckGuestForm
End Class
