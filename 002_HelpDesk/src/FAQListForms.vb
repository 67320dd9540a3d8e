' Starts one guided troubleshooting scenario at a time and moves the user between its step forms.
' A scenario ID picks either a FAQScenario class, which runs its own flow, or a fixed list of
' TroubleShootBase forms linked in a shared LinkedList. Each form keeps its own list node, so the
' button handlers can step to a neighbour. The shared isRunning flag blocks a second start and
' keeps TroubleShootListForm.isRunnable at the opposite value. When any step reports it is done,
' the list is emptied, the flag is cleared and the other steps are closed.
Imports HelpDesk.ConstValues.Messages

Public Class FAQListForms

    ''' <summary>
    ''' Steps of the list-based scenario in order; it is empty when none is running, and shared so
    ''' the static handlers can reach it.
    ''' </summary>
    Private Shared currentScenario As LinkedList(Of TroubleShootBase) = New LinkedList(Of TroubleShootBase)

    Private Shared _isRunning As Boolean = False
    ''' <summary>
    ''' The setter also sets TroubleShootListForm.isRunnable to the opposite value, so that launcher
    ''' reports it cannot run while this one is busy.
    ''' </summary>
    Public Shared Property isRunning() As Boolean
        Get
            Return _isRunning
        End Get
        Set(value As Boolean)
            _isRunning = value
            If value = True Then
                TroubleShootListForm.isRunnable = False
            Else
                TroubleShootListForm.isRunnable = True
            End If
        End Set
    End Property

    Private Shared scenario As String = ""

    Public Shared Sub startFAQScenario(ByVal scenarioID As String)
        ' Refuses to start while either this launcher or the other list's troubleshooting is
        ' running; the user sees an information box and nothing changes.
        If isRunning OrElse TroubleShootListForm.isRunning Then
            MessageBox.Show(I_OTHER_TROUBLESHOOT_RUNNING, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        scenario = scenarioID

        ' The three FAQScenario IDs are matched literally and start their own state machines,
        ' which raise isRunning themselves through FAQScenarioBase.startScenario.
        If "FAQScenario2b".Equals(scenario) Then
            Dim sc As FAQScenario2b = New FAQScenario2b("症状： 画面が真っ白になり、授業を開始できない")
            sc.startScenario()
        ElseIf "FAQScenario5".Equals(scenario) Then
            Dim sc As FAQScenario5 = New FAQScenario5("症状： エラーコードが表示されて、再生できない")
            sc.startScenario()
        ElseIf "FAQScenario6".Equals(scenario) Then
            Dim sc As FAQScenario6 = New FAQScenario6("症状： サンプル動画は視聴できるが、実際の受講ができない")
            sc.startScenario()
        ElseIf createScenarioList(scenarioID) Then
            isRunning = True
            currentScenario.First.Value.Show()
        End If
    End Sub

    ''' <summary>
    ''' Shows the step before the sender and hides the sender; on the first step there is no
    ''' previous node, so nothing happens.
    ''' </summary>
    Private Shared Sub prevButton_Pushed(ByVal sender As TroubleShootBase)
        If Not IsNothing(sender.ContainerNode.Previous) Then
            sender.ContainerNode.Previous.Value.Show()
            sender.Hide()

        End If
    End Sub

    ''' <summary>
    ''' Shows the step after the sender and hides the sender; on the last step there is no next
    ''' node, so nothing happens.
    ''' </summary>
    Private Shared Sub nextButton_Pushed(ByVal sender As TroubleShootBase)
        If Not IsNothing(sender.ContainerNode.Next) Then
            sender.ContainerNode.Next.Value.Show()
            sender.Hide()

        End If
    End Sub

    Private Shared Sub troubleShoot_Closed(ByVal sender As TroubleShootBase)
        ' A snapshot is taken first because the list is cleared before the loop runs; the sender
        ' itself is not closed here.
        Dim steps As TroubleShootBase() = currentScenario.ToArray()
        currentScenario.Clear()
        isRunning = False
        ' The steps hidden on the way close with the scenario.
        For Each tsb As TroubleShootBase In steps
            If tsb IsNot sender Then tsb.Close()
        Next
    End Sub

    Private Shared Function createScenarioList(ByVal scenarioID As String) As Boolean
        Dim scenarioForms() As TroubleShootBase
        Dim scenarioTitle As String
        Dim tsb As TroubleShootBase
        ' Only "01" is registered; an unknown ID shows a message and returns False, leaving the
        ' list empty and the flag unset.
        Select Case scenarioID
            Case "01"
                scenarioTitle = "症状： 画面が反応しない"
                scenarioForms = New TroubleShootBase() {
                    New SetBrowserCompatibilityForm, _
                    New DisableActiveXFilterForm _
                }
            Case Else
                MessageBox.Show("シナリオに処理が登録されていません。")
                Return False
        End Select

        ' Each form gets the scenario title as its caption and the next and done handlers, and
        ' keeps the node returned by AddLast so navigation can find its neighbours.
        For Each tsb In scenarioForms
            tsb.Text = scenarioTitle
            AddHandler tsb.NextButtonPushed, AddressOf nextButton_Pushed
            AddHandler tsb.TroubleShooted, AddressOf troubleShoot_Closed

            tsb.ContainerNode = currentScenario.AddLast(tsb)
        Next tsb

        Return True
    End Function

End Class
