Imports System.IO
Imports System.Reflection
Imports Dorvator.Application

''' <summary>
''' The user's steps the tree, entry and search tests share: a new database, folders through
''' Mono's InputBox (a plain Form), entries through the template list and the entry sheet,
''' Save and reopen, and the events Mono raises for a drop, a label edit or a double-click.
''' </summary>
Friend Module Jobs
    ''' <summary>Starts the program with a new database and its "My database" folder selected.</summary>
    Friend Function NewDatabase() As Running
        Dim App As New Running()
        App.Main.mnuNewDatabase.PerformClick()
        App.Main.treeViewGfx.SelectedNode = App.Main.treeViewGfx.Nodes(1)
        Return App
    End Function

    Friend Sub NewFolder(ByVal App As Running, ByVal Name As String)
        App.Dialogs.Answer(Of Form)(Sub(f)
                                        All(Of TextBox)(f).First().Text = Name
                                        CType(f.AcceptButton, Button).PerformClick()
                                    End Sub)
        App.Main.mnuActionNewFolder.PerformClick()
    End Sub

    ''' <summary>Action, New: picks the template, lets Fill type into the sheet, then OK.</summary>
    Friend Sub NewEntry(ByVal App As Running, ByVal Fill As Action(Of PasswordForm), Optional ByVal Template As String = "Login")
        App.Dialogs.Answer(Of TemplateList)(Sub(d)
                                                 d.lstTemplates.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = Template).Selected = True
                                                 d.butOk.PerformClick()
                                             End Sub) _
                   .Answer(Of PasswordForm)(Sub(d)
                                                 Fill(d)
                                                 d.butOk.PerformClick()
                                             End Sub)
        App.Main.mnuViewNewDataSheet.PerformClick()
    End Sub

    ''' <summary>The sheet's text boxes in field order (Login: user name, password, expires, notes).</summary>
    Friend Function Boxes(ByVal Sheet As Control) As List(Of RichTextBox)
        Return All(Of RichTextBox)(Sheet).Where(Function(b) b.Tag IsNot Nothing).ToList()
    End Function

    ''' <summary>Answers the next question with Yes and adds its text to Texts.</summary>
    Friend Sub Yes(ByVal App As Running, ByVal Texts As List(Of String))
        App.Dialogs.Answer(Of Dorvator.UI.Dialog.QuestionDialog)(Sub(d)
                                                                     Texts.Add(d.txtMessage.Text)
                                                                     d.butYes.PerformClick()
                                                                 End Sub)
    End Sub

    ''' <summary>File, New database, then File, Save under Password; returns the file.</summary>
    Friend Function SaveNew(ByVal App As Running, ByVal Password As String) As String
        App.Main.mnuNewDatabase.PerformClick()
        Return Save(App, Password)
    End Function

    ''' <summary>File, Save of the open new database under Password; returns the file.</summary>
    Friend Function Save(ByVal App As Running, ByVal Password As String) As String
        Dim Database As String = AnswerSave(App, Password)
        App.Main.mnuSave.PerformClick()
        Return Database
    End Function

    ''' <summary>Answers what a new database's first save asks: the password, then the file name,
    ''' which is returned.</summary>
    Friend Function AnswerSave(ByVal App As Running, ByVal Password As String) As String
        Dim Database As String = Path.Combine(Running.NewFolder(), "Safe.pdb")
        App.Dialogs.Answer(Of NewPasswordDialog)(Sub(d)
                                                      d.txtNew.Text = Password
                                                      d.txtConfirm.Text = Password
                                                      d.butOk.PerformClick()
                                                  End Sub).File(Database)
        Return Database
    End Function

    ''' <summary>Answers the Login dialog with Password.</summary>
    Friend Function Login(ByVal Password As String) As Action(Of Login)
        Return Sub(d)
                   d.txtPassword.Text = Password
                   d.butOk.PerformClick()
               End Sub
    End Function

    ''' <summary>File, Save with a password, Close, then File, Open again.</summary>
    Friend Sub SaveAndReopen(ByVal App As Running)
        Dim Database As String = Save(App, "pw")
        App.Main.mnuClose.PerformClick()
        App.Dialogs.File(Database).Answer(Of Login)(Login("pw"))
        App.Main.mnuOpenDatabase.PerformClick()
    End Sub

    ''' <summary>Raises a control's or a menu's event as Mono does, through its protected On... method.</summary>
    Friend Sub Raise(ByVal Target As Object, ByVal Name As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {Args.GetType()}, Nothing).Invoke(Target, {Args})
    End Sub

    ''' <summary>A drop of Dragged at the middle of the target's bounds, in screen coordinates.</summary>
    Friend Function Drop(ByVal Target As Control, ByVal Bounds As System.Drawing.Rectangle, ByVal Dragged As Object) As DragEventArgs
        Dim At As System.Drawing.Point = Target.PointToScreen(New System.Drawing.Point(Bounds.X + Bounds.Width \ 2, Bounds.Y + Bounds.Height \ 2))
        Return New DragEventArgs(New DataObject(Dragged), 0, At.X, At.Y, DragDropEffects.Move, DragDropEffects.Move)
    End Function

    ''' <summary>Clicks a tree node, so the list shows it afresh even if it was selected.</summary>
    Friend Sub Reselect(ByVal App As Running, ByVal Node As TreeNode)
        App.Main.treeViewGfx.SelectedNode = Nothing
        App.Main.treeViewGfx.SelectedNode = Node
    End Sub

    Friend Function Names(ByVal Nodes As TreeNodeCollection) As String()
        Return Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray()
    End Function

    Friend Function Items(ByVal List As ListView) As String()
        Return List.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(t) t).ToArray()
    End Function

    Friend Function Item(ByVal List As ListView, ByVal Text As String) As ListViewItem
        Return List.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = Text)
    End Function

    ''' <summary>The texts the details pane shows, in order.</summary>
    Friend Function Details(ByVal App As Running) As String()
        Return App.Main.detailsPanel.Controls.OfType(Of RichTextBox)().OrderBy(Function(b) b.Top).Select(Function(b) b.Text).ToArray()
    End Function
End Module
