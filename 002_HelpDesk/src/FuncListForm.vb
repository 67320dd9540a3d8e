''' <summary>
''' Stacks a caller-supplied array of FunctionInfoBox controls vertically, numbers them from 1 and
''' reports how many there are. The constructor stores the title and the array. Load sizes,
''' positions and numbers each box, then adds them all in one AddRange while layout is suspended.
''' </summary>
Public Class FuncListForm
#Region "定数"
    Private Const START_POS_X As Integer = 8
    Private Const START_POS_Y As Integer = 50
    Private Const MARGIN_HEIGHT As Integer = 8
#End Region

#Region "メンバー変数"
    Private _funcCtrlList As Control()
#End Region
#Region "初期化"
    Public Sub New(ByVal formTitle As String, ByRef funcInfoArray() As FunctionInfoBox)
        MyBase.New()
        Call InitializeComponent()
        If Me.DesignMode = True Then
            Return
        End If
        Me.Text = formTitle
        ' The array is held as Control() so it can be handed straight to Controls.AddRange.
        _funcCtrlList = funcInfoArray
    End Sub
#End Region

    Private Sub FuncListForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Me.DesignMode = True Then
            Return
        End If

        Me.SuspendLayout()
        Dim funcCount As Integer = 0

        Dim func As FunctionInfoBox
        For Each func In _funcCtrlList
            func.Size = New Size(Me.Width - 46, 62)
            ' With the height set to 62, box n (counted from 0) sits at Y = 50 + n*70, so the
            ' third box lands at 190.
            func.Location = New Point(START_POS_X, START_POS_Y + (funcCount * (func.Height + MARGIN_HEIGHT)))
            func.FunctionNo = funcCount + 1
            funcCount += 1
        Next

        'コントロールを追加
        Me.Controls.AddRange(_funcCtrlList)
        Me.ResumeLayout(False)

        Me.expLabel.Text = funcCount.ToString & "個の機能が搭載されています。" _
            & Environment.NewLine _
            & "表示される機能の数が多い時は右側に表示されるバーでスクロールできます。"
    End Sub

    Private Sub closeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeButton.Click
        Me.Close()
    End Sub

End Class
