Imports System.IO
Imports System.Xml
Imports Dorvator.Application
Imports Dorvator.UI.Dialog

Public Class DatabaseTests
    Private Shared Function Names(ByVal Tree As TreeView) As String()
        Return Tree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
    End Function

    Private Shared Sub Type(ByVal Box As TextBox, ByVal Text As String)
        Box.Text = Text
    End Sub

    ''' <summary>A new database saved under a password through File, Save.</summary>
    Private Shared Function SaveNew(ByVal App As Running, ByVal Password As String) As String
        Dim File1 As String = Path.Combine(Running.NewFolder(), "Safe.pdb")
        App.Main.mnuNewDatabase.PerformClick()
        App.Dialogs.Answer(Of NewPasswordDialog)(Sub(d)
                                                      Type(d.txtNew, Password)
                                                      Type(d.txtConfirm, Password)
                                                      d.butOk.PerformClick()
                                                  End Sub).File(File1)
        App.Main.mnuSave.PerformClick()
        Return File1
    End Function

    Private Shared Function Login(ByVal Password As String) As Action(Of Login)
        Return Sub(d)
                   d.txtPassword.Text = Password
                   d.butOk.PerformClick()
               End Sub
    End Function

    Private Shared Function Options() As XmlDocument
        Dim Doc As New XmlDocument
        Doc.Load(Path.Combine(ProductFolder, "Options", "MainForm.xml"))
        Return Doc
    End Function

    Private Shared Function OptionValue(ByVal Name As String) As String
        Return Options().SelectSingleNode("//Option[@Name='" & Name & "']/@Value").Value
    End Function

    <Fact>
    Public Sub NewDatabaseIsSavedWithItsPasswordAndOpensOnlyWithIt()
        Using App As New Running()
            App.Main.mnuNewDatabase.PerformClick()
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx))

            ' A mismatch is told, and the dialog stays for a second try.
            Dim File1 As String = Path.Combine(Running.NewFolder(), "Safe.pdb")
            App.Dialogs.Answer(Of NewPasswordDialog)(Sub(d)
                                                          Type(d.txtNew, "Secret1")
                                                          Type(d.txtConfirm, "Secret2")
                                                          d.butOk.PerformClick()
                                                          Type(d.txtConfirm, "Secret1")
                                                          d.butOk.PerformClick()
                                                      End Sub).Message(DialogResult.OK).File(File1)
            App.Main.mnuSave.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Single(App.Dialogs.Messages)
            Assert.True(File.Exists(File1))
            ' The progress dialog shown while saving leaves the window usable.
            Assert.True(App.Main.Enabled)
            App.Main.mnuClose.PerformClick()
            Assert.Empty(App.Main.treeViewGfx.Nodes)

            ' A wrong password is refused with the LoginFailed question; Yes tries again.
            App.Dialogs.File(File1).Answer(Of Login)(Login("Wrong")) _
                       .Answer(Of QuestionDialog)(Sub(d) d.butYes.PerformClick()) _
                       .Answer(Of Login)(Login("Secret1"))
            App.Main.mnuOpenDatabase.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx))

            ' Once opened, the file is offered again in File, Recent files.
            App.Main.mnuClose.PerformClick()
            Popup(App.Main.mnuRecent)
            App.Dialogs.Answer(Of Login)(Login("Secret1"))
            App.Main.mnuRecent.MenuItems.Cast(Of MenuItem)().Single(Function(m) m.Text = File1).PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx))
        End Using
    End Sub

    Private Shared Sub Popup(ByVal Menu As MenuItem)
        GetType(MenuItem).GetMethod("OnPopup", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Menu, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub FileThatIsNotADatabaseIsRefused()
        Using App As New Running()
            Dim File1 As String = Path.Combine(Running.NewFolder(), "Notes.pdb")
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
            Dim File1 As String = SaveNew(App, "Old1")
            ' A wrong old password is told and the dialog comes back; so is a mismatch.
            App.Dialogs.Answer(Of ChangePasswordDialog)(Sub(d)
                                                             Type(d.txtOldPassword, "Nope")
                                                             Type(d.txtNew, "New1")
                                                             Type(d.txtConfirm, "New1")
                                                             d.butOk.PerformClick()
                                                         End Sub) _
                       .Answer(Of InformationDialog)(Sub(d) d.butClose.PerformClick()) _
                       .Answer(Of ChangePasswordDialog)(Sub(d)
                                                             Type(d.txtOldPassword, "Old1")
                                                             Type(d.txtNew, "New1")
                                                             Type(d.txtConfirm, "Neu1")
                                                             d.butOk.PerformClick()
                                                             Type(d.txtConfirm, "New1")
                                                             d.butOk.PerformClick()
                                                         End Sub) _
                       .Answer(Of InformationDialog)(Sub(d) d.butClose.PerformClick())
            App.Main.mnuActionChangePass.PerformClick()
            App.Main.mnuSave.PerformClick()
            App.Main.mnuClose.PerformClick()
            Assert.True(App.Dialogs.Done)

            App.Dialogs.File(File1).Answer(Of Login)(Login("Old1")) _
                       .Answer(Of QuestionDialog)(Sub(d) d.butYes.PerformClick()) _
                       .Answer(Of Login)(Login("New1"))
            App.Main.mnuOpenDatabase.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx))
        End Using
    End Sub

    <Fact>
    Public Sub LockdownHidesTheDatabaseUntilItsPasswordIsGiven()
        Using App As New Running()
            SaveNew(App, "Lock1")
            App.Main.mnuActionLockdown.PerformClick()
            Assert.Empty(App.Main.treeViewGfx.Nodes)

            ' Restoring the minimised window resizes it, which asks for the password.
            App.Dialogs.Answer(Of Login)(Login("Wrong")).Answer(Of Login)(Login("Lock1"))
            App.Main.WindowState = FormWindowState.Normal
            App.Main.Width += 10
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx))
        End Using
    End Sub

    <Fact>
    Public Sub DatabasesMenuSwitchesToTheChosenDatabase()
        Using App As New Running()
            For i As Integer = 1 To 3
                App.Main.mnuNewDatabase.PerformClick()
            Next
            Dim Checked = Function() App.Main.mnuDatabases.MenuItems.Cast(Of MenuItem)().ToList().FindIndex(Function(m) m.Checked)
            ' The first one is closed (its question answered No), then the last one is chosen.
            Popup(App.Main.mnuDatabases)
            App.Main.mnuDatabases.MenuItems(0).PerformClick()
            App.Dialogs.Answer(Of QuestionDialog)(Sub(d) d.butNo.PerformClick())
            App.Main.mnuClose.PerformClick()
            Popup(App.Main.mnuDatabases)
            App.Main.mnuDatabases.MenuItems(1).PerformClick()
            Popup(App.Main.mnuDatabases)
            Assert.Equal(1, Checked())
            Assert.True(App.Dialogs.Done)
        End Using
    End Sub

    <Fact>
    Public Sub ExitAsksToSaveAChangedDatabaseAndKeepsTheWindowLayout()
        Dim File1 As String = Path.Combine(Running.NewFolder(), "Exit.pdb")
        Using App As New Running()
            App.Main.mnuNewDatabase.PerformClick()
            App.Main.Width = 900
            App.Dialogs.Answer(Of QuestionDialog)(Sub(d) d.butYes.PerformClick()) _
                       .Answer(Of NewPasswordDialog)(Sub(d)
                                                          Type(d.txtNew, "Exit1")
                                                          Type(d.txtConfirm, "Exit1")
                                                          d.butOk.PerformClick()
                                                      End Sub).File(File1)
            App.Main.mnuExit.PerformClick()
            Assert.True(App.Dialogs.Done)
        End Using
        Assert.True(File.Exists(File1))
        Assert.Equal("900", OptionValue("Width"))
    End Sub

    <Fact>
    Public Sub StartPageOpensARecentDatabase()
        Using App As New Running()
            Dim File1 As String = SaveNew(App, "Start1")
            App.Main.mnuClose.PerformClick()
            App.Dialogs.File(File1).Answer(Of Login)(Login("Start1"))
            App.Main.mnuOpenDatabase.PerformClick()
            App.Main.mnuClose.PerformClick()
            App.Dialogs.Answer(Of StartPage)(Sub(d)
                                                 GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(d.lblRecent, {EventArgs.Empty})
                                                 d.butOk.PerformClick()
                                             End Sub) _
                       .Answer(Of RecentList)(Sub(d) d.butOk.PerformClick()) _
                       .Answer(Of Login)(Login("Start1"))
            App.Main.mnuStartPage.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx))
        End Using
    End Sub

    <Fact>
    Public Sub SaveAsWritesACopyThatOpensWithTheSameKey()
        Using App As New Running()
            SaveNew(App, "Copy1")
            Dim File2 As String = Path.Combine(Running.NewFolder(), "Copy.pdb")
            App.Dialogs.File(File2)
            App.Main.mnuSaveAs.PerformClick()
            App.Main.mnuClose.PerformClick()
            App.Dialogs.File(File2).Answer(Of Login)(Login("Copy1"))
            App.Main.mnuOpenDatabase.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx))
        End Using
    End Sub
End Class
