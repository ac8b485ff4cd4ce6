Imports System.IO
Imports Dorvator.Application

Public Class DatabaseTests
    Private Shared Function Names(ByVal Tree As TreeView) As String()
        Return Tree.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
    End Function

    <Fact>
    Public Sub NewDatabaseIsSavedWithItsPasswordAndOpensOnlyWithIt()
        Using App As New Running()
            Dim File1 As String = Path.Combine(Running.NewFolder(), "Safe.pdb")
            App.Main.mnuNewDatabase.PerformClick()
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx))

            App.Dialogs.Answer(Of NewPasswordDialog)(Sub(d)
                                                          d.txtNew.Text = "Secret1"
                                                          d.txtConfirm.Text = "Secret1"
                                                          d.butOk.PerformClick()
                                                      End Sub).File(File1)
            App.Main.mnuSave.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.True(File.Exists(File1))

            App.Main.mnuClose.PerformClick()
            Assert.Empty(App.Main.treeViewGfx.Nodes)

            App.Dialogs.File(File1).Answer(Of Login)(Sub(d)
                                                         d.txtPassword.Text = "Wrong"
                                                         d.butOk.PerformClick()
                                                     End Sub) _
                       .Answer(Of Dorvator.UI.Dialog.QuestionDialog)(Sub(d) d.butYes.PerformClick()) _
                       .Answer(Of Login)(Sub(d)
                                             d.txtPassword.Text = "Secret1"
                                             d.butOk.PerformClick()
                                         End Sub)
            App.Main.mnuOpenDatabase.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Trash", "My database"}, Names(App.Main.treeViewGfx))
        End Using
    End Sub
End Class
