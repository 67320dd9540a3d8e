' Lists troubleshooting scenarios read from an XML file into a grid, and runs the chosen scenario
' as a chain of step forms. Clicking a row's third column, or pressing Enter on a row, creates one
' step form per matching steps-table row by reflection and appends it to a shared linked list.
' Each step keeps its own list node, so moving to the next step shows the following form and hides
' the current one. The list form hides while a scenario runs. When a scenario finishes, the list
' is emptied and the other steps are closed, which lets a new scenario start.
Option Explicit On

Public NotInheritable Class TroubleShootListForm

    Private Shared _instance As TroubleShootListForm

    Private _currentScenario As LinkedList(Of TroubleShootBase)

    Private Shared _initialized As Boolean = False

    Private Shared _isRunnable As Boolean = True

    Private Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Creates a new form if none exists yet or the last one was disposed; hiding the form keeps
    ''' the same instance alive.
    ''' </summary>
    Public Shared ReadOnly Property Instance As TroubleShootListForm
        Get
            If _instance Is Nothing OrElse _instance.IsDisposed Then
                _instance = New TroubleShootListForm()
            End If
            Return _instance
        End Get
    End Property

    ''' <summary>
    ''' Returns false before the first load; after that it is true while any step is queued or the
    ''' list form is visible.
    ''' </summary>
    Public Shared ReadOnly Property isRunning As Boolean
        Get
            If _initialized = False Then
                Return False
            End If
            If _instance._currentScenario.Count <= 0 AndAlso _instance.Visible = False Then
                Return False
            End If
            Return True
        End Get
    End Property

    ''' <summary>
    ''' Setting this to false blocks starting a scenario from the grid even when none is running.
    ''' </summary>
    Public Shared Property isRunnable As Boolean
        Set(ByVal value As Boolean)
            _isRunnable = value
        End Set
        Get
            Return _isRunnable
        End Get
    End Property

    Public Shared Sub startFAQScenario(ByVal scenarioId As String)
    End Sub

    Private Sub createScenarioInstance(ByVal scenarioID As String)
        Dim row As Scenarios.StepsTableRow
        Dim scnForm As TroubleShootBase

        ' Each steps-table row with a matching ID becomes one step, in the order the rows are
        ' returned.
        For Each row In scenarioDS.StepsTable.Select("ID = " & scenarioID)
            ' The row's form name is resolved inside this form's namespace; for example, name
            ' StepA in namespace N creates N.StepA, which must derive from TroubleShootBase.
            scnForm = CType(Activator.CreateInstance(Type.GetType(Me.GetType.Namespace & "." & row.FormName)), TroubleShootBase)

            AddHandler scnForm.NextButtonPushed, AddressOf Me.nextButton_Pushed
            AddHandler scnForm.TroubleShooted, AddressOf Me.troubleShoot_Closed
            scnForm.Text = scenarioDS.ItemsTable.FindByID(row.ID).Description
            ' AddLast returns the new node, and the step stores it so it can reach its neighbours
            ' without searching the list.
            scnForm.ContainerNode = _currentScenario.AddLast(scnForm)
        Next

    End Sub

    Private Sub runScenario()
        ' An ID with no step rows leaves the list empty, so a message is shown and the list form
        ' stays visible.
        If _currentScenario.Count = 0 Then
            MessageBox.Show("シナリオに処理が登録されていません。")
            Exit Sub
        End If
        
        _currentScenario.First.Value.Show()

        ' このフォームは隠す。
        Me.Hide()
    End Sub

    Private Sub TroubleShootListForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim xmlPath As String


        _initialized = True

        xmlPath = My.Application.Info.DirectoryPath
        If xmlPath.EndsWith("\") = False Then xmlPath = xmlPath & "\"

        scenarioDS.ReadXml(xmlPath & My.Settings.SCENARIO_XML_PATH)
        scnDataGridView.DataSource = scenarioDS.ItemsTable

        _currentScenario = New LinkedList(Of TroubleShootBase)()
    End Sub

    Private Sub closeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeButton.Click
        Me.Hide()
    End Sub

    Private Sub prevButton_Pushed(ByVal sender As TroubleShootBase)
        If IsNothing(sender.ContainerNode.Previous) = False Then
            sender.ContainerNode.Previous.Value.Show()
            sender.Hide()
        End If
    End Sub

    ''' <summary>
    ''' On the last step there is no next node, so nothing happens.
    ''' </summary>
    Private Sub nextButton_Pushed(ByVal sender As TroubleShootBase)
        If IsNothing(sender.ContainerNode.Next) = False Then
            sender.ContainerNode.Next.Value.Show()
            sender.Hide()
        End If
    End Sub

    Private Sub scnDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles scnDataGridView.CellContentClick

        ' Only data rows (index 0 or more) in the third column start a scenario; the first cell
        ' supplies the scenario ID.
        If 0 <= e.RowIndex AndAlso e.ColumnIndex = 2 Then
            ' A non-empty list means a scenario is still in progress, because the list is emptied
            ' only when a scenario finishes.
            If _currentScenario.Count > 0 OrElse TroubleShootListForm.isRunnable = False Then
                MessageBox.Show(ConstValues.Messages.I_OTHER_TROUBLESHOOT_RUNNING, _
                                My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            createScenarioInstance(scnDataGridView.Rows(e.RowIndex).Cells(0).Value.ToString)
            runScenario()
        End If
    End Sub

    Private Sub scnDataGridView_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles scnDataGridView.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter is treated as a click on column 2 of the current row, so both paths go through
            ' the same checks.
            scnDataGridView_CellContentClick(scnDataGridView, New System.Windows.Forms.DataGridViewCellEventArgs(2, scnDataGridView.CurrentRow.Index))
            e.Handled = True
        End If
    End Sub

    Private Sub troubleShoot_Closed(ByVal sender As TroubleShootBase)
        ' The steps are copied before the list is cleared so they can still be closed, while the
        ' empty list lets a new scenario start.
        Dim steps As TroubleShootBase() = _currentScenario.ToArray()
        _currentScenario.Clear()
        ' The steps hidden on the way close with the scenario.
        For Each tsb As TroubleShootBase In steps
            If tsb IsNot sender Then tsb.Close()
        Next
    End Sub
End Class
