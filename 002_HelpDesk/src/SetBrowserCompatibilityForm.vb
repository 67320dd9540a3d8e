''' <summary>
''' Screen that, once confirmed, applies browser compatibility settings for the sites named in
''' application settings and then reports completion. Load fills _siteList and the list box from the
''' same settings, so execute relies on Load having run first.
''' </summary>
Public Class SetBrowserCompatibilityForm

    Private _siteList As Generic.List(Of String)

    Public Sub New()

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

    End Sub

    Protected Overrides Sub execute()
        MyBase.execute()
        If MessageBox.Show(ConstValues.Messages.Q_RUN_SET_BROWSER_COMPATI, My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Return
        End If

        Dim compatibility As New LibPosEnv.SetBrowserCompatibility
        Dim message As String = String.Empty
        ' The outcome is carried only in message, since no return value is checked and the
        ' completion text always follows.
        compatibility.SetBrowserCompatibilityStatus(_siteList, message)

        MessageBox.Show(message & ConstValues.Messages.I_PROCESS_DONE, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub SetBrowserCompatibilityForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        _siteList = New Generic.List(Of String)
        For Each site As String In My.Settings.BROWSER_COMPATI_SITES
            _siteList.Add(site)
        Next
        siteListBox.Items.AddRange(_siteList.ToArray())
    End Sub
End Class
