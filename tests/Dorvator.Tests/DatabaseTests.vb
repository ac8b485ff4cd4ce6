Imports System.IO
Imports System.Reflection
Imports System.Xml
Imports Dorvator.Application
Imports Dorvator.UI.Dialog

Public Class DatabaseTests
    ''' <summary>
    ''' Reads a stored main-window option back from Options/MainForm.xml in the product folder. The
    ''' XPath picks the Option element whose Name attribute matches and returns its Value attribute;
    ''' an option that is not there makes .Value throw, which fails the test.
    ''' </summary>
    Private Shared Function OptionValue(ByVal Name As String) As String
        Dim Doc As New XmlDocument
        Doc.Load(Path.Combine(ProductFolder, "Options", "MainForm.xml"))
        Return Doc.SelectSingleNode("//Option[@Name='" & Name & "']/@Value").Value
    End Function

    <Fact>
    Public Sub NewDatabaseIsSavedWithItsPasswordAndOpensOnlyWithIt()
        Using App As New Running()
            App.Main.mnuNewDatabase.PerformClick()
            ' A new database shows two root nodes in this order, Trash then My database; the same
            ' pair later proves that a database was opened.
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx.Nodes))

            ' A first save that can't be written leaves the database new, so the next one asks again.
            App.Dialogs.Answer(Of NewPasswordDialog)(Sub(d)
                                                          d.txtNew.Text = "Secret1"
                                                          d.txtConfirm.Text = "Secret1"
                                                          d.butOk.PerformClick()
                                                      End Sub).File("/proc/Safe.pdb").Message(DialogResult.OK)
            ' The queue expects the password dialog before the file dialog, then one message box
            ' about the failed write under /proc, closed with OK.
            App.Main.mnuSave.PerformClick()

            ' A mismatch is told, and the dialog stays for a second try.
            Dim File1 As String = Path.Combine(Running.NewFolder(), "Safe.pdb")
            ' The mismatch message opens inside the first OK click. The Dialogs timer answers it
            ' with the Message queued next while this action waits, and the second click then goes
            ' on to the file dialog.
            App.Dialogs.Answer(Of NewPasswordDialog)(Sub(d)
                                                          d.txtNew.Text = "Secret1"
                                                          d.txtConfirm.Text = "Secret2"
                                                          d.butOk.PerformClick()
                                                          d.txtConfirm.Text = "Secret1"
                                                          d.butOk.PerformClick()
                                                      End Sub).Message(DialogResult.OK).File(File1)
            App.Main.mnuSave.PerformClick()
            Assert.True(App.Dialogs.Done)
            ' One message comes from the failed write under /proc and one from the mismatch.
            Assert.Equal(2, App.Dialogs.Messages.Count)
            Assert.True(File.Exists(File1))
            ' The progress dialog shown while saving leaves the window usable.
            Assert.True(App.Main.Enabled)
            ' The progress dialog's thread, run as after a save that ends before the dialog is shown,
            ' may not fail: that ends the program, though this test host goes on.
            Dim Slot As WindowData = CType(GetType(MainForm).GetField("WindowsData", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(App.Main), WindowData())(0)
            ' Slot 0 of MainForm's private WindowsData array is fetched by reflection, and its
            ' private thread method runs on the test thread. Invoke wraps anything that method
            ' throws in a TargetInvocationException, which fails the test.
            GetType(WindowData).GetMethod("EncryptProgressBarThreadWrapper", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Slot, Nothing)
            App.Main.mnuClose.PerformClick()
            Assert.Empty(App.Main.treeViewGfx.Nodes)

            ' A wrong password is refused with the LoginFailed question; Yes tries again.
            App.Dialogs.File(File1).Answer(Of Login)(Login("Wrong")) _
                       .Answer(Of QuestionDialog)(Sub(d) d.butYes.PerformClick()) _
                       .Answer(Of Login)(Login("Secret1"))
            ' Opening takes the queued answers in order: the file, the wrong password, Yes to the
            ' retry question, then the right password.
            App.Main.mnuOpenDatabase.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx.Nodes))

            ' Once opened, the file is offered again in File, Recent files.
            App.Main.mnuClose.PerformClick()
            ' The popup is raised first so that MenuItems holds the recent files the next lines
            ' search.
            Raise(App.Main.mnuRecent, "OnPopup", EventArgs.Empty)
            App.Dialogs.Answer(Of Login)(Login("Secret1"))
            ' Single also fails when File1 is listed more than once, so this also checks for
            ' duplicates.
            App.Main.mnuRecent.MenuItems.Cast(Of MenuItem)().Single(Function(m) m.Text = File1).PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx.Nodes))
        End Using
    End Sub

    <Fact>
    Public Sub FileThatIsNotADatabaseIsRefused()
        Using App As New Running()
            Dim File1 As String = Path.Combine(Running.NewFolder(), "Notes.pdb")
            ' No password can open this content, so the LoginFailed question appears; No ends the
            ' attempt with nothing loaded.
            File.WriteAllText(File1, "These are not encrypted blocks.")
            App.Dialogs.File(File1).Answer(Of Login)(Login("Any")) _
                       .Answer(Of QuestionDialog)(Sub(d) d.butNo.PerformClick())
            App.Main.mnuOpenDatabase.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Empty(App.Main.treeViewGfx.Nodes)
        End Using
    End Sub

    <Fact>
    Public Sub ChangedPasswordIsTheOnlyOneThatOpensTheSavedDatabase()
        Using App As New Running()
            ' SaveNew gives the path that the database was saved to under Old1.
            Dim File1 As String = SaveNew(App, "Old1")
            ' A wrong old password is told and the dialog comes back; so is a mismatch.
            App.Dialogs.Answer(Of ChangePasswordDialog)(Sub(d)
                                                             ' A dialog that has been answered is never answered
                                                             ' again, so the second ChangePasswordDialog answer
                                                             ' needs a fresh dialog to be shown after this one
                                                             ' closes.
                                                             d.txtOldPassword.Text = "Nope"
                                                             d.txtNew.Text = "New1"
                                                             d.txtConfirm.Text = "New1"
                                                             d.butOk.PerformClick()
                                                         End Sub) _
                       .Answer(Of InformationDialog)(Sub(d) d.butClose.PerformClick()) _
                       .Answer(Of ChangePasswordDialog)(Sub(d)
                                                             d.txtOldPassword.Text = "Old1"
                                                             d.txtNew.Text = "New1"
                                                             d.txtConfirm.Text = "Neu1"
                                                             ' The mismatch InformationDialog opens inside this
                                                             ' click and takes the answer queued after this one;
                                                             ' the second click then ends the dialog.
                                                             d.butOk.PerformClick()
                                                             d.txtConfirm.Text = "New1"
                                                             d.butOk.PerformClick()
                                                         End Sub) _
                       .Answer(Of InformationDialog)(Sub(d) d.butClose.PerformClick())
            App.Main.mnuActionChangePass.PerformClick()
            ' Save writes to File1 without a file dialog; if one appeared, it would be cancelled
            ' as unexpected and Done would be false.
            App.Main.mnuSave.PerformClick()
            App.Main.mnuClose.PerformClick()
            Assert.True(App.Dialogs.Done)

            ' The old password is now refused, so Yes to the retry is needed before New1 opens the
            ' file.
            App.Dialogs.File(File1).Answer(Of Login)(Login("Old1")) _
                       .Answer(Of QuestionDialog)(Sub(d) d.butYes.PerformClick()) _
                       .Answer(Of Login)(Login("New1"))
            App.Main.mnuOpenDatabase.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx.Nodes))
        End Using
    End Sub

    <Fact>
    Public Sub LockdownHidesTheDatabaseUntilItsPasswordIsGiven()
        Using App As New Running()
            ' A new database has no password: restored, it is back at once, and once saved it is not
            ' locked, so coming back to it from another asks nothing.
            App.Main.mnuNewDatabase.PerformClick()
            App.Main.mnuActionLockdown.PerformClick()
            App.Main.WindowState = FormWindowState.Normal
            ' Restoring the window and then changing its width fires the resize that asks for a
            ' password; no Login is queued here, so none may appear.
            App.Main.Width += 10
            Save(App, "New1")
            App.Main.mnuNewDatabase.PerformClick()
            Raise(App.Main.mnuDatabases, "OnPopup", EventArgs.Empty)
            ' Item 0 is the first database, the saved one; choosing it must open no Login dialog,
            ' which Done checks.
            App.Main.mnuDatabases.MenuItems(0).PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx.Nodes))

            SaveNew(App, "Lock1")
            App.Main.mnuActionLockdown.PerformClick()
            Assert.Empty(App.Main.treeViewGfx.Nodes)

            ' Restoring the minimised window resizes it, which asks for the password.
            App.Dialogs.Answer(Of Login)(Login("Wrong")).Answer(Of Login)(Login("Lock1"))
            ' Two Login answers with no QuestionDialog between them: after a wrong password here,
            ' the login is asked again at once, unlike when a file is opened.
            App.Main.WindowState = FormWindowState.Normal
            App.Main.Width += 10
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx.Nodes))
        End Using
    End Sub

    <Fact>
    Public Sub DatabasesMenuSwitchesToTheChosenDatabase()
        Using App As New Running()
            For i As Integer = 1 To 3
                App.Main.mnuNewDatabase.PerformClick()
            Next
            ' Gives the index of the checked item in the Databases menu, or -1 when no item is
            ' checked.
            Dim Checked = Function() App.Main.mnuDatabases.MenuItems.Cast(Of MenuItem)().ToList().FindIndex(Function(m) m.Checked)
            ' The first one is closed (its question answered No), then the last one is chosen.
            Raise(App.Main.mnuDatabases, "OnPopup", EventArgs.Empty)
            App.Main.mnuDatabases.MenuItems(0).PerformClick()
            ' Closing the first database, which is unsaved, asks whether to save it; No drops it
            ' and leaves two databases.
            App.Dialogs.Answer(Of QuestionDialog)(Sub(d) d.butNo.PerformClick())
            App.Main.mnuClose.PerformClick()
            Raise(App.Main.mnuDatabases, "OnPopup", EventArgs.Empty)
            App.Main.mnuDatabases.MenuItems(1).PerformClick()
            ' The popup is raised again so the check marks show the switch before Checked reads
            ' them.
            Raise(App.Main.mnuDatabases, "OnPopup", EventArgs.Empty)
            Assert.Equal(1, Checked())
            Assert.True(App.Dialogs.Done)
        End Using
    End Sub

    <Fact>
    Public Sub ExitAsksToSaveAChangedDatabaseAndKeepsTheWindowLayout()
        Dim File1 As String
        Using App As New Running()
            App.Main.mnuNewDatabase.PerformClick()
            ' This window width is what the options file must hold after exit.
            App.Main.Width = 900
            App.Dialogs.Answer(Of QuestionDialog)(Sub(d) d.butYes.PerformClick())
            ' AnswerSave returns the path that the save started by Yes is expected to write.
            File1 = AnswerSave(App, "Exit1")
            App.Main.mnuExit.PerformClick()
            Assert.True(App.Dialogs.Done)
        End Using
        Assert.True(File.Exists(File1))
        ' The width was written to the options file when the program exited.
        Assert.Equal("900", OptionValue("Width"))
    End Sub

    <Fact>
    Public Sub AStoredWindowThatRunsOffTheScreenIsFittedToIt()
        Dim Area As System.Drawing.Rectangle = Screen.PrimaryScreen.WorkingArea
        ' The stored layout starts 100 to the right and 50 down and is as large as the working
        ' area, so it runs off the right and bottom edges.
        Using App As New Running(Sub(r)
                                     r.Main.ClassOptions.SetOption("Left", "100")
                                     r.Main.ClassOptions.SetOption("Top", "50")
                                     r.Main.ClassOptions.SetOption("Width", CStr(Area.Width))
                                     r.Main.ClassOptions.SetOption("Height", CStr(Area.Height))
                                 End Sub)
            ' For a 1920 by 1040 working area, the stored window would end at 2020 and 1090, so
            ' its size is cut to 1820 by 990 to end at the area's edges.
            Assert.Equal({Area.Width - 100, Area.Height - 50}, {App.Main.Width, App.Main.Height})
        End Using
    End Sub

    <Fact>
    Public Sub StartPageOpensARecentDatabase()
        Using App As New Running()
            ' Saving and then opening File1 puts it in the recent list that the start page offers.
            Dim File1 As String = SaveNew(App, "Start1")
            App.Main.mnuClose.PerformClick()
            App.Dialogs.File(File1).Answer(Of Login)(Login("Start1"))
            App.Main.mnuOpenDatabase.PerformClick()
            App.Main.mnuClose.PerformClick()
            App.Dialogs.Answer(Of StartPage)(Sub(d)
                                                 ' Clicking the recent-files label and then OK brings
                                                 ' up the RecentList dialog, which is answered next.
                                                 Raise(d.lblRecent, "OnClick", EventArgs.Empty)
                                                 d.butOk.PerformClick()
                                             End Sub) _
                       .Answer(Of RecentList)(Sub(d) d.butOk.PerformClick()) _
                       .Answer(Of Login)(Login("Start1"))
            App.Main.mnuStartPage.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx.Nodes))
        End Using
    End Sub

    <Fact>
    Public Sub SaveAsWritesACopyThatOpensWithTheSameKey()
        Using App As New Running()
            SaveNew(App, "Copy1")
            Dim File2 As String = Path.Combine(Running.NewFolder(), "Copy.pdb")
            ' Only a file name is queued for Save As, with no password dialog, so the copy keeps
            ' the Copy1 key.
            App.Dialogs.File(File2)
            App.Main.mnuSaveAs.PerformClick()
            App.Main.mnuClose.PerformClick()
            App.Dialogs.File(File2).Answer(Of Login)(Login("Copy1"))
            App.Main.mnuOpenDatabase.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx.Nodes))
        End Using
    End Sub
End Class
