' Holds the flow shared by every FAQ scenario. startScenario and stopScenario bracket the
' subclass's own start and stop and keep FAQListForms.isRunning in step. Forms wired with addEvent
' send their next-button pushes to chkScenario. When it reports a scene change, the form is hidden
' and doScenario shows the next one. A form's TroubleShooted event stops the scenario.
Imports HelpDesk.ConstValues.Messages

Friend MustInherit Class FAQScenarioBase

    Private _title As String = ""
    Public Property FormTitle() As String
        Get
            Return Me._title
        End Get
        Set(ByVal value As String)
            Me._title = value
        End Set
    End Property

    Protected Friend Sub startScenario()
        ' The flag is raised before startScenarioImpl, so the list launcher is already blocked
        ' when the first form appears.
        FAQListForms.isRunning = True
        Me.startScenarioImpl()
    End Sub
    Protected MustOverride Sub startScenarioImpl()

    Protected Friend Sub stopScenario()
        ' Subclass cleanup runs before the flag is cleared, so another scenario cannot start while
        ' these forms are still being closed.
        Me.stopScenarioImpl()
        FAQListForms.isRunning = False
    End Sub
    Protected MustOverride Sub stopScenarioImpl()

    Private Sub nextButton_Pushed(ByVal sender As FAQFormBase)
        ' The sender is hidden and doScenario runs only on True; on False the sender stays visible
        ' for another try.
        Dim state As Boolean = Me.chkScenario(sender.Result, sender.ResultCode)
        If state = True Then
            sender.Hide()

            Me.doScenario()
        End If
    End Sub
    Protected MustOverride Sub doScenario()
    Protected MustOverride Function chkScenario(ByVal result As DialogResult, ByVal resultCode As Integer) As Boolean

    Private Sub troubleShoot_Closed(ByVal sender As FAQFormBase)
        Me.stopScenario()
    End Sub

    Protected Function confirmHelpDesk() As Boolean
        Dim confirmResult As DialogResult = MessageBox.Show(Q_GO_HELPDESK, _
                                                            My.Application.Info.Title, _
                                                            MessageBoxButtons.YesNo, _
                                                            MessageBoxIcon.Question)

        Return (confirmResult = DialogResult.Yes)
    End Function


    ''' <summary>
    ''' Also sets the form's caption to the scenario title, so FormTitle must be set before the
    ''' forms are wired.
    ''' </summary>
    Protected Sub addEvent(ByRef frm As FAQFormBase)
        frm.Text = Me.FormTitle

        ' Add event
        AddHandler frm.NextButtonPushed, AddressOf Me.nextButton_Pushed
        AddHandler frm.TroubleShooted, AddressOf Me.troubleShoot_Closed
    End Sub

    Protected Sub removeEvent(ByRef frm As FAQFormBase)
        ' Remove event
        RemoveHandler frm.NextButtonPushed, AddressOf Me.nextButton_Pushed
        RemoveHandler frm.TroubleShooted, AddressOf Me.troubleShoot_Closed
    End Sub
End Class
