''' <summary>
''' Shows one function as a group box with a caption, summary label and run button, filled from an
''' IFunctionInfo at construction. The caption is rebuilt whenever Title or FunctionNo changes.
''' Clicking the button creates the stored type as a TroubleShootBase and shows it modally.
''' </summary>
Public Class FunctionInfoBox

    'タイトル用external
    Private _title As String
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
            ' The caption is rebuilt on each set, so FunctionNo 3 with Title "X" gives "【3】X".
            refreshText()
        End Set
    End Property

    '機能番号用external
    Private _functionNo As Integer = 0
    Public Property FunctionNo() As Integer
        Get
            Return _functionNo
        End Get
        Set(ByVal value As Integer)
            _functionNo = value
            refreshText()
        End Set
    End Property

    '要約文用external
    Public Property Summary() As String
        Get
            ' There is no backing field; the label text itself holds the summary.
            Return summaryLabel.Text
        End Get
        Set(ByVal value As String)
            summaryLabel.Text = value
        End Set
    End Property

    'ボタンに表示する文字を設定
    Public Property ButtonText() As String
        Get
            Return runButton.Text
        End Get
        Set(ByVal value As String)
            runButton.Text = value
        End Set
    End Property

    Private Sub refreshText()
        groupBox.Text = "【" & CStr(FunctionNo) & "】" & Title
    End Sub
    Private Sub refreshText(ByVal functionNo As Integer, ByVal title As String)
        groupBox.Text = "【" & CStr(functionNo) & "】" & title
    End Sub

    Public Sub New(ByVal funcInfo As IFunctionInfo)

        ' この呼び出しは、コンポーネント デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        _classType = funcInfo.ClassType
        ' FunctionNo is not taken from funcInfo, so the caption reads "【0】" plus the title until
        ' FunctionNo is set.
        Title = funcInfo.Title
        Summary = funcInfo.Summary
        refreshText()

        '管理者権限が必要な機能で管理者権限がなければボタンを押せなくする
        If funcInfo.IsAdminNeeded AndAlso Not LibPosEnv.EnvInfo.Instance.IsAdmin Then
            With runButton
                .Enabled = False
                .Text = "管理者権限が必要です"
            End With
        End If
    End Sub

    Private _classType As Type
    Private Sub runButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles runButton.Click
        ' The type needs a public parameterless constructor and must derive from TroubleShootBase,
        ' or this line throws. Using disposes the form after the dialog closes.
        Using f As TroubleShootBase = CType(Activator.CreateInstance(_classType), TroubleShootBase)
            f.ShowDialog()
        End Using
    End Sub
End Class
