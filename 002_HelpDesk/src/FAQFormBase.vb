''' <summary>
''' Base form for one step of a help-desk FAQ flow, exposing its title, summary, description and
''' administrator requirement through IFunctionInfo. Subclasses override execute,
''' descriptionLink_Clicked, refreshScreen and prepareClose. The shared isExecuted flag chooses
''' between the Before and After texts of the buttons and message, and callers read faqResult and
''' branchCode through Result and ResultCode. The screen is redrawn on Load and again on Shown, and
''' closing the form raises TroubleShooted.
''' </summary>
Public Class FAQFormBase
    Implements IFunctionInfo

    'Properties

    'ClassType
    Public ReadOnly Property ClassType As System.Type Implements IFunctionInfo.ClassType
        Get
            Return Me.GetType()
        End Get
    End Property

    'Description
    Public ReadOnly Property Description As String Implements IFunctionInfo.Description
        Get
            Return descriptionText.Text
        End Get
    End Property

    'Summary
    Public ReadOnly Property Summary As String Implements IFunctionInfo.Summary
        Get
            Return summaryLabel.Text
        End Get
    End Property

    'Title
    Public ReadOnly Property Title As String Implements IFunctionInfo.Title
        Get
            Return titleLabel.Text
        End Get
    End Property

    'hasNextNode
    Private _hasNextNode As Boolean = False
    ''' <summary>
    ''' When True, the next button raises NextButtonPushed instead of offering the inquiry page, and
    ''' the default button texts talk about trying other steps.
    ''' </summary>
    Protected Friend Property hasNextNode() As Boolean
        Get
            Return _hasNextNode
        End Get
        Set(ByVal value As Boolean)
            _hasNextNode = value
        End Set
    End Property

    ''' <summary>
    ''' ヘルプデスク呼び出しボタンの表示文字列
    ''' </summary>
    Public Property closeButtonTextBefore As String = Nothing

    ''' <summary>
    ''' ヘルプデスク呼び出しボタンの表示文字列
    ''' </summary>
    Public Property closeButtonTextAfter As String = Nothing

    ''' <summary>
    ''' 次ボタンの表示文字列
    ''' </summary>
    Public Property nextButtonTextBefore As String = Nothing

    ''' <summary>
    ''' 次ボタンの表示文字列
    ''' </summary>
    Public Property nextButtonTextAfter As String = Nothing

    ''' <summary>
    ''' ヘルプデスク呼び出しボタンを押せるか否か
    ''' </summary>
    Private _closeButtonEnabled As Boolean = True
    ''' <summary>
    ''' Write-only so subclasses can block the close button; when it is False, closeButton_Click
    ''' returns without calling prepareClose or closing.
    ''' </summary>
    Protected WriteOnly Property closeButtonEnabled() As Boolean
        Set(ByVal value As Boolean)
            _closeButtonEnabled = value
        End Set
    End Property


    ''' <summary>
    ''' メッセージ欄の文字列
    ''' </summary>
    Public Property lblMessageBefore() As String = Nothing

    ''' <summary>
    ''' 実行後のメッセージ欄の文字列
    ''' </summary>
    Public Property lblMessageAfter() As String = Nothing

    Protected faqResult As System.Windows.Forms.DialogResult = DialogResult.None

    ''' <summary>
    ''' Exposed only as ResultCode; this class leaves it at 0, so any other value has to be set by a
    ''' subclass.
    ''' </summary>
    Protected branchCode As Integer = 0

    ''' <summary>
    ''' False selects the Before texts and True the After texts in refreshCloseButton,
    ''' refreshNextButton and refreshScreen.
    ''' </summary>
    Protected isExecuted As Boolean = False


    'Events
    Public Event NextButtonPushed(ByVal sender As FAQFormBase)
    Public Event TroubleShooted(ByVal sender As FAQFormBase)


    'Properties
    Public ReadOnly Property Result As System.Windows.Forms.DialogResult
        Get
            Return faqResult
        End Get
    End Property

    Public ReadOnly Property ResultCode As Integer
        Get
            Return branchCode
        End Get
    End Property

    Private _isAdminNeeded As Boolean
    Public Property IsAdminNeeded As Boolean Implements IFunctionInfo.IsAdminNeeded
        Get
            Return _isAdminNeeded
        End Get
        Set(ByVal value As Boolean)
            _isAdminNeeded = value
        End Set
    End Property

    Protected Enum TextStyle
        UNDER_LINE
        UNDER_LINE_AND_BOLD
        RED
        RED_AND_BOLD
    End Enum

    ''' <summary>
    ''' Priority order: an explicit Before text while not executed, then an explicit After text once
    ''' executed, then a default chosen by hasNextNode. For example, with only closeButtonTextBefore
    ''' set and isExecuted True, the first two branches fail and the default text is used.
    ''' </summary>
    Protected Overridable Sub refreshCloseButton()
        If _closeButtonTextBefore IsNot Nothing AndAlso Not isExecuted Then
            closeButton.Text = _closeButtonTextBefore
        ElseIf _closeButtonTextAfter IsNot Nothing AndAlso isExecuted Then
            closeButton.Text = _closeButtonTextAfter
        ElseIf hasNextNode = True Then
            closeButton.Text = "はい、問題は解決したので画面を閉じます"
        Else
            closeButton.Text = "画面を閉じます"
        End If
    End Sub

    ''' <summary>
    ''' Uses the same priority order as refreshCloseButton, applied to the next button.
    ''' </summary>
    Protected Overridable Sub refreshNextButton()
        If _nextButtonTextBefore IsNot Nothing AndAlso Not isExecuted Then
            nextButton.Text = _nextButtonTextBefore
        ElseIf _nextButtonTextAfter IsNot Nothing AndAlso isExecuted Then
            nextButton.Text = _nextButtonTextAfter
        ElseIf hasNextNode = True Then
            nextButton.Text = "いいえ、解決していないので他の手順を試します"
        Else
            nextButton.Text = "いいえ、解決していないので問合せます"
        End If
    End Sub

    ''' <summary>
    ''' Button texts are refreshed first. The message is then cleared and refilled, so only
    ''' lblMessageAfter can appear when executed and only lblMessageBefore when not, and an unset
    ''' value leaves it empty. Overrides that set lblMessage after calling this version replace the
    ''' result.
    ''' </summary>
    Protected Overridable Sub refreshScreen()
        ' ボタンの表示文字列を更新
        refreshCloseButton()
        refreshNextButton()

        ' 管理者権限が必要なケース
        If (IsAdminNeeded) AndAlso Not (LibPosEnv.EnvInfo.Instance.IsAdmin) Then
            runButton.Enabled = False
            runButton.Text = "管理者権限が必要"
        End If

        ' メッセージ欄をクリア
        lblMessage.Text = ""
        ' 実行後のメッセージ
        If _lblMessageAfter IsNot Nothing AndAlso isExecuted = True Then lblMessage.Text = _lblMessageAfter
        ' 指定があればメッセージ欄を表示
        If _lblMessageBefore IsNot Nothing AndAlso isExecuted = False Then lblMessage.Text = _lblMessageBefore



    End Sub


    ''' <summary>
    ''' Hook called just before the close button closes the form; it does nothing here.
    ''' </summary>
    Protected Overridable Sub prepareClose()
    End Sub


    ''' <summary>
    ''' FormClosed fires however the form is closed, so listeners learn the step is finished even
    ''' without the close button.
    ''' </summary>
    Private Sub FAQFormBase_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' TroubleShootedイベントを発生させる
        RaiseEvent TroubleShooted(Me)
    End Sub

    Private Sub FAQFormBase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' {外観}の表示を反映
        If Not Me.DesignMode Then refreshScreen()
    End Sub

    ''' <summary>
    ''' Load skips the redraw in the designer, but Shown redraws unconditionally, so refreshScreen
    ''' runs twice on a normal open and overrides must tolerate repeated calls.
    ''' </summary>
    Private Sub FAQFormBase_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' {外観}の表示を反映
        refreshScreen()

    End Sub

    Protected Sub runButton_Click(sender As System.Object, e As System.EventArgs) Handles runButton.Click
        execute()
    End Sub

    Private Sub closeButton_Click(sender As System.Object, e As System.EventArgs) Handles closeButton.Click
        'ヘルプデスクを起動できないケース

        If Not _closeButtonEnabled Then
            Exit Sub
        End If

        ' 画面を閉じる
        prepareClose()
        Me.Close()
    End Sub

    Private Sub nextButton_Click(sender As System.Object, e As System.EventArgs) Handles nextButton.Click

        ' 次のノードが在る場合
        If hasNextNode Then
            RaiseEvent NextButtonPushed(Me)
        ElseIf System.Windows.Forms.MessageBox.Show(ConstValues.Messages.Q_GO_HELPDESK, My.Application.Info.Title, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            System.Diagnostics.Process.Start(My.Settings.IE_EXE, My.Settings.INQUIRY_URL)
        End If

    End Sub

    Private Sub descriptionText_LinkClicked(sender As Object, e As System.Windows.Forms.LinkClickedEventArgs) Handles descriptionText.LinkClicked
        ' Process.Start returns Nothing when no new process is started, and in that case the
        ' descriptionLink_Clicked hook is skipped.
        Dim proc As System.Diagnostics.Process = System.Diagnostics.Process.Start(My.Settings.IE_EXE, e.LinkText)

        If proc IsNot Nothing Then Call Me.descriptionLink_Clicked(e.LinkText)
    End Sub

    'Methods
    Protected Overridable Sub execute()

    End Sub

    Protected Overridable Sub descriptionLink_Clicked(ByVal link As String)

    End Sub

    ''' <summary>
    ''' Styles only the first occurrence, which Find also selects; a string that is not found
    ''' changes nothing. New fonts keep the control's base family, size and style and add the
    ''' underline or bold bits.
    ''' </summary>
    Protected Sub setTextStyle(ByVal targetStr As String, ByVal style As HelpDesk.FAQFormBase.TextStyle)

        With descriptionText

            ' 目標文字列を検索し、該当すればスタイルを設定
            '   ２文字以上ないと反応しない(短い文字列指定NG)
            If .Find(targetStr) >= 0 Then

                ' スタイルに応じて処理
                Select Case style
                    Case HelpDesk.FAQFormBase.TextStyle.UNDER_LINE
                        Using fnt As New Font(.Font.FontFamily, .Font.Size, .Font.Style Or FontStyle.Underline)
                            .SelectionFont = fnt
                        End Using

                    Case HelpDesk.FAQFormBase.TextStyle.UNDER_LINE_AND_BOLD
                        Using fnt As New Font(.Font.FontFamily, .Font.Size, .Font.Style Or FontStyle.Underline Or FontStyle.Bold)
                            .SelectionFont = fnt
                        End Using

                    Case HelpDesk.FAQFormBase.TextStyle.RED
                        .SelectionColor = Color.Red

                    Case HelpDesk.FAQFormBase.TextStyle.RED_AND_BOLD
                        .SelectionColor = Color.Red
                        Using fnt As New Font(.Font.FontFamily, .Font.Size, .Font.Style Or FontStyle.Bold)
                            .SelectionFont = fnt
                        End Using

                End Select

            End If

            ' Clearing the selection afterward keeps the styled text from staying highlighted and
            ' puts the caret back at the start.
            .SelectionStart = 0
            .DeselectAll()
        End With

    End Sub

End Class
