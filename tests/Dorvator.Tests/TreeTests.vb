''' <summary>
''' Folders and the tree: new, rename, delete, drag and drop, cut/copy/paste, undo, select all,
''' the views and panels, the path bar and Find, on a database made through the menus.
''' </summary>
Public Class TreeTests
    ''' <summary>
    ''' These prompt texts are compared word for word with what the Yes answers collect, in the
    ''' order the deletes run, so any change to a prompt's wording must be matched here.
    ''' </summary>
    Private Const MoveEntry As String = "Do you want to move this entry to the trash?"
    Private Const MoveFolder As String = "Do you want to move this folder and everything in it to the trash?"
    Private Const MoveEntries As String = "Do you want to move the selected entries to the trash?"
    Private Const DeleteEntry As String = "Do you really want to delete this entry? This cannot be undone."
    Private Const DeleteFolder As String = "Do you really want to delete this folder and everything in it? This cannot be undone."

    ''' <summary>
    ''' Two folders are made under My database, the tree is saved and reopened, and both must come
    ''' back as children of Nodes(1).
    ''' </summary>
    <Fact>
    Public Sub NewFolderGoesUnderTheSelectedFolderAndIsSaved()
        Using App As Running = NewDatabase()
            NewFolder(App, "Web")
            NewFolder(App, "Mail")
            SaveAndReopen(App)
            Assert.True(App.Dialogs.Done)
            ' Sorting makes the check independent of the order the tree lists its children in: Web
            ' was made first, Mail second, yet the expected array is alphabetic.
            Assert.Equal({"Mail", "Web"}, Names(App.Main.treeViewGfx.Nodes(1).Nodes).OrderBy(Function(n) n).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub LabelEditsAndEditRenameFoldersAndEntries()
        Using App As Running = NewDatabase()
            Dim Tree As TreeView = App.Main.treeViewGfx
            NewFolder(App, "Web")
            NewEntry(App, Sub(d) Boxes(d.PasswordControl1)(0).Text = "alice")
            Reselect(App, Tree.Nodes(1).Nodes(0))
            ' Raising OnAfterLabelEdit with the label already filled in runs the tree's handler
            ' for a finished in-place edit without opening an edit box.
            Raise(Tree, "OnAfterLabelEdit", New NodeLabelEditEventArgs(Tree.SelectedNode, "Sites"))
            Reselect(App, Tree.Nodes(1))
            Item(App.Main.ListView, "New entry").Selected = True
            ' The ListView's label edit event names its row by index, so the index is looked up by
            ' the row's current text just before raising.
            Raise(App.Main.ListView, "OnAfterLabelEdit", New LabelEditEventArgs(Item(App.Main.ListView, "New entry").Index, "Mail login"))

            ' Action, Edit on a folder asks for its new name.
            Reselect(App, Tree.Nodes(1).Nodes(0))
            ' The answer is registered before the click because the dialog appears during it; the
            ' handler fills the form's first text box and presses its accept button.
            App.Dialogs.Answer(Of Form)(Sub(f)
                                            All(Of TextBox)(f).First().Text = "Shops"
                                            CType(f.AcceptButton, Button).PerformClick()
                                        End Sub)
            App.Main.mnyActionEdit.PerformClick()
            SaveAndReopen(App)
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"Shops"}, Names(Tree.Nodes(1).Nodes))
            Reselect(App, Tree.Nodes(1))
            Assert.Equal({"Mail login", "Shops"}, Items(App.Main.ListView))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteAsksThenMovesEntriesAndFoldersToTheTrash()
        Using App As Running = NewDatabase()
            Dim Tree As TreeView = App.Main.treeViewGfx
            Dim Asked As New List(Of String)
            NewFolder(App, "Web")
            NewEntry(App, Sub(d) Boxes(d.PasswordControl1)(0).Text = "alice")
            Item(App.Main.ListView, "New entry").Selected = True
            ' Yes is called once before each delete so that delete's prompt gets answered and its
            ' text is added to Asked.
            Yes(App, Asked)
            App.Main.mnuDelete.PerformClick()
            Reselect(App, Tree.Nodes(1).Nodes(0))
            Yes(App, Asked)
            App.Main.mnuDelete.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({MoveEntry, MoveFolder}, Asked)
            ' After both deletes, My database has no child folders, and both rows are listed under
            ' Nodes(0), the trash.
            Assert.Empty(Tree.Nodes(1).Nodes)
            Reselect(App, Tree.Nodes(0))
            Assert.Equal({"New entry", "Web"}, Items(App.Main.ListView))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteInsideTheTrashIsForGood()
        Using App As Running = NewDatabase()
            Dim Tree As TreeView = App.Main.treeViewGfx
            Dim Asked As New List(Of String)
            NewFolder(App, "Web")
            NewEntry(App, Sub(d) Boxes(d.PasswordControl1)(0).Text = "alice")
            ' Select All picks the Web folder and the entry together, which is why the first
            ' prompt is MoveEntries rather than a singular one.
            App.Main.mnuSelectAll.PerformClick()
            Yes(App, Asked)
            App.Main.mnuDelete.PerformClick()
            Reselect(App, Tree.Nodes(0))
            Item(App.Main.ListView, "New entry").Selected = True
            Yes(App, Asked)
            App.Main.mnuDelete.PerformClick()
            ' The Web folder now sits under the trash node, and selecting it in the tree makes the
            ' third delete ask the folder prompt.
            Reselect(App, Tree.Nodes(0).Nodes(0))
            Yes(App, Asked)
            App.Main.mnuDelete.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({MoveEntries, DeleteEntry, DeleteFolder}, Asked)
            Reselect(App, Tree.Nodes(0))
            Assert.Empty(App.Main.ListView.Items)
            Reselect(App, Tree.Nodes(1))
            Assert.Empty(App.Main.ListView.Items)
        End Using
    End Sub

    <Fact>
    Public Sub UndoBringsBackADeletedEntryAndRedoDeletesItAgain()
        Using App As Running = NewDatabase()
            Dim Tree As TreeView = App.Main.treeViewGfx
            NewEntry(App, Sub(d) Boxes(d.PasswordControl1)(0).Text = "alice")
            Item(App.Main.ListView, "New entry").Selected = True
            ' A new list is passed because this test checks only the effect of answering Yes, not
            ' the prompt text.
            Yes(App, New List(Of String))
            App.Main.mnuDelete.PerformClick()
            App.Main.mnuEditUndo.PerformClick()
            Reselect(App, Tree.Nodes(1))
            Assert.Equal({"New entry"}, Items(App.Main.ListView))
            Reselect(App, Tree.Nodes(0))
            Assert.Empty(App.Main.ListView.Items)
            App.Main.mnuEditRedo.PerformClick()
            Reselect(App, Tree.Nodes(0))
            Assert.Equal({"New entry"}, Items(App.Main.ListView))
        End Using
    End Sub

    <Fact>
    Public Sub DragAndDropMovesRowsBetweenFolders()
        Using App As Running = NewDatabase()
            Dim Tree As TreeView = App.Main.treeViewGfx
            NewFolder(App, "Web")
            NewFolder(App, "Mail")
            NewFolder(App, "Bank")
            NewEntry(App, Sub(d) Boxes(d.PasswordControl1)(0).Text = "alice")
            ' The entry from the list onto the Web folder in the tree.
            Dim Entry As ListViewItem = Item(App.Main.ListView, "New entry")
            Entry.Selected = True
            ' Sibling folders are found by text rather than by index, so their order in the tree
            ' is not relied on.
            Dim Web As TreeNode = Tree.Nodes(1).Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "Web")
            ' Web.Bounds aims the drop at the Web node, and raising OnDragDrop runs the tree's
            ' drop handler directly.
            Raise(Tree, "OnDragDrop", Drop(Tree, Web.Bounds, Entry))
            ' The Mail folder from the tree onto the Web folder in the list.
            Reselect(App, Tree.Nodes(1))
            Dim Mail As TreeNode = Tree.Nodes(1).Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "Mail")
            ' Reselecting My database first refills the list, so Web is there as a row to drop the
            ' Mail node onto.
            Raise(App.Main.ListView, "OnDragDrop", Drop(App.Main.ListView, Item(App.Main.ListView, "Web").Bounds, Mail))
            ' The Bank folder from the list onto the Web folder in the list.
            Item(App.Main.ListView, "Bank").Selected = True
            Raise(App.Main.ListView, "OnDragDrop", Drop(App.Main.ListView, Item(App.Main.ListView, "Web").Bounds, Item(App.Main.ListView, "Bank")))
            SaveAndReopen(App)
            Assert.True(App.Dialogs.Done)
            ' After the three drops only Web is left under My database, and it holds both folders
            ' and the entry.
            Assert.Equal({"Web"}, Names(Tree.Nodes(1).Nodes))
            Reselect(App, Tree.Nodes(1).Nodes(0))
            Assert.Equal({"Bank", "Mail", "New entry"}, Items(App.Main.ListView))
        End Using
    End Sub

    <Fact>
    Public Sub CopyAndCutPasteEntriesIntoAnotherFolder()
        Using App As Running = NewDatabase()
            Dim Tree As TreeView = App.Main.treeViewGfx
            NewFolder(App, "Web")
            NewEntry(App, Sub(d) Boxes(d.PasswordControl1)(0).Text = "alice")
            Item(App.Main.ListView, "New entry").Selected = True
            App.Main.mnuEditCopy.PerformClick()
            Reselect(App, Tree.Nodes(1).Nodes(0))
            App.Main.mnuEditPaste.PerformClick()
            App.Main.mnuEditPaste.PerformClick()
            ' The first paste keeps the name because Web has no row with it; the second finds the
            ' name taken and adds "Copy of".
            Assert.Equal({"Copy of New entry", "New entry"}, Items(App.Main.ListView))
            Reselect(App, Tree.Nodes(1))
            Item(App.Main.ListView, "New entry").Selected = True
            App.Main.mnuEditCut.PerformClick()
            ' Cut takes the entry out of My database at once, before any paste, so only the Web
            ' folder is left in the list.
            Assert.Equal({"Web"}, Items(App.Main.ListView))
            Reselect(App, Tree.Nodes(1).Nodes(0))
            App.Main.mnuEditPaste.PerformClick()
            Assert.True(App.Dialogs.Done)
            ' Both "New entry" and "Copy of New entry" are taken in Web, so the pasted original is
            ' named "Copy (2) of New entry".
            Assert.Equal({"Copy (2) of New entry", "Copy of New entry", "New entry"}, Items(App.Main.ListView))
        End Using
    End Sub

    <Fact>
    Public Sub PasteGoesIntoAndOutOfTheTrash()
        Using App As Running = NewDatabase()
            Dim Tree As TreeView = App.Main.treeViewGfx
            NewFolder(App, "Web")
            Reselect(App, Tree.Nodes(1).Nodes(0))
            ' With the Web node selected in the tree, Cut takes the folder itself.
            App.Main.mnuEditCut.PerformClick()
            Reselect(App, Tree.Nodes(0))
            App.Main.mnuEditPaste.PerformClick()
            Assert.Equal({"Web"}, Names(Tree.Nodes(0).Nodes))
            Assert.Empty(Tree.Nodes(1).Nodes)
            ' Out again: cut from the trash's list, paste into My database.
            Reselect(App, Tree.Nodes(0))
            Item(App.Main.ListView, "Web").Selected = True
            App.Main.mnuEditCut.PerformClick()
            Reselect(App, Tree.Nodes(1))
            App.Main.mnuEditPaste.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Empty(Tree.Nodes(0).Nodes)
            Assert.Equal({"Web"}, Names(Tree.Nodes(1).Nodes))
        End Using
    End Sub

    <Fact>
    Public Sub EachViewShowsTheRowsItShouldAndIsKept()
        Using App As Running = NewDatabase()
            NewEntry(App, Sub(d) Boxes(d.PasswordControl1)(0).Text = "alice")
            App.Main.mnuViewTreeview.PerformClick()
            Assert.False(App.Main.ListView.Enabled)
            Assert.Equal({"New entry"}, Names(App.Main.treeViewGfx.Nodes(1).Nodes))
            Dim Views As New Dictionary(Of MenuItem, View) From {
                {App.Main.mnuViewList, View.List}, {App.Main.mnuViewSmallIcons, View.SmallIcon},
                {App.Main.mnuViewLargeIcons, View.LargeIcon}, {App.Main.mnuViewDetails, View.Details}}
            For Each Pair As KeyValuePair(Of MenuItem, View) In Views
                Pair.Key.PerformClick()
                Assert.Equal(Pair.Value, App.Main.ListView.View)
                Assert.Empty(App.Main.treeViewGfx.Nodes(1).Nodes)
            Next
            ' ViewMode keeps the mode clicked last in the loop, stored as the text "4".
            Assert.Equal("4", App.Main.ClassOptions.GetOption("ViewMode"))
        End Using
    End Sub

    <Fact>
    Public Sub ToolbarFoldersPathAndStatusBarHideAndShow()
        Using App As Running = NewDatabase()
            Dim Panels As New Dictionary(Of MenuItem, Control) From {
                {App.Main.mnuToolbar, App.Main.panToolbar}, {App.Main.mnuViewFolders, App.Main.treeViewGfx},
                {App.Main.mnuFullPath, App.Main.panPath}, {App.Main.mnuViewStatusBar, App.Main.StatusBar1}}
            For Each Pair As KeyValuePair(Of MenuItem, Control) In Panels
                Pair.Key.PerformClick()
                Assert.False(Pair.Value.Visible)
                Pair.Key.PerformClick()
                Assert.True(Pair.Value.Visible)
            Next
            App.Main.mnuViewStatusBar.PerformClick()
            Assert.Equal("0", App.Main.ClassOptions.GetOption("ShowStatusBar"))
        End Using
    End Sub

    <Fact>
    Public Sub PathBarCompletesAFolderAndGoesThere()
        Using App As Running = NewDatabase()
            NewFolder(App, "Web")
            Reselect(App, App.Main.treeViewGfx.Nodes(0))
            ' The text is set first so the KeyUp handler sees the partial path; Web is the only
            ' folder whose name starts with W, so the path completes to it.
            App.Main.cboFullPath.Text = "My database/W"
            Raise(App.Main.cboFullPath, "OnKeyUp", New KeyEventArgs(Keys.W))
            Assert.Equal("My database/Web", App.Main.cboFullPath.Text)
            App.Main.butGo.PerformClick()
            Assert.Equal("Web", App.Main.treeViewGfx.SelectedNode.Text)
            ' Going to a path both selects its node and records the path as the first recent path.
            Assert.Equal("My database/Web", App.Main.ClassOptions.GetOption("RecentPath0"))
        End Using
    End Sub

    <Fact>
    Public Sub FindSearchesEveryFolderAndFindNextMovesOn()
        Using App As Running = NewDatabase()
            Dim Tree As TreeView = App.Main.treeViewGfx
            NewFolder(App, "Web")
            NewFolder(App, "Mail")
            ' ToList takes the children up front, so the loop does not enumerate a collection that
            ' NewEntry and Reselect may change.
            For Each Folder As TreeNode In Tree.Nodes(1).Nodes.Cast(Of TreeNode)().ToList()
                Reselect(App, Tree.Nodes(1).Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = Folder.Text))
                NewEntry(App, Sub(d) Boxes(d.PasswordControl1)(0).Text = "alice")
            Next
            Reselect(App, Tree.Nodes(1))
            App.Main.mnuEditFind.PerformClick()
            App.Main.txtSearch.Text = "alice"
            App.Main.butSearch.PerformClick()
            ' cboFullPath shows the folder of the current hit, and the first hit is Web, the
            ' folder made first.
            Assert.Equal("My database/Web", App.Main.cboFullPath.Text)
            App.Main.mnuEditFindNext.PerformClick()
            Assert.Equal("My database/Mail", App.Main.cboFullPath.Text)
            ' The OK answer is queued for the message shown when Find Next has no further match,
            ' and Messages then holds only that text.
            App.Dialogs.Message(DialogResult.OK)
            App.Main.mnuEditFindNext.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"No entry matching ""alice"" was found."}, App.Dialogs.Messages)

            ' An apostrophe is searched for like any other character.
            Reselect(App, Tree.Nodes(1).Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "Mail"))
            ' The apostrophe entry goes only into Mail, so a hit there shows that the quote is
            ' matched as an ordinary character.
            NewEntry(App, Sub(d) Boxes(d.PasswordControl1)(0).Text = "o'neil")
            Reselect(App, Tree.Nodes(1))
            App.Main.txtSearch.Text = "o'neil"
            App.Main.butSearch.PerformClick()
            Assert.Equal("My database/Mail", App.Main.cboFullPath.Text)
        End Using
    End Sub
End Class
