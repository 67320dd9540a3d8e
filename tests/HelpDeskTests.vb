Imports System.Reflection

''' <summary>
''' The program's own windows and data, as the start (WindowsHost) joins them.
''' </summary>
Public Class HelpDeskTests

    ' HelpDesk reads its settings and My.Application.Info from the entry assembly, as in the program.
    Public Sub New()
        BecomeEntryAssembly()
    End Sub

    Private Shared Sub checkEnv(ByVal form As MainForm)
        ' checkEnv is private, so it is found by reflection and invoked without arguments to run
        ' the diagnosis again.
        GetType(MainForm).GetMethod("checkEnv", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(form, Nothing)
    End Sub

    <Fact>
    Public Sub TheSummaryTurnsOkOnceTheBasicAndCommonSettingsAreDone()
        ' The guard deletes every key that Windows7.txt and the settings write, and puts them back
        ' on Dispose, so the test runs on freshly written values only.
        Using New RegistryGuard(WindowsKeys)
            OnWindows7()
            WithStubPrograms(
                Sub()
                    Using form As New MainForm()
                        checkEnv(form)
                        Assert.True(form.IsOsOK)
                        Assert.True(form.IsMemoryOK)
                        Assert.True(form.IsHddOK)
                        Assert.True(form.IsIeOK)
                        ' OS, memory, drive and browser all pass, but the overall result stays
                        ' false until the settings are applied.
                        Assert.False(form.IsResultOK)

                        Dim prereq As New Prerequisite()
                        prereq.SetEnv()
                        ' The flags are read only after checkEnv runs again, so each settings step
                        ' is followed by a new call.
                        checkEnv(form)
                        Assert.False(form.IsResultOK)

                        prereq.SetCommonEnv()
                        checkEnv(form)
                        Assert.True(form.IsResultOK)
                    End Using
                End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub EachStepShowsItsButtonsWholeAndUncovered()
        ' The shared EnvInfo is built under Windows 7 before any step form is created.
        Env()
        ' Every subclass of TroubleShootBase or FAQFormBase in the program's assembly is found by
        ' reflection, so a new step form is checked without being listed here.
        Dim steps = GetType(MainForm).Assembly.GetTypes().Where(Function(t) t.IsSubclassOf(GetType(TroubleShootBase)) OrElse t.IsSubclassOf(GetType(FAQFormBase)))
        Dim faults As New List(Of String)
        For Each stepType As Type In steps
            Using form As Form = CType(Activator.CreateInstance(stepType), Form)
                ' Visible is false for controls of a form that was never shown, so the form is
                ' shown first.
                form.Show()
                For Each button As Button In allControls(form).OfType(Of Button)().Where(Function(b) b.Visible)
                    ' Up to the form, the button must lie inside each container and no control above it may cover its centre.
                    Dim area As New Rectangle(Point.Empty, button.Size)
                    ' area and centre start in the button's own coordinates, and each loop pass
                    ' offsets them by the control's Location into its parent's client coordinates.
                    Dim centre As New Point(button.Width \ 2, button.Height \ 2)
                    Dim c As Control = button
                    Do Until c Is form
                        area.Offset(c.Location)
                        centre.Offset(c.Location)
                        ' For example, a 75x23 button at (10,10) in a panel 80 wide reaches x = 85
                        ' and is reported as outside.
                        If Not c.Parent.ClientRectangle.Contains(area) Then faults.Add(stepType.Name & ": " & button.Text & " outside " & c.Parent.Name)
                        ' A lower index in Controls is nearer the front in Windows Forms z-order,
                        ' so only siblings in front of c are tested against the centre.
                        For i As Integer = 0 To c.Parent.Controls.GetChildIndex(c) - 1
                            If c.Parent.Controls(i).Visible AndAlso c.Parent.Controls(i).Bounds.Contains(centre) Then faults.Add(stepType.Name & ": " & button.Text & " under " & c.Parent.Controls(i).Name)
                        Next
                        ' The walk stops at the form itself, so the form's own bounds are never
                        ' tested.
                        c = c.Parent
                    Loop
                Next
            End Using
        Next
        ' Faults from every form are gathered before asserting, so one run reports all of them in
        ' the message.
        Assert.True(faults.Count = 0, String.Join(Environment.NewLine, faults))
    End Sub

    Private Shared Function allControls(ByVal parent As Control) As IEnumerable(Of Control)
        ' Depth first: each control is followed by all of its descendants, at every nesting level.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(allControls(c)))
    End Function

    <Fact>
    Public Sub VersionFormShowsTheRunningProgramsTitleAndVersion()
        Dim helpDesk As Assembly = GetType(MainForm).Assembly
        Assert.Equal("ユーザサポートツール", helpDesk.GetCustomAttribute(Of AssemblyTitleAttribute)().Title)
        ' Title and version are read from the attributes of the program's own assembly.
        Assert.Equal(New Version(1, 9, 0, 0), helpDesk.GetName().Version)

        ' Here the running program is this test assembly.
        Using form As New VersionForm()
            ' Labels come in Controls order, so the expected array puts the title label before the
            ' version label.
            Dim texts = form.Controls.OfType(Of Label)().Select(Function(c) c.Text).ToArray()
            Assert.Equal({"Tests", "ver1.0"}, texts)
        End Using
    End Sub

    <Fact>
    Public Sub WhatIsThisFormShowsTheTermAndItsDescriptionReadOnly()
        Using form As New WhatIsThisForm("DRMとは？", "デジタル著作権管理の説明")
            Assert.Equal("DRMとは？", form.Text)
            ' Single fails when the form has no TextBox or more than one.
            Dim box As TextBox = form.Controls.OfType(Of TextBox)().Single()
            Assert.Equal("デジタル著作権管理の説明", box.Text)
            Assert.True(box.ReadOnly)
        End Using
    End Sub

    <Fact>
    Public Sub ScenariosReadsAListAndFindsAScenariosStepsInOrder()
        Dim ds As New Scenarios()
        ds.ReadXml(New StringReader(
            "<Scenarios>" &
            "<ItemsTable><ID>1</ID><Description>一</Description></ItemsTable>" &
            "<ItemsTable><ID>2</ID><Description>二</Description></ItemsTable>" &
            "<StepsTable><ID>2</ID><FormName>B</FormName></StepsTable>" &
            "<StepsTable><ID>1</ID><FormName>X</FormName></StepsTable>" &
            "<StepsTable><ID>2</ID><FormName>A</FormName></StepsTable>" &
            "</Scenarios>"))
        ' FindByID looks up an ItemsTable row by its ID key.
        Assert.Equal("二", ds.ItemsTable.FindByID(2).Description)
        ' Without a sort, the rows for ID 2 come back in the order they were read, B before A, and
        ' not in name order.
        Dim steps = ds.StepsTable.Select("ID = 2").Cast(Of Scenarios.StepsTableRow)().Select(Function(r) r.FormName)
        Assert.Equal({"B", "A"}, steps)
    End Sub

End Class
