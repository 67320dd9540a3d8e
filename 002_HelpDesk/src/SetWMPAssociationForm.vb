''' <summary>
''' Declares no execute override, so running keeps the base behavior.
''' </summary>
Friend Class SetWMPAssociationForm

End Class
