''' <summary>
''' バージョン情報: the program's title and version, from the assembly through My.Application.Info.
''' </summary>
Public Class VersionForm
    Inherits Form

    Friend ReadOnly titleLabel As New Label
    Friend ReadOnly versionLabel As New Label
    Private ReadOnly okButton As New Button

    Public Sub New()
        Me.Text = "バージョン情報"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(300, 110)

        titleLabel.Text = My.Application.Info.Title
        titleLabel.SetBounds(12, 12, 276, 20)
        versionLabel.Text = "ver" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        versionLabel.SetBounds(12, 38, 276, 20)
        okButton.Text = "OK"
        ' When the form is opened with ShowDialog, this closes it and returns DialogResult.OK.
        ' AcceptButton also lets the Enter key press it.
        okButton.DialogResult = DialogResult.OK
        okButton.SetBounds(213, 75, 75, 23)

        Me.Controls.AddRange(New Control() {titleLabel, versionLabel, okButton})
        Me.AcceptButton = okButton
    End Sub
End Class
