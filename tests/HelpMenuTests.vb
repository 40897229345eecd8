''' <summary>
''' Exercises the Help menu of the main invoice window: the tutorial and contact windows, the about
''' box and the update check. UpdateList writes a temporary update list whose only line is a version
''' derived from the running one, or points the update address at a file that was never created.
''' This drives the about box's update label into each of the states the tests expect. Every test
''' starts from Given.NewUser and queues Robot handlers before clicking the menu that opens a
''' window.
''' </summary>
Public Class HelpMenuTests
    ''' <summary>
    ''' Points the update address at a list whose newest version is the running one plus a major
    ''' version step, or at a missing file when the step is negative.
    ''' </summary>
    Private Shared Sub UpdateList(majorStep As Integer)
        ' GetTempFileName creates an empty file. With a negative step the path gets a suffix, so
        ' the address names a file that does not exist.
        Dim list As String = IO.Path.GetTempFileName()
        Dim running As New Version(Split(CustomerRepository.VersionText, " ").Last())
        ' With Major 2, step 1 writes 3.0 and a line feed, while step 0 writes 2.0, which is no
        ' newer than 2.3.
        If majorStep >= 0 Then IO.File.WriteAllText(list, New Version(running.Major + majorStep, 0).ToString & vbLf) Else list &= ".missing"
        ConfigStore.Save("UpdateAddress", list)
    End Sub

    <Fact>
    Public Sub TutorialAndContactUsOpenTheirTexts()
        Ui.Run(Sub()
                   Given.NewUser()
                   Dim texts As New List(Of String)
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       ' HelpForm holds the tutorial and is closed directly; PreferencesForm
                       ' carries the contact text here and is left with OK.
                       robot.OnWindow(Of HelpForm)(Sub(help)
                                                       texts.Add(help.tutorialTextBox.Text)
                                                       help.Close()
                                                   End Sub) _
                            .OnWindow(Of PreferencesForm)(Sub(contact)
                                                              texts.Add(contact.contactLabel.Text)
                                                              contact.okButton.PerformClick()
                                                          End Sub)
                       ' The menu clicks run in this order, so texts(0) is the tutorial and
                       ' texts(1) the contact text.
                       form.TutorialMenu.PerformClick()
                       form.ContactUsMenu.PerformClick()
                       robot.Finish()
                   End Using
                   Assert.StartsWith("How to print an invoice", texts(0))
                   Assert.StartsWith("Questions", texts(1))
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProductItsVersionAndTheUpdateState()
        Ui.Run(Sub()
                   Given.NewUser()
                   Dim shown As String() = {}
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       ' Step 0 makes the list's version no newer than the running one.
                       UpdateList(0)
                       robot.OnWindow(Of PrintForm)(Sub(about)
                                                        shown = {about.productLabel.Text, about.versionLabel.Text, about.updateLabel.Text}
                                                        about.okButton.PerformClick()
                                                    End Sub)
                       form.AboutMenu.PerformClick()
                       robot.Finish()
                           ' The About menu's text is a fixed prefix followed by the product name.
                           Assert.Equal(StringTable.GetString835() & "AppCustomers", form.AboutMenu.Text)
                   End Using
                   ' The about box shows the product name, the full VersionText and the "newest"
                   ' state.
                   Assert.Equal({"AppCustomers", CustomerRepository.VersionText, "This is the newest version."}, shown)
                   Assert.StartsWith(StringTable.GetString830(), CustomerRepository.VersionText)
               End Sub)
    End Sub

    <Fact>
    Public Sub SpecialUpdateOpensTheAboutBoxUnlessTheProgramIsCurrent()
        Ui.Run(Sub()
                   Given.NewUser()
                   Dim states As New List(Of String)
                   Using form As InvoiceForm = Given.Invoice(), robot As New Robot
                       robot.OnWindow(Of PrintForm)(Sub(about)
                                                        states.Add(about.updateLabel.Text)
                                                        about.Close()
                                                    End Sub) _
                            .OnWindow(Of PrintForm)(Sub(about)
                                                        states.Add(about.updateLabel.Text)
                                                        about.Close()
                                                    End Sub)
                       ' Steps 0, 1 and -1 in turn: a current program opens no about box, a newer
                       ' list opens one, and an unreadable list opens one with an error state.
                       For Each majorStep As Integer In {0, 1, -1}
                           UpdateList(majorStep)
                           form.SpecialUpdateMenu.PerformClick()
                           ' The target count after each step is 0 after step 0, 1 after step 1
                           ' and 2 after step -1. For step 0 the condition already holds, so
                           ' nothing is waited for.
                           Given.Wait(Function() states.Count = If(majorStep < 0, 2, majorStep))
                       Next
                       robot.Finish()
                   End Using
                   ' Only two states are recorded, because the current program showed no about
                   ' box.
                   Assert.Equal({"A newer version is available.", "The update list could not be read."}, states)
               End Sub)
    End Sub

    <Fact>
    Public Sub ANewerVersionOpensTheAboutBoxAtTheStart()
        Ui.Run(Sub()
                   Given.NewUser()
                   ' VersionText is rebuilt from its fixed prefix and the assembly version, so
                   ' UpdateList(1) writes the assembly's major number plus one.
                   CustomerRepository.VersionText = StringTable.GetString830() & GetType(InvoiceForm).Assembly.GetName().Version.ToString
                   UpdateList(1)
                   Using robot As New Robot
                       ' The only handler closes the about box that opening the main window is
                       ' expected to show.
                       robot.OnWindow(Of PrintForm)(Sub(about) about.Close())
                       ' Given.Invoice pumps messages until the sale code appears; the window is
                       ' disposed before Finish.
                       Given.Invoice().Dispose()
                       robot.Finish()
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgram()
        Ui.Run(Sub()
                   Given.NewUser()
                   Dim form As InvoiceForm = Given.Invoice()
                   ' No Robot is set up, so Exit is expected to ask nothing before the window is
                   ' disposed.
                   form.ExitMenu.PerformClick()
                   Assert.True(form.IsDisposed)
               End Sub)
    End Sub
End Class
