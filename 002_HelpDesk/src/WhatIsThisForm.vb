''' <summary>
''' The explanation AboutLinkLabel shows: the term as the caption, its description as read-only text.
''' </summary>
Public Class WhatIsThisForm
    Inherits Form

    Friend ReadOnly descriptionText As New TextBox
    Private ReadOnly closeButton As New Button

    ''' <summary>
    ''' The term becomes the window caption. The description is shown unchanged in the text box.
    ''' </summary>
    Public Sub New(ByVal term As String, ByVal description As String)
        Me.Text = term
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(420, 230)

        With descriptionText
            ' Multiline has to be set for WordWrap and the vertical scroll bar to take effect.
            ' ReadOnly still lets the user select and copy the text.
            .Multiline = True
            .ReadOnly = True
            .WordWrap = True
            .ScrollBars = ScrollBars.Vertical
            .Text = description
            .SetBounds(12, 12, 396, 170)
        End With
        closeButton.Text = "閉じる"
        closeButton.DialogResult = DialogResult.OK
        closeButton.SetBounds(333, 195, 75, 23)

        Me.Controls.AddRange(New Control() {descriptionText, closeButton})
        ' Setting closeButton as both AcceptButton and CancelButton means Enter and Esc both close
        ' the dialog with DialogResult.OK.
        Me.AcceptButton = closeButton
        Me.CancelButton = closeButton
    End Sub
End Class
