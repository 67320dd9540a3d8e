Imports System.Reflection

''' <summary>
''' The parts of the program that are reached through the main window's troubleshooting list and FAQ
''' links, the WMP association setting and the general settings window.
''' </summary>
Public Class JoinedPartsTests

    ' HelpDesk reads its settings and My.Application.Info from the entry assembly, as in the program.
    Public Sub New()
        ' The test assembly is executed only when no entry assembly exists yet, so it runs at most
        ' once per process.
        BecomeEntryAssembly()
    End Sub

    Private Shared Function invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        ' GetMethod throws if the name is overloaded, and returns Nothing when it is absent, which
        ' fails at the Invoke call.
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    <Fact>
    Public Sub EachScenarioOfTheShippedListBuildsItsStepsInOrder()
        Dim list As TroubleShootListForm = TroubleShootListForm.Instance
        ' The shared instance is shown here and closed in Finally so that later tests do not find
        ' it open.
        list.Show()
        Try
            Dim ds As New Scenarios()
            ds.ReadXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Scenarios", "ScenarioList.xml"))
            ' Without this, an empty list would let the loop pass without checking anything.
            Assert.NotEmpty(ds.ItemsTable.Rows)
            ' The field is read once, so the test relies on createScenarioInstance filling this
            ' same list object; that is why it is cleared after each item rather than replaced.
            Dim current As LinkedList(Of TroubleShootBase) = GetType(TroubleShootListForm).GetField("_currentScenario", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(list)
            For Each item As Scenarios.ItemsTableRow In ds.ItemsTable.Rows
                invoke(list, "createScenarioInstance", item.ID.ToString())
                ' Expected names keep the StepsTable order for this ID and are compared with the
                ' built steps' type names, so each FormName must be a class name.
                Dim expected = ds.StepsTable.Select("ID = " & item.ID).Cast(Of Scenarios.StepsTableRow)().Select(Function(r) r.FormName)
                Assert.Equal(expected, current.Select(Function(f) f.GetType().Name))
                ' Every step of a scenario takes the scenario's Description as its window title.
                Assert.All(current, Sub(f) Assert.Equal(item.Description, f.Text))
                current.Clear()
            Next
        Finally
            list.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AnFAQScenarioStartsAndRefusesASecondWhileItRuns()
        ' A 100 ms timer answers each message box with Yes, or else OK, and records its text.
        Dim texts As List(Of String) = AnsweringMessageBoxes(
            Sub()
                FAQListForms.startFAQScenario("01")
                Assert.True(FAQListForms.isRunning)
                ' While an FAQ scenario runs, the troubleshooting list reports that it cannot run.
                Assert.False(TroubleShootListForm.isRunnable)
                FAQListForms.startFAQScenario("01")
            End Sub)
        Try
            ' Only the second start shows a message box, so exactly one text is expected.
            Assert.True(1 = texts.Count AndAlso texts(0).Contains("実行中"), String.Join("|", texts))
            Assert.Contains("他のトラブルシューティングが実行中です", texts(0))
            Assert.Contains(Application.OpenForms.OfType(Of SetBrowserCompatibilityForm)(), Function(f) f.Visible AndAlso f.Text = "症状： 画面が反応しない")
        Finally
            ' OpenForms is copied first, because closing a form removes it from the collection
            ' being iterated.
            For Each f In Application.OpenForms.OfType(Of TroubleShootBase)().ToArray()
                f.Close()
            Next
            ' The flag is reset by hand so that later tests do not start with a scenario marked as
            ' running.
            FAQListForms.isRunning = False
        End Try
    End Sub

    <Fact>
    Public Sub TheWmpAssociationSettingMakesItsStatusPass()
        Const CAPS As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media\Windows Media Player"
        Const USER_URL As String = "HKEY_CURRENT_USER\Software\Microsoft\Shell\Associations\UrlAssociations\mms\UserChoice"
        Using New RegistryGuard("HKEY_CLASSES_ROOT\Applications\wmplayer.exe", "HKEY_LOCAL_MACHINE\SOFTWARE\Clients\Media",
                                "HKEY_CLASSES_ROOT\.wma", "HKEY_CURRENT_USER\Software\Microsoft\Shell\Associations")
            Registry.SetValue("HKEY_CLASSES_ROOT\Applications\wmplayer.exe", "", "Windows Media Player")
            Registry.SetValue(CAPS & "\Capabilities\FileAssociations", ".wma", "WMP11.AssocFile.WMA")
            Registry.SetValue(CAPS & "\Capabilities\URLAssociations", "mms", "WMP11.AssocProtocol.MMS")
            Registry.SetValue(CAPS & "\Capabilities", "Hidden", 1)
            Registry.SetValue("HKEY_CLASSES_ROOT\.wma", "", "WMP11.AssocFile.WMA")
            ' The player declares mms in its capabilities, but the user's choice points to another
            ' ProgID, so the status starts as failing.
            Registry.SetValue(USER_URL, "Progid", "Other.Player")
            Dim wmp As New WmpAssociation()
            Env()
            Dim text As String = ""
            Assert.False(wmp.GetStatus(text))

            ' text is cleared before each call so that each check sees only that call's message.
            text = ""
            Assert.True(wmp.SetWmpAssociation(text), text)
            Assert.Contains("既定のプログラムに設定しました", text)
            text = ""
            Assert.True(wmp.GetStatus(text), text)
            ' After the setting, the user's choice for mms is the ProgID declared under
            ' Capabilities\URLAssociations.
            Assert.Equal("WMP11.AssocProtocol.MMS", Registry.GetValue(USER_URL, "Progid", Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub TheGeneralSettingsCommonPartAuthorizesTheProgramInTheFirewall()
        Using New RegistryGuard(WindowsKeys)
            OnWindows7()
            WithStubPrograms(
                Sub()
                    Using form As New GeneralSetupForm()
                        ' The basic settings made from the main window show once this window is active again.
                        form.Show()
                        ' The basic settings are made outside this window, as the main window
                        ' makes them.
                        Call New Prerequisite().SetEnv()
                        ' The Activated handler is invoked directly with the form as sender so
                        ' that the labels are refreshed.
                        invoke(form, "GeneralSetupForm_Activated", form, EventArgs.Empty)
                        Assert.Equal("完了", form.Controls.Find("popupLabel", True).Single().Text)

                        ' Every prompt of the common settings is answered, and four message boxes
                        ' are expected, the firewall one second.
                        Dim texts As List(Of String) = AnsweringMessageBoxes(Sub() invoke(form, "genSetButton_Click", form, EventArgs.Empty))
                        Assert.Equal(4, texts.Count)
                        Assert.Contains("Windowsファイアウォールの例外登録", texts(1))
                        For Each name As String In {"trustSitesLabel", "popupLabel", "browserComptLabel", "activeXFilterLabel", "browserAddonLabel", "browserLanguageLabel", "EncodeAutoLabel", "winFwLabel"}
                            Assert.Equal("完了", form.Controls.Find(name, True).Single().Text)
                        Next
                    End Using
                    ' A new FWAuthorization finds the entry assembly's path authorized after the
                    ' form is gone, which needs the test assembly to be the entry assembly.
                    Assert.True(New FWAuthorization().IsAuthorized(Assembly.GetEntryAssembly().Location))
                End Sub)
        End Using
    End Sub

End Class
