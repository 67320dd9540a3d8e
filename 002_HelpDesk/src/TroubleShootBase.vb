' Base form for one troubleshooting step: its title, summary and description come from its own
' controls and are exposed through IFunctionInfo. Steps can be chained through ContainerNode in a
' linked list of steps. On load, the close, next and run buttons are set up from the node's
' position and admin requirements, so ContainerNode and IsAdminNeeded must be set before the form
' loads. The run button calls the overridable execute. The next button either raises
' NextButtonPushed or offers to open the inquiry page. Any close raises TroubleShooted.
Imports LibPosEnv

Public Class TroubleShootBase
    Implements IFunctionInfo

    Public Event NextButtonPushed(ByVal sender As TroubleShootBase)
    Public Event TroubleShooted(ByVal sender As TroubleShootBase)

    ''' <summary>
    ''' When true and EnvInfo reports no admin rights, Load disables the run button.
    ''' </summary>
    Private _IsAdminNeeded As Boolean

    Protected Enum TextStyle
        UNDER_LINE
        UNDER_LINE_AND_BOLD
        RED
        RED_AND_BOLD
    End Enum

    Public Property IsAdminNeeded() As Boolean Implements IFunctionInfo.IsAdminNeeded
        Get
            Return Me._IsAdminNeeded
        End Get
        Set(ByVal value As Boolean)
            Me._IsAdminNeeded = value
        End Set
    End Property

    Public ReadOnly Property ClassType() As System.Type Implements IFunctionInfo.ClassType
        Get
            ' Returns the runtime type, so a derived step reports its own class rather than
            ' TroubleShootBase.
            Return Me.GetType
        End Get
    End Property

    ''' <summary>
    ''' 説明取得プロパティ
    ''' </summary>
    ''' <returns>trourbleshoot関数の説明</returns>
    Public ReadOnly Property Description() As System.String Implements IFunctionInfo.Description
        Get
            ' Read from the control each time, so it reflects whatever text the designer or a
            ' subclass placed there.
            Return Me.descriptionText.Text
        End Get
    End Property

    ''' <summary>
    ''' サマリー取得プロパティ
    ''' </summary>
    ''' <returns>trourbleshoot関数の説明</returns>
    Public ReadOnly Property Summary() As System.String Implements IFunctionInfo.Summary
        Get
            Return Me.summaryLabel.Text
        End Get
    End Property

    ''' <summary>
    ''' タイトル取得プロパティ
    ''' </summary>
    ''' <returns>trourbleshoot関数のタイトル</returns>
    Public ReadOnly Property Title() As System.String Implements IFunctionInfo.Title
        Get
            Return Me.titleLabel.Text
        End Get
    End Property

    ''' <summary>
    ''' Nothing means the step is shown alone; otherwise the node's Next decides the next button's
    ''' caption and behaviour.
    ''' </summary>
    Private _containerNode As System.Collections.Generic.LinkedListNode(Of TroubleShootBase)
    Public Property ContainerNode() As System.Collections.Generic.LinkedListNode(Of TroubleShootBase)
        Get
            Return Me._containerNode
        End Get
        Set(ByVal value As System.Collections.Generic.LinkedListNode(Of TroubleShootBase))
            Me._containerNode = value
        End Set
    End Property

    Private Sub TroubleShootBase_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Fires on every close, whether from the close button or any other way of closing the
        ' form.
        RaiseEvent TroubleShooted(Me)
    End Sub

    Private Sub TroubleShootBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The DesignMode guard keeps the designer from evaluating ContainerNode or EnvInfo.
        If Not Me.DesignMode Then
            If IsNothing(Me.ContainerNode) Then
                Me.nextButton.Visible = False
                Me.closeButton.Text = "画面を閉じます"
            Else
                Me.closeButton.Text = "はい、問題は解決したので画面を閉じます"
                Me.nextButton.Visible = True
                ' For example, in a list of three steps, the first two show the "try other steps"
                ' caption and the last shows the "make an inquiry" caption.
                If IsNothing(Me.ContainerNode.Next) Then
                    Me.nextButton.Text = "いいえ、解決していないので問合せます"
                Else
                    Me.nextButton.Text = "いいえ、解決していないので他の手順を試します"
                End If
            End If
            ' AndAlso skips the admin check entirely for steps that do not need it.
            If Me.IsAdminNeeded AndAlso Not EnvInfo.Instance.IsAdmin Then
                With Me.runButton
                    .Enabled = False
                    .Text = "管理者権限が必要"
                End With
            End If
        End If
    End Sub

    Protected Sub runButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles runButton.Click
        ' The base execute does nothing, so a step only acts if a derived class overrides it.
        Me.execute()
    End Sub

    Private Sub closeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeButton.Click
        Me.Close()
    End Sub

    Private Sub nextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextButton.Click
        ' The button is only visible when ContainerNode is set (see Load), so ContainerNode is not
        ' checked for Nothing here.
        If Not IsNothing(Me.ContainerNode.Next) Then
            ' Moving to the next step is left to whoever handles this event; the form itself stays
            ' open.
            RaiseEvent NextButtonPushed(Me)
        Else
            Dim msgRet As DialogResult = MessageBox.Show(ConstValues.Messages.Q_GO_HELPDESK, _
                                                         My.Application.Info.Title, _
                                                         MessageBoxButtons.YesNo, _
                                                         MessageBoxIcon.Question)
            If msgRet = DialogResult.Yes Then
                Process.Start(My.Settings.IE_EXE, My.Settings.INQUIRY_URL)
            End If
        End If
    End Sub

    Private Sub descriptionText_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles descriptionText.LinkClicked
        ' Links in the description open with the IE_EXE program, passing the clicked link text as
        ' its argument.
        Process.Start(My.Settings.IE_EXE, e.LinkText)
    End Sub

    Protected Overridable Sub execute()
    End Sub

    Protected Sub setTextStyle(ByVal targetStr As String, ByVal style As TextStyle)
        With Me.descriptionText
            ' Find selects only the first match, so later occurrences keep their formatting; a
            ' result of -1 applies nothing.
            Dim pos As Integer = .Find(targetStr)
            If pos >= 0 Then
                Select Case style
                    Case TextStyle.UNDER_LINE
                        ' New fonts are built from the control's base Font, not the current
                        ' selection's font. For example, applying UNDER_LINE and then RED_AND_BOLD
                        ' to the same text leaves it bold and red but not underlined.
                        Using f As New Font(.Font.FontFamily, .Font.Size, .Font.Style Or FontStyle.Underline)
                            .SelectionFont = f
                        End Using
                    Case TextStyle.UNDER_LINE_AND_BOLD
                        Using f As New Font(.Font.FontFamily, .Font.Size, .Font.Style Or FontStyle.Underline Or FontStyle.Bold)
                            .SelectionFont = f
                        End Using
                    Case TextStyle.RED
                        .SelectionColor = Color.Red
                    Case TextStyle.RED_AND_BOLD
                        .SelectionColor = Color.Red
                        Using f As New Font(.Font.FontFamily, .Font.Size, .Font.Style Or FontStyle.Bold)
                            .SelectionFont = f
                        End Using
                End Select
            End If
            ' Always runs, even when nothing was found, so the caret returns to the start and no
            ' selection is left highlighted.
            .SelectionStart = 0
            .DeselectAll()
        End With
    End Sub

End Class
