' Keeps a WinForms tree view, list view, details panel, toolbar and path box in step with an
' XML-backed password store, whose rows are identified by GUIDs held in each control item's Tag.
' The views are rebuilt from the XML rather than patched. RefreshTreeview and RefreshListView
' redraw from DataStorage. SelectNode records the current row in selectedNode and in the store's
' Selected flags, then refreshes the details, toolbar and action panels. Edits such as cut, copy,
' paste, delete, move, rename and new folder change the XML directly, then call DataChanged, which
' hands a full XML snapshot to the undo history and updates the window title. The shared
' ReallySuspendLayout flag makes the control event handlers return early while a redraw runs, so
' programmatic selection is not fed back into the store.
Imports Dorvator.Data
Imports Dorvator.Data.DataStorage
Imports Dorvator.Globalization.Language
Imports Dorvator.Error.ErrorHandler
Imports Dorvator.UI.Dialog
Imports Dorvator.Utilities

''' <summary>
''' Besides the control references, the class holds only the current selection, the cut/copy
''' clipboard and the undo history; everything shown is redrawn from the XML in DataStorage.
''' </summary>
Public Class TVClass

    ''' <summary>
    ''' Positions of the buttons in ToolBar1.Buttons, separators included, because each value is
    ''' used directly as a button index in RefreshToolbar; adding or reordering toolbar buttons
    ''' means changing this list in the same order.
    ''' </summary>
    Private Enum ToolbarEnum
        Save
        Seperator0
        Up
        Seperator1
        NewDataSheet
        NewFolder
        Delete
        Seperator2
        Details
        Seperator3
        Folders
        Views
        Lockdown
    End Enum

    ''' <summary>
    ''' The views of the View menu, in the order that the ViewMode option stores them.
    ''' </summary>
    Public Enum ViewMode
        TreeViewMode
        ListViewMode
        IconViewMode
        LargeIconMode
        DetailViewMode
    End Enum


#Region " Variables "
    ''' <summary>
    ''' The controls belong to the main form and are handed in by the constructor; WithEvents lets
    ''' the Handles clauses in the control events region attach to whichever instance is assigned.
    ''' </summary>
    Public WithEvents TVGfx As Windows.Forms.TreeView
    Public WithEvents ListView As Windows.Forms.ListView
    Public WithEvents ToolBar1 As Windows.Forms.ToolBar
    Private Details As Windows.Forms.Panel
    Private Status As Windows.Forms.StatusBar
    Private Actions As Windows.Forms.Panel
    ''' <summary>
    ''' Set by Draw when it reaches the trashcan row.
    ''' </summary>
    Private TrashTreeviewNode As Windows.Forms.TreeNode
    ''' <summary>
    ''' Deep clones of rows taken by CutNode or CopyNode. A new collection replaces it on each cut
    ''' or copy, and it is left in place after pasting, so the same rows can be pasted more than
    ''' once. It is Nothing until the first cut or copy, which PasteNode checks.
    ''' </summary>
    Private ClipboardXMLNodes As Collection
    ''' <summary>
    ''' When True, Draw leaves data sheets out of the tree, so the tree shows folders and the
    ''' trashcan only and data sheets appear only in the list view.
    ''' </summary>
    Private FolderButtonPressedVar As Boolean = True
    Private MiscUtils As New Dorvator.Application.Utils
    ''' <summary>
    ''' Confirmation dialogs built once in the constructor; DeleteNode picks one by whether the
    ''' target is a folder or an element, whether several list items are selected, and whether the
    ''' tree selection lies inside the trashcan.
    ''' </summary>
    Private DeleteFolderPrompt As QuestionDialog
    Private DeleteElementPrompt As QuestionDialog
    Private MoveFolderToTrashPrompt As QuestionDialog
    Private MoveElementToTrashPrompt As QuestionDialog
    Private DeleteElementsPrompt As QuestionDialog
    Private MoveElementsToTrashPrompt As QuestionDialog
    Private AppInfo As Information
    Private Res As Resource
    Private DataStorage As DataStorage.PasswordStorage
    ''' <summary>
    ''' Captured once at construction. Display names are read and written under this culture key,
    ''' while the empty key holds culture-neutral values such as password, checkbox and date fields.
    ''' </summary>
    Private CurrentCultureName As String = Threading.Thread.CurrentThread.CurrentCulture.Name
    Private Path As Windows.Forms.ComboBox
    ''' <summary>
    ''' Dynamic detail controls rebuilt by RefreshDetails; the label, text and checkbox arrays are
    ''' erased at the start of each rebuild.
    ''' </summary>
    Private lblCollection() As Windows.Forms.Label
    Private txtCollection() As Windows.Forms.RichTextBox
    Private chkCollection() As Windows.Forms.CheckBox
    Private butCollection() As Windows.Forms.Button
    Private FileSystem As Dorvator.Data.File 'file class
    Private ParentForm As Windows.Forms.Form 'main form
    Private CurrentWindowData As WindowData
    ''' <summary>
    ''' GUID last drawn in the details panel, Guid.Empty at start; RefreshDetails skips a rebuild
    ''' when asked for this GUID again without ForceRedraw.
    ''' </summary>
    Private RefreshDetailsGUID As Guid = Nothing
    Private Search As Windows.Forms.Panel
    ''' <summary>
    ''' Set while the tree or list is being rebuilt. While it is True every control event handler
    ''' below returns at once, so selection, expansion and label events raised by a redraw do not
    ''' call SelectNode or rewrite Expanded flags.
    ''' </summary>
    Public ReallySuspendLayout As Boolean = False
    Private Const MaxNumberOfCharsInFormTitleFile As Integer = 75
    Public histry As New History(10) 'history object with max of 10 items.
    ''' <summary>
    ''' Guid.Empty (Nothing for a Guid) means no selection. It holds a single row; several list
    ''' selections are read straight from ListView.SelectedItems.
    ''' </summary>
    Public selectedNode As Guid 'current position or selected row
    ''' <summary>
    ''' Options read from the per-user TreeView.xml as strings, where "1" means a feature is on.
    ''' </summary>
    Public ClassOptions As [Option].OptionHandler 'class options class
#End Region

#Region " New "
    ''' <summary>
    ''' Res and FileSystem must exist before GetOptions, which builds the options path from
    ''' FileSystem. The controls and window data must be stored before the final DataChanged, whose
    ''' RefreshTitle writes ParentForm.Text. That call also gives the loaded XML to the history as
    ''' its first entry, the point Undo can return to.
    ''' </summary>
    Public Sub New(ByVal ApplicationInfo As Information, _
                    ByRef TVGfxRef As Windows.Forms.TreeView, _
                    ByRef DS As DataStorage.PasswordStorage, _
                    ByRef oToolBar1 As Windows.Forms.ToolBar, _
                    ByRef DetailsBox As Windows.Forms.Panel, _
                    ByRef StatusBr As Windows.Forms.StatusBar, _
                    ByRef ActionsBox As Windows.Forms.Panel, _
                    ByRef ListViewRef As Windows.Forms.ListView, _
                    ByRef FullPath As Windows.Forms.ComboBox, _
                    ByRef ParentMainForm As Windows.Forms.Form, _
                    ByRef WinData As WindowData, _
                    ByRef SearchBox As Windows.Forms.Panel)
        AppInfo = ApplicationInfo
        ParentForm = ParentMainForm
        CurrentWindowData = WinData
        Res = New Resource("Dorvator.Application", "TreeView")
        FileSystem = New Dorvator.Data.File(AppInfo)
        GetOptions()
        Status = StatusBr
        ' Each prompt is tied to a key in TreeView.xml and gets its localised question text.
        DeleteFolderPrompt = New QuestionDialog(AppInfo, "TreeView.xml", "ShowDeleteFolderDialog", Res.GetString("DeleteFolder"))
        DeleteElementPrompt = New QuestionDialog(AppInfo, "TreeView.xml", "ShowDeleteElementDialog", Res.GetString("DeleteElement"))
        MoveFolderToTrashPrompt = New QuestionDialog(AppInfo, "TreeView.xml", "ShowMoveFolderToTrashDialog", Res.GetString("MoveFolderToTrash"))
        MoveElementToTrashPrompt = New QuestionDialog(AppInfo, "TreeView.xml", "ShowMoveElementToTrashDialog", Res.GetString("MoveElementToTrash"))
        DeleteElementsPrompt = New QuestionDialog(AppInfo, "TreeView.xml", "ShowDeleteElementsDialog", Res.GetString("DeleteElements"))
        MoveElementsToTrashPrompt = New QuestionDialog(AppInfo, "TreeView.xml", "ShowMoveElementsToTrashDialog", Res.GetString("MoveElementsToTrash"))

        DataStorage = DS
        ToolBar1 = oToolBar1 'main toolbar
        TVGfx = TVGfxRef
        ListView = ListViewRef
        Actions = ActionsBox
        Details = DetailsBox
        Search = SearchBox
        Path = FullPath
        DataChanged()
    End Sub

    ''' <summary>
    ''' Loads the per-user TreeView.xml options from the user options folder. On failure the error
    ''' goes to ShowDialog and ClassOptions keeps its previous value, which is Nothing on the first
    ''' call.
    ''' </summary>
    Public Sub GetOptions()
        Try
            ClassOptions = New [Option].OptionHandler(AppInfo, FileSystem.UserOptionsPath & "\TreeView.xml")
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub


#End Region

#Region " Methods "
    ''' <summary>
    ''' A new, unsaved file shows only its file name without extension, and a saved file shows the
    ''' full stored path; both pass through TrimCenter with the 75-character limit. A trailing
    ''' asterisk marks a new or modified file, so an unsaved new file "Safe.xml" shows as "Dorvator
    ''' &lt;name&gt; - Safe*".
    ''' </summary>
    Public Sub RefreshTitle()
        If CurrentWindowData.IsNew Then 'if file is not saved
            ParentForm.Text = "Dorvator " & AppInfo.Name & " - " & _
                Utilities.String.TrimCenter(IO.Path.GetFileNameWithoutExtension(CurrentWindowData.File), MaxNumberOfCharsInFormTitleFile) & "*"
        Else
            If CurrentWindowData.HasChanged Then 'if file has been modified
                ParentForm.Text = "Dorvator " & AppInfo.Name & " - " & _
                    Utilities.String.TrimCenter(CurrentWindowData.File, MaxNumberOfCharsInFormTitleFile) & "*"
            Else
                ParentForm.Text = "Dorvator " & AppInfo.Name & " - " & _
                    Utilities.String.TrimCenter(CurrentWindowData.File, MaxNumberOfCharsInFormTitleFile)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recursively adds the folder, trashcan and data sheet rows directly under oNode as tree nodes
    ''' below TVParentNode, or at the top level when TVParentNode is Nothing. Each node's Tag holds
    ''' the row GUID, which every lookup in this class relies on. Folders and the trashcan recurse
    ''' into their own rows. Data sheets are leaves and are skipped entirely while
    ''' FolderButtonPressed is True.
    ''' </summary>
    Private Sub Draw(ByRef oNode As Xml.XmlNode, ByRef TVParentNode As Windows.Forms.TreeNode)
        Dim I As Integer
        Dim NodeName As String
        Dim NodeRowType As DataStorage.PasswordStorage.RowType
        Dim LocalNodeList As Xml.XmlNodeList
        Dim CurrentNodeGUID, TreeviewNodeGUID As Guid
        Dim TreeViewNode As Windows.Forms.TreeNode
        Dim FoundNode As Xml.XmlNode
        'loop through nodes
        LocalNodeList = oNode.SelectNodes("Row[@RowType='" & PasswordStorage.RowType.DataSheet & "' or @RowType='" & PasswordStorage.RowType.Folder & "' or @RowType='" & PasswordStorage.RowType.Trashcan & "']")
        ' The XPath above keeps only child Row elements whose RowType attribute equals the numeric
        ' value of DataSheet, Folder or Trashcan, so field rows are ignored; the list comes back
        ' in document order, which becomes the display order.
        For I = 0 To LocalNodeList.Count - 1 'loop through the childnodes
            ' RowType is stored in the attribute as a number and converted implicitly to the enum.
            NodeRowType = LocalNodeList.Item(I).Attributes.GetNamedItem("RowType").Value
            CurrentNodeGUID = New Guid(LocalNodeList.Item(I).Attributes.GetNamedItem("GUID").Value)
            NodeName = DataStorage.Name(CurrentCultureName, CurrentNodeGUID)
            If NodeRowType <> PasswordStorage.RowType.DataSheet Then '<test is for the data node so we do not add that node to the treeview
                If Not (TVParentNode Is Nothing) Then
                    TreeViewNode = TVParentNode.Nodes.Add(NodeName)
                Else
                    TreeViewNode = TVGfx.Nodes.Add(NodeName)
                End If
                TreeViewNode.Tag = CurrentNodeGUID
                FoundNode = oNode.SelectNodes("Row[@RowType='" & PasswordStorage.RowType.DataSheet & "' or @RowType='" & PasswordStorage.RowType.Folder & "' or @RowType='" & PasswordStorage.RowType.Trashcan & "']").Item(I)
                Draw(FoundNode, TreeViewNode)
                ' The trashcan takes its icons from its own Icon1 and Icon2 attributes. Folders
                ' get theirs from TemplateIcon1/2 keyed by the folder's own GUID, while data
                ' sheets below use their template's GUID.
                If NodeRowType = PasswordStorage.RowType.Trashcan Then
                    TreeViewNode.ImageIndex = LocalNodeList.Item(I).Attributes.GetNamedItem("Icon1").Value
                    TreeViewNode.SelectedImageIndex = LocalNodeList.Item(I).Attributes.GetNamedItem("Icon2").Value
                    TrashTreeviewNode = TreeViewNode
                Else
                    TreeViewNode.ImageIndex = DataStorage.TemplateIcon1(CurrentNodeGUID)
                    TreeViewNode.SelectedImageIndex = DataStorage.TemplateIcon2(CurrentNodeGUID)
                End If
                ' Applies the stored Expanded flag to the new node. The BeforeExpand and
                ' BeforeCollapse handlers return early because RefreshTreeview has set
                ' ReallySuspendLayout, so the flag is not rewritten by this call.
                If DataStorage.Expanded(CurrentNodeGUID) Then
                    TreeViewNode.Expand()
                Else
                    TreeViewNode.Collapse()
                End If
                ' Restores the selection saved in the store. SelectNode is called directly because
                ' AfterSelect is ignored during the redraw, and its same-GUID check makes this do
                ' nothing when the row is already current.
                If DataStorage.Selected(CurrentNodeGUID) Then
                    TVGfx.SelectedNode = TreeViewNode
                    SelectNode(TreeViewNode.Tag)
                End If
            Else
                ' Data sheets are drawn only when folder-only mode is off, and they get no
                ' recursive call because they have no rows to show.
                If Not FolderButtonPressed Then
                    If Not (TVParentNode Is Nothing) Then
                        TreeViewNode = TVParentNode.Nodes.Add(NodeName)
                    Else
                        TreeViewNode = TVGfx.Nodes.Add(NodeName)
                    End If
                    TreeViewNode.Tag = CurrentNodeGUID
                    TreeviewNodeGUID = DataStorage.TemplateGUID(CurrentNodeGUID)
                    TreeViewNode.ImageIndex = DataStorage.TemplateIcon1(TreeviewNodeGUID)
                    TreeViewNode.SelectedImageIndex = DataStorage.TemplateIcon2(TreeviewNodeGUID)
                    If DataStorage.Selected(CurrentNodeGUID) Then
                        TVGfx.SelectedNode = TreeViewNode
                        SelectNode(TreeViewNode.Tag)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clears the tree and redraws it from DataStorage.Root, then applies the four display options;
    ''' an option value of "1" turns a feature on and anything else turns it off.
    ''' </summary>
    Public Sub RefreshTreeview()
        Dim XMLRootNode As Xml.XmlNode
        TVGfx.SuspendLayout()
        ReallySuspendLayout = True
        ' Removing a top-level node removes its whole subtree. GetNodeCount(True) counts every
        ' level, but it reaches zero exactly when the top level is empty.
        While TVGfx.GetNodeCount(True) > 0
            TVGfx.Nodes.Remove(TVGfx.Nodes(0))
        End While
        XMLRootNode = DataStorage.Root
        Draw(XMLRootNode, Nothing)
        ' Cleared before the options are applied, so events raised from here on are handled
        ' normally.
        ReallySuspendLayout = False
        If ClassOptions.GetOption("FullRowSelection") = "1" Then
            TVGfx.FullRowSelect = True
        Else
            TVGfx.FullRowSelect = False
        End If
        If ClassOptions.GetOption("ShowLines") = "1" Then
            TVGfx.ShowLines = True
        Else
            TVGfx.ShowLines = False
        End If
        If ClassOptions.GetOption("ShowPlusMinus") = "1" Then
            TVGfx.ShowPlusMinus = True
        Else
            TVGfx.ShowPlusMinus = False
        End If
        If ClassOptions.GetOption("ShowRootLines") = "1" Then
            TVGfx.ShowRootLines = True
        Else
            TVGfx.ShowRootLines = False
        End If
        TVGfx.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Lists the rows of one folder: the selected folder or trashcan, the parent of a selected data
    ''' sheet, or the XML root when nothing is selected or the row is not found. Data sheet items
    ''' get four subitems in a fixed order (template name, template description, created time,
    ''' modified time), which has to match the list view's columns. Folders and the trashcan get
    ''' only a name and their Icon1 attribute.
    ''' </summary>
    Public Sub RefreshListView()
        Dim XMLRootNode As Xml.XmlNode
        Dim LocalNodeList As Xml.XmlNodeList
        Dim CurrentNodeGUID, TreeviewNodeGUID As Guid
        Dim NodeName As String
        Dim NewListViewNode As Windows.Forms.ListViewItem
        Dim SubItem As New Windows.Forms.ListViewItem.ListViewSubItem
        Dim I As Integer

        ReallySuspendLayout = True
        ListView.SuspendLayout()
        ListView.Items.Clear()
        If selectedNode <> Nothing Then
            If DataStorage.GetRowType(selectedNode) = PasswordStorage.RowType.DataSheet Then
                XMLRootNode = DataStorage.GetRowNode(selectedNode)
                If Not XMLRootNode Is Nothing Then
                    XMLRootNode = XMLRootNode.ParentNode
                End If
            Else
                XMLRootNode = DataStorage.GetRowNode(selectedNode)
            End If
        End If
        ' XMLRootNode starts as Nothing, so both an empty selection and a missing row fall back to
        ' the root.
        If XMLRootNode Is Nothing Then XMLRootNode = DataStorage.Root
        LocalNodeList = XMLRootNode.SelectNodes("Row[@RowType='" & PasswordStorage.RowType.DataSheet & "' or @RowType='" & PasswordStorage.RowType.Folder & "' or @RowType='" & PasswordStorage.RowType.Trashcan & "']")
        For I = 0 To LocalNodeList.Count - 1 'loop through the childnodes
            CurrentNodeGUID = New Guid(LocalNodeList.Item(I).Attributes.GetNamedItem("GUID").Value)
            NodeName = DataStorage.Name(CurrentCultureName, CurrentNodeGUID)
            NewListViewNode = ListView.Items.Add(NodeName)
            NewListViewNode.Tag = CurrentNodeGUID
            If DataStorage.GetRowType(CurrentNodeGUID) = PasswordStorage.RowType.DataSheet Then
                ' Takes the template GUID straight from the row's TemplateGUID attribute, whereas
                ' Draw asks DataStorage.TemplateGUID for it.
                TreeviewNodeGUID = New Guid(LocalNodeList.Item(I).Attributes.GetNamedItem("TemplateGUID").Value)
                NewListViewNode.ImageIndex = DataStorage.TemplateIcon1(TreeviewNodeGUID)
                SubItem = New Windows.Forms.ListViewItem.ListViewSubItem(NewListViewNode, DataStorage.TemplateName(CurrentCultureName, TreeviewNodeGUID))
                NewListViewNode.SubItems.Add(SubItem)
                SubItem = New Windows.Forms.ListViewItem.ListViewSubItem(NewListViewNode, DataStorage.TemplateDescription(CurrentCultureName, TreeviewNodeGUID))
                NewListViewNode.SubItems.Add(SubItem)
                SubItem = New Windows.Forms.ListViewItem.ListViewSubItem(NewListViewNode, DataStorage.Created(CurrentNodeGUID).ToString)
                NewListViewNode.SubItems.Add(SubItem)
                SubItem = New Windows.Forms.ListViewItem.ListViewSubItem(NewListViewNode, DataStorage.Modified(CurrentNodeGUID).ToString)
                NewListViewNode.SubItems.Add(SubItem)
            Else
                NewListViewNode.ImageIndex = LocalNodeList.Item(I).Attributes.GetNamedItem("Icon1").Value
            End If
            ' Restores the stored selection. Any SelectedIndexChanged raised by setting Selected
            ' is ignored while ReallySuspendLayout is set, so SelectNode is called explicitly.
            If DataStorage.Selected(CurrentNodeGUID) Then
                NewListViewNode.Selected = True
                SelectNode(NewListViewNode.Tag)
            Else
                NewListViewNode.Selected = False
            End If
        Next
        If ClassOptions.GetOption("FullRowSelectionList") = "1" Then
            ListView.FullRowSelect = True
        Else
            ListView.FullRowSelect = False
        End If
        If ClassOptions.GetOption("ShowGridLines") = "1" Then
            ListView.GridLines = True
        Else
            ListView.GridLines = False
        End If
        ListView.ResumeLayout(False)
        ' The flag is cleared only after ResumeLayout, whereas RefreshTreeview clears it before
        ' applying its options.
        ReallySuspendLayout = False
    End Sub

    ''' <summary>
    ''' Stacks the actions and search panels under the details panel. The actions panel appears only
    ''' for a data sheet, and a panel whose Tag is "Closed" shrinks to its 24-pixel header. Example:
    ''' with details visible at height 200 and actions open, actions sits at 224 with height 80, and
    ''' search goes to 224 + 80 + 16 = 320.
    ''' </summary>
    Public Sub RefreshActions()
        If DataStorage.GetRowType(selectedNode) = PasswordStorage.RowType.DataSheet Then
            If Details.Visible Then
                Actions.Top = Details.Height + 24
            Else
                Actions.Top = 8
            End If
            If Actions.Tag = "Closed" Then
                Actions.Height = 24
            Else
                Actions.Height = 80
            End If
            Actions.Visible = True
            Search.Top = Actions.Top + Actions.Height + 16
        Else
            ' Without actions, search goes 16 pixels below the bottom edge of the details panel,
            ' or to the top margin of 8 when details is hidden.
            Actions.Visible = False
            If Details.Visible Then
                Search.Top = Details.Top + Details.Height + 16
            Else
                Search.Top = 8
            End If
        End If
        If Search.Tag = "Closed" Then
            Search.Height = 24
        Else
            Search.Height = 104
        End If
        Search.Visible = True
    End Sub

    ''' <summary>
    ''' Used after list deletions. When the tree has no selection and the current row is a data
    ''' sheet, it selects that sheet's parent folder in the tree, provided the folder is drawn.
    ''' </summary>
    Public Sub SelectParentInTreeView()
        If TVGfx.SelectedNode Is Nothing Then
            If DataStorage.GetRowType(selectedNode) = PasswordStorage.RowType.DataSheet Then
                Dim ParentGUID As Guid
                Dim FoundNode As Windows.Forms.TreeNode

                ParentGUID = DataStorage.Parent(selectedNode)
                FoundNode = LocateNodeByGUID(Nothing, ParentGUID)
                If Not (FoundNode Is Nothing) Then TVGfx.SelectedNode = FoundNode
            End If
        End If
    End Sub

    ''' <summary>
    ''' Central selection change. It returns at once for the GUID already current, which stops
    ''' repeated refreshes when Draw, RefreshListView and the focus handlers all report the same
    ''' row. Otherwise it clears the old row's stored Selected flag and resolves the new row. It
    ''' then shows the row's tree path in the path box, sets its Selected flag, and refreshes the
    ''' details, toolbar and actions.
    ''' </summary>
    Public Sub SelectNode(ByVal SelectedGUID As Guid)
        If Not SelectedGUID.Equals(selectedNode) Then
            Dim TreeviewNodeGUID As Guid
            Dim TVNode As Windows.Forms.TreeNode
            If Not selectedNode = Nothing Then DataStorage.Selected(selectedNode) = False
            Select Case DataStorage.GetRowType(SelectedGUID)
                ' An unknown row leaves nothing selected and returns before the path box and
                ' panels are touched, so they keep showing the previous row.
                Case PasswordStorage.RowType.Unknown
                    selectedNode = Nothing
                    Exit Sub
                ' A field row stands for the data sheet that owns it, so the selection moves up to
                ' its parent.
                Case PasswordStorage.RowType.FieldData
                    selectedNode = DataStorage.Parent(SelectedGUID)
                Case Else
                    selectedNode = SelectedGUID
            End Select
            If Not selectedNode.Equals(Nothing) Then
                TVNode = LocateNodeByGUID(Nothing, selectedNode)
                ' A data sheet has no tree node in folder-only mode, so the path falls back to its
                ' parent folder's node.
                If TVNode Is Nothing Then
                    TreeviewNodeGUID = DataStorage.Parent(selectedNode)
                    TVNode = LocateNodeByGUID(Nothing, TreeviewNodeGUID)
                End If
                If Not TVNode Is Nothing Then
                    Path.Text = TVNode.FullPath
                Else
                    Path.Text = ""
                End If
                DataStorage.Selected(selectedNode) = True
            Else
                Path.Text = ""
            End If
            RefreshDetails(selectedNode, False)
            RefreshToolbar()
            RefreshActions()
        End If
    End Sub

    ''' <summary>
    ''' Row type of the current selection, as reported by the store.
    ''' </summary>
    Public ReadOnly Property Type() As DataStorage.PasswordStorage.RowType
        Get
            Return DataStorage.GetRowType(selectedNode)
        End Get
    End Property

    ''' <summary>
    ''' Counts steps from the row's XML node up through every ancestor, the document included, until
    ''' ParentNode is Nothing, so the result is the number of ancestors plus one. A row whose parent
    ''' is the document element gives 3. If GetRowNode returns Nothing, the first ParentNode access
    ''' throws.
    ''' </summary>
    Public Function GetLevel(ByRef oTVNode As Windows.Forms.TreeNode) As Integer
        Dim CurrentGUID As Guid
        Dim ParentNode As Xml.XmlNode
        Dim LevelCounter As Integer = 0

        CurrentGUID = oTVNode.Tag
        ParentNode = DataStorage.GetRowNode(CurrentGUID)
        Do
            LevelCounter = LevelCounter + 1
            ParentNode = ParentNode.ParentNode
        Loop While Not ParentNode Is Nothing
        Return LevelCounter
    End Function

    ''' <summary>
    ''' Same count, done for a list item through the GUID in its Tag.
    ''' </summary>
    Public Function GetLevel(ByRef oListViewNode As Windows.Forms.ListViewItem) As Integer
        Dim CurrentGUID As Guid
        Dim ParentNode As Xml.XmlNode
        Dim LevelCounter As Integer = 0

        CurrentGUID = oListViewNode.Tag
        ParentNode = DataStorage.GetRowNode(CurrentGUID)
        Do
            LevelCounter = LevelCounter + 1
            ParentNode = ParentNode.ParentNode
        Loop While Not ParentNode Is Nothing
        Return LevelCounter
    End Function

    ''' <summary>
    ''' Moves the tree selection one level up. At a top-level node, or with no tree selection, it
    ''' clears the selection instead, and those branches call SelectNode(Nothing) themselves. Moving
    ''' to a real parent relies on the AfterSelect handler. The tree and list are then redrawn from
    ''' the store.
    ''' </summary>
    Public Sub ParentFolder()
        If TVGfx.SelectedNode Is Nothing Then
            SelectNode(Nothing)
        Else
            If TVGfx.SelectedNode.Parent Is Nothing Then
                TVGfx.SelectedNode = Nothing
                SelectNode(Nothing)
            Else
                TVGfx.SelectedNode = TVGfx.SelectedNode.Parent
            End If
        End If
        RefreshToolbar()
        RefreshTreeview()
        RefreshListView()
    End Sub

    ''' <summary>
    ''' Selects the direct child of the current tree node whose Tag equals FolderGUID. Only one
    ''' level is searched, and nothing changes when no child matches.
    ''' </summary>
    Public Sub ChangeTVFocusToChild(ByVal FolderGUID As Guid)
        Dim CurrentNode As Windows.Forms.TreeNode
        If TVGfx.SelectedNode Is Nothing Then
            Exit Sub
        End If
        If TVGfx.SelectedNode.Nodes Is Nothing Then
            Exit Sub
        End If
        For Each CurrentNode In TVGfx.SelectedNode.Nodes
            If FolderGUID.Equals(CurrentNode.Tag) Then
                TVGfx.SelectedNode = CurrentNode
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only records the flag; the tree shows it on the next RefreshTreeview.
    ''' </summary>
    Public Sub ExpandFolder(ByVal FolderGUID As Guid)
        DataStorage.Expanded(FolderGUID) = True
    End Sub

    Public Sub CollapseFolder(ByVal FolderGUID As Guid)
        DataStorage.Expanded(FolderGUID) = False
    End Sub

    ''' <summary>
    ''' Top-level tree nodes cannot be moved; otherwise the source node's row is moved under the
    ''' destination node's row.
    ''' </summary>
    Public Sub MoveXMLNode(ByRef oSourceNode As Windows.Forms.TreeNode, ByRef oDestNode As Windows.Forms.TreeNode)
        Dim CurrentGUID As Guid
        If oSourceNode Is Nothing Or oDestNode Is Nothing Then Exit Sub
        If oSourceNode.Parent Is Nothing Then 'can't move root nodes
            Exit Sub
        End If
        CurrentGUID = oSourceNode.Tag
        MoveXMLNode(CurrentGUID, oDestNode)
    End Sub

    Public Sub MoveXMLNode(ByVal ToBeMovedNodeGUID As Guid, ByRef oDestNode As Windows.Forms.TreeNode)
        MoveXMLNode(ToBeMovedNodeGUID, oDestNode.Tag, oDestNode)
    End Sub

    ''' <summary>
    ''' Appends the moved row as the last child of the destination row. When the destination tree
    ''' node lies inside the row being moved, the destination row is first moved to the end of the
    ''' moved row's parent, so a row never ends up inside its own subtree. Example: dropping folder
    ''' A onto its child B first makes B a sibling after A, then puts A under B. Errors go to
    ''' ShowDialog, and no view is redrawn here.
    ''' </summary>
    Public Sub MoveXMLNode(ByVal ToBeMovedNodeGUID As Guid, ByVal movedUnderNodeGUID As Guid, ByRef oDestNode As Windows.Forms.TreeNode)
        Dim MovedXMLNode, DestXMLNode As Xml.XmlNode

        Try
            MovedXMLNode = DataStorage.GetRowNode(ToBeMovedNodeGUID)
            DestXMLNode = DataStorage.GetRowNode(movedUnderNodeGUID)
            If oDestNode Is Nothing = False Then
                If Not LocateParentNode(oDestNode, ToBeMovedNodeGUID) Is Nothing Then
                    MovedXMLNode.ParentNode.InsertAfter(DestXMLNode, MovedXMLNode.ParentNode.LastChild)
                End If
            End If
            DestXMLNode.InsertAfter(MovedXMLNode, DestXMLNode.LastChild)
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes either the list selection or the tree selection. Whether
    ''' the tree's selected node is inside the trashcan decides between a permanent-delete prompt
    ''' and a move-to-trash prompt. Answering No returns with nothing changed; any other result goes
    ''' ahead. The list path is taken whenever the list view is enabled and has selected items,
    ''' whichever control has focus.
    ''' </summary>
    Public Sub DeleteNode()
        If selectedNode.Equals(Nothing) Then Exit Sub 'nothing selected
        'If listview has focus and focus on more than one item then delete the items in list
        If ListView.Enabled And ListView.SelectedItems.Count > 0 Then
            Dim SelectedListViewnode As Guid
            If ListView.SelectedItems.Count = 1 Then 'if one item selected call Sub for selected item
                SelectedListViewnode = ListView.SelectedItems.Item(0).Tag
                If DataStorage.GetRowType(SelectedListViewnode) = PasswordStorage.RowType.Folder Then
                    If Not LocateParentNode(TVGfx.SelectedNode, DataStorage.TrashcanGUID) Is Nothing Then
                        If DeleteFolderPrompt.DisplayDialog(Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.No Then Exit Sub
                    Else 'move to trash
                        If MoveFolderToTrashPrompt.DisplayDialog(Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.No Then Exit Sub
                    End If
                Else
                    If Not LocateParentNode(TVGfx.SelectedNode, DataStorage.TrashcanGUID) Is Nothing Then
                        If DeleteElementPrompt.DisplayDialog(Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.No Then Exit Sub
                    Else
                        If MoveElementToTrashPrompt.DisplayDialog(Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.No Then Exit Sub
                    End If
                End If
            Else
                ' Several items get the plural prompts, whether they are folders or elements.
                If Not LocateParentNode(TVGfx.SelectedNode, DataStorage.TrashcanGUID) Is Nothing Then
                    If DeleteElementsPrompt.DisplayDialog(Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.No Then Exit Sub
                Else
                    If MoveElementsToTrashPrompt.DisplayDialog(Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.No Then Exit Sub
                End If
            End If
            DeleteSelectedListviewNodes()
            DataChanged()
        Else
            'focus is on the treeview and the selected item is not a root node
            If TVGfx.SelectedNode.Parent Is Nothing Then Exit Sub 'just in case if root node somehow is selected and not treeview focus
            If Not LocateParentNode(TVGfx.SelectedNode, DataStorage.TrashcanGUID) Is Nothing Then
                If DataStorage.GetRowType(selectedNode) = PasswordStorage.RowType.Folder Then
                    If DeleteFolderPrompt.DisplayDialog(Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.No Then Exit Sub
                Else
                    If DeleteElementPrompt.DisplayDialog(Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.No Then Exit Sub
                End If
            ElseIf DataStorage.GetRowType(selectedNode) = PasswordStorage.RowType.Folder Then
                If MoveFolderToTrashPrompt.DisplayDialog(Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.No Then Exit Sub
            Else
                If MoveElementToTrashPrompt.DisplayDialog(Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.No Then Exit Sub
            End If
            DeleteSelectedTreeviewNode()
            DataChanged()
        End If
    End Sub

    ''' <summary>
    ''' Puts deep clones of the selected rows in ClipboardXMLNodes and removes the originals from
    ''' the XML. In the list path the current row becomes the tree's selected node; in the tree path
    ''' it moves to the tree node's parent, and a top-level node cannot be cut. Both paths then
    ''' redraw and record a history snapshot. Each clone is stored before its original is removed.
    ''' </summary>
    Public Sub CutNode()
        Dim CurrentrowGuid As Guid
        Dim LoopCounter As Integer
        Dim ClipboardXMLNode, SourceXMLNode As Xml.XmlNode

        ClipboardXMLNodes = New Collection
        'listview active?
        If ListView.Enabled And ListView.SelectedItems.Count > 0 Then
            Dim SourceTVNode, FoundTVNode As Windows.Forms.TreeNode
            Try
                For LoopCounter = 0 To ListView.SelectedItems.Count - 1
                    'get the GUID of the element
                    CurrentrowGuid = ListView.SelectedItems(LoopCounter).Tag
                    SourceTVNode = MiscUtils.getTreeviewNodeByGUID(TVGfx.SelectedNode, CurrentrowGuid)
                    FoundTVNode = SourceTVNode
                    'set selected = false
                    DataStorage.Selected(CurrentrowGuid) = False
                    SourceXMLNode = DataStorage.GetRowNode(CurrentrowGuid)
                    'copy the RowNode
                    ClipboardXMLNode = SourceXMLNode.Clone
                    'add the XMLnode to a collection which will be used for pasting
                    ClipboardXMLNodes.Add(ClipboardXMLNode)
                    ' Assigned directly rather than through SelectNode. The redraw that follows
                    ' calls SelectNode with this same GUID, which returns at once, so the details
                    ' panel is not rebuilt for it.
                    selectedNode = TVGfx.SelectedNode.Tag
                    'set selected to true on the selected node
                    DataStorage.Selected(selectedNode) = True
                    'delete the RowNode
                    SourceXMLNode.ParentNode.RemoveChild(SourceXMLNode)
                Next
            Catch ex As Exception
                ShowDialog()
            End Try
        Else
            'Do CutOperation on Treeview
            If TVGfx.SelectedNode Is Nothing Then Exit Sub
            If TVGfx.SelectedNode.Parent Is Nothing Then Exit Sub
            Try
                'locate RowNode specified by the GUID of the selected row
                SourceXMLNode = DataStorage.GetRowNode(selectedNode)
                'set selected = false
                DataStorage.Selected(selectedNode) = False
                'copy the RowNode
                ClipboardXMLNode = SourceXMLNode.Clone
                'add the XMLnode to a collection which will be used for pasting
                ClipboardXMLNodes.Add(ClipboardXMLNode)
                'set the selectedNode to the parent and select it
                selectedNode = TVGfx.SelectedNode.Parent.Tag
                'set selected to true on the selected node
                DataStorage.Selected(selectedNode) = True
                'delete the RowNode
                SourceXMLNode.ParentNode.RemoveChild(SourceXMLNode)
            Catch ex As Exception
                ShowDialog()
            End Try
        End If
        RefreshTreeview()
        RefreshListView()
        DataChanged()
    End Sub

    ''' <summary>
    ''' Works like CutNode but removes no rows and changes no Selected flags in the tree path. The
    ''' clones are detached copies, so later edits to the originals do not reach the clipboard.
    ''' </summary>
    Public Sub CopyNode()
        Dim CurrentrowGuid As Guid
        Dim LoopCounter As Integer
        Dim ClipboardXMLNode, SourceXMLNode As Xml.XmlNode

        ClipboardXMLNodes = New Collection
        If ListView.Enabled And ListView.SelectedItems.Count > 0 Then
            'listview has focus
            Dim SourceTVNode, FoundTVNode As Windows.Forms.TreeNode
            Try
                For LoopCounter = 0 To ListView.SelectedItems.Count - 1
                    'get the GUID of the element
                    CurrentrowGuid = ListView.SelectedItems(LoopCounter).Tag
                    SourceTVNode = MiscUtils.getTreeviewNodeByGUID(TVGfx.SelectedNode, CurrentrowGuid)
                    FoundTVNode = SourceTVNode
                    'copy the RowNode specified by the GUID
                    ClipboardXMLNode = DataStorage.GetRowNode(CurrentrowGuid).Clone
                    'add the XMLnode to a collection which will be used for pasting
                    ClipboardXMLNodes.Add(ClipboardXMLNode)
                Next
            Catch ex As Exception
                ShowDialog()
            End Try
            ' After copying from the list, a folder or trashcan selection is realigned with the
            ' tree's selected node, while a data sheet selection is kept; this line needs a tree
            ' selection.
            If DataStorage.GetRowType(selectedNode) <> PasswordStorage.RowType.DataSheet Then selectedNode = TVGfx.SelectedNode.Tag
            RefreshListView()
        Else
            'treeview has focus
            If TVGfx.SelectedNode Is Nothing Then Exit Sub
            If TVGfx.SelectedNode.Parent Is Nothing Then Exit Sub
            Try
                'locate RowNode specified by the GUID of the selected row
                SourceXMLNode = DataStorage.GetRowNode(selectedNode)
                'copy the RowNode
                ClipboardXMLNode = SourceXMLNode.Clone
                'add the XMLnode to a collection which will be used for pasting
                ClipboardXMLNodes.Add(ClipboardXMLNode)
            Catch ex As Exception
                ShowDialog()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Pastes every clipboard row under the current row through DataStorage.PasteNode, then reads
    ''' the AddedXMLNode and CurrentrowType passed to it by reference. Folders and the trashcan are
    ''' drawn under the tree's selected node, which is then expanded; other rows are drawn under its
    ''' parent. The full RefreshTreeview at the end replaces these drawn nodes. The clipboard is
    ''' kept, so pasting again inserts the same rows once more.
    ''' </summary>
    Public Sub PasteNode()
        Dim SourceXMLNode, DestinationXMLNode, AddedXMLNode As Xml.XmlNode
        Dim CurrentrowType As Integer
        If ClipboardXMLNodes Is Nothing Then Exit Sub
        Try
            'currently selected node
            DestinationXMLNode = DataStorage.GetRowNode(selectedNode)
            For Each SourceXMLNode In ClipboardXMLNodes
                DataStorage.PasteNode(DestinationXMLNode, SourceXMLNode, AddedXMLNode, CurrentrowType)
                'if expandable row
                If CurrentrowType = PasswordStorage.RowType.Folder Or CurrentrowType = PasswordStorage.RowType.Trashcan Then
                    'draw xmlnode in treeview
                    Draw(AddedXMLNode, TVGfx.SelectedNode)
                    'expand xmlnode in treeview
                    TVGfx.SelectedNode.Expand()
                Else
                    Draw(AddedXMLNode, TVGfx.SelectedNode.Parent)
                End If
            Next
            DataChanged()
        Catch ex As Exception
            ShowDialog()
        End Try
        RefreshTreeview()
        RefreshListView()
    End Sub

    ''' <summary>
    ''' Creates a folder under the selected folder, or beside a selected data sheet by using the
    ''' sheet's parent. The name is stored under both the culture-neutral key and the current
    ''' culture, so it appears whichever key is read.
    ''' </summary>
    Public Sub NewFolder(ByVal FolderName As String)
        Dim NewGuid As Guid

        NewGuid = selectedNode
        If DataStorage.GetRowType(NewGuid) = PasswordStorage.RowType.DataSheet Then NewGuid = DataStorage.Parent(NewGuid)
        NewGuid = DataStorage.AddFolderRow(NewGuid, True, False, 0, 1)
        DataStorage.Name("", NewGuid) = FolderName
        DataStorage.Name(CurrentCultureName, NewGuid) = FolderName
        RefreshTreeview()
        RefreshListView()
        DataChanged()
    End Sub

    ''' <summary>
    ''' InputBox returns an empty string when cancelled, so a cancel or an empty entry leaves the
    ''' name unchanged. Only the current culture's name is rewritten, and the views are not redrawn
    ''' here.
    ''' </summary>
    Public Sub RenameFolder()
        Dim NewName As String
        Try
            'Ask the user for the new folder name
            NewName = InputBox(Res.GetString("RenameFolder") & ":", Res.GetString("RenameFolderTitle"), DataStorage.Name(CurrentCultureName, selectedNode))
            If NewName.Length > 0 Then
                DataStorage.Name(CurrentCultureName, selectedNode) = NewName
                DataChanged()
            End If
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub

    Public Property FolderButtonPressed() As Boolean
        Get
            Return FolderButtonPressedVar
        End Get
        Set(ByVal Value As Boolean)
            FolderButtonPressedVar = Value
        End Set
    End Property

    ''' <summary>
    ''' Hands the complete XML text to the history object after every edit, a full snapshot rather
    ''' than a difference, then refreshes the title.
    ''' </summary>
    Public Sub DataChanged()
        histry.data = DataStorage.XML
        RefreshTitle()
    End Sub

    ''' <summary>
    ''' Steps the history back one entry, reloads the store from that XML and redraws. The selection
    ''' afterwards is whatever the snapshot's Selected flags hold, because Draw and RefreshListView
    ''' restore it from the XML.
    ''' </summary>
    Public Sub Undo()
        Dim XML As String
        If Not histry.atStart Then 'as long as we haven't reached the start
            histry.prevObj() 'change obj to previous history
            'set data file to history data file
            XML = histry.data
            DataStorage.LoadXML(XML) 'fill xml with stored data
            RefreshTreeview() 'retreive New root
            RefreshListView()
            RefreshTitle()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Undo, stepping forward while the history is not at its end.
    ''' </summary>
    Public Sub Redo()
        Dim XML As String
        If Not histry.atEnd Then 'if not last history event
            histry.nextObj() 'change obj to next history
            'set data file to history data file
            XML = histry.data
            DataStorage.LoadXML(XML) 'fill xml with stored data
            RefreshTreeview() 'retreive New root
            RefreshListView()
            RefreshTitle()
        End If
    End Sub

    Public Sub ShowDetailsForm()
        Select Case DataStorage.GetRowType(selectedNode)
            Case PasswordStorage.RowType.DataSheet
            Case PasswordStorage.RowType.Folder
        End Select
    End Sub

    ''' <summary>
    ''' Walks from oNode up through its ancestors, oNode included, and returns the first tree node
    ''' whose Tag equals InGuid. It returns Nothing when none matches or oNode is Nothing. Called
    ''' with the trashcan GUID, it tells whether a node is in the trash.
    ''' </summary>
    Public Function LocateParentNode(ByRef oNode As Windows.Forms.TreeNode, ByRef InGuid As Guid) As Windows.Forms.TreeNode
        Dim Temp As Windows.Forms.TreeNode
        Temp = oNode
        Try
            Do While Temp Is Nothing = False
                If InGuid.Equals(Temp.Tag) Then Return Temp
                Temp = Temp.Parent
            Loop
        Catch ex As Exception
            ShowDialog()
        End Try
        Return Nothing 'not found
    End Function

    ''' <summary>
    ''' Depth-first, pre-order search of the descendants of oNode (the whole tree when it is
    ''' Nothing) for the first node whose FullPath starts with ValidName, ignoring case. Because
    ''' FullPath includes the top-level name, "root\ma" matches both "Root\Mail" and "Root\Maps",
    ''' and whichever comes first wins. oNode itself is never tested.
    ''' </summary>
    Public Function LocateChildNodeByFullPath(ByRef oNode As Windows.Forms.TreeNode, ByRef ValidName As String) As Windows.Forms.TreeNode
        Dim CurrentNode As Windows.Forms.TreeNode
        Dim ReturnNode As Windows.Forms.TreeNode
        Dim oNodeCollection As Windows.Forms.TreeNodeCollection
        If oNode Is Nothing Then
            oNodeCollection = TVGfx.Nodes
        Else
            oNodeCollection = oNode.Nodes
        End If
        For Each CurrentNode In oNodeCollection
            If CurrentNode.FullPath.ToLower.StartsWith(ValidName.ToLower) Then Return CurrentNode
            ReturnNode = LocateChildNodeByFullPath(CurrentNode, ValidName)
            If Not (ReturnNode Is Nothing) Then Return ReturnNode
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Depth-first, pre-order search returning the first tree node whose Tag holds InGuid. A data
    ''' sheet is found only when it is drawn, and folder-only mode keeps it from being drawn.
    ''' </summary>
    Public Function LocateNodeByGUID(ByRef oNode As Windows.Forms.TreeNode, ByRef InGuid As Guid) As Windows.Forms.TreeNode
        Dim CurrentNode As Windows.Forms.TreeNode
        Dim ReturnNode As Windows.Forms.TreeNode
        Dim oNodeCollection As Windows.Forms.TreeNodeCollection
        If oNode Is Nothing Then
            oNodeCollection = TVGfx.Nodes
        Else
            oNodeCollection = oNode.Nodes
        End If
        For Each CurrentNode In oNodeCollection
            If InGuid.Equals(CurrentNode.Tag) Then Return CurrentNode
            ReturnNode = LocateNodeByGUID(CurrentNode, InGuid)
            If Not (ReturnNode Is Nothing) Then Return ReturnNode
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' xdg-open opens the link with the desktop's default handler for it (Mono's Process.Start
    ''' does not hand a link on).
    ''' </summary>
    Private Sub RichTextBoxControl_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs)
        Try
            System.Diagnostics.Process.Start("xdg-open", e.LinkText)
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub

#End Region

#Region " Control "
    ''' <summary>
    ''' Rebuilds the details panel for a row. It disposes the dynamic controls, then lays out
    ''' label/value rows top to bottom from y = 32, keeping the running position in TopRowHeight,
    ''' and finally sizes the panel to fit. A data sheet shows its name, template type and each
    ''' field; a folder shows only its name. Guid.Empty or the trashcan hides the panel instead.
    ''' </summary>
    Public Sub RefreshDetails(ByRef CurrentGUID As Guid, ByVal ForceRedraw As Boolean)
        If Not Details.Visible Then Details.Visible = True
        Dim InnerCounter As Integer
        Dim CurrentRowGuid As Guid
        Dim CurrentRowXMLNode As Xml.XmlNode
        Dim ShortcutCPCButton, ShortcutCPIButton, CopyPassButton As Windows.Forms.Button
        Dim ShortcutButtonIcon, CopyButton As Windows.Forms.Button
        Dim TemplateGuid As Guid
        Dim CurrentText As String
        Dim Index As Integer
        Dim IconCounter As Integer
        Dim FieldType As DataStorage.PasswordStorage.FieldType
        Dim ShortcutMacro As String
        Dim ex As Exception

        ' A collapsed panel keeps only its 24-pixel header. RefreshDetailsGUID is not updated
        ' here, so the first call after reopening rebuilds the panel.
        If Details.Tag = "Closed" Then Details.Height = 24 : Exit Sub 'if details is closed
        ' Skips the rebuild for the row already shown unless ForceRedraw is set.
        If RefreshDetailsGUID.Equals(CurrentGUID) And Not ForceRedraw Then Exit Sub
        RefreshDetailsGUID = CurrentGUID
        If CurrentGUID.Equals(Nothing) Then 'no folder selected
            Details.Visible = False
            RefreshActions()
            Exit Sub
        End If
        If DataStorage.GetRowType(CurrentGUID) = PasswordStorage.RowType.Trashcan Then 'if trash?
            Details.Visible = False
            RefreshActions()
            Exit Sub
        End If

        Dim TopRowHeight As Integer = 32
        Dim LeftRowWidth As Integer = Details.Width - 16
        Dim LabelHeight As Integer = 16
        Dim RichTextBoxHeight As Integer = 16
        Dim BackgroundColor As Color = Details.BackColor
        Dim LabelFont As New System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Dim LabelColor As System.Drawing.Color = System.Drawing.Color.Blue
        Dim TextboxForeColor As Color = System.Drawing.Color.Black

        Details.SuspendLayout()
        InnerCounter = 0
        ' Disposing a control removes it from Details.Controls, so the index advances only past
        ' controls tagged NoDelete. The designer's shortcut and copy buttons are captured here so
        ' the dynamic rows can borrow their size and image.
        Do While InnerCounter < Details.Controls.Count
            If Details.Controls(InnerCounter).Tag <> "NoDelete" Then
                Details.Controls(InnerCounter).Dispose() 'remove it since its only a label also
                'dont try to get hold of this controls pointer since its not important
            Else
                'get the names & pointers of controls which are not dynamically created
                Select Case Details.Controls(InnerCounter).Name
                    Case "butDetailEdit"
                        ShortcutButtonIcon = Details.Controls(InnerCounter)
                    Case "butShortcut"
                        ShortcutCPCButton = Details.Controls(InnerCounter)
                    Case "butCopyText"
                        ShortcutCPIButton = Details.Controls(InnerCounter)
                    Case "butCopyPass"
                        CopyPassButton = Details.Controls(InnerCounter)
                End Select
                InnerCounter = InnerCounter + 1
            End If
        Loop
        ' Row 0 is always the name: a 16-pixel label at y = 32 and a 16-pixel read-only text box
        ' at y = 48, after which the next row starts at 48 + 16 + 8 = 72.
        Erase lblCollection
        Erase txtCollection
        Erase chkCollection
        ReDim lblCollection(0)
        lblCollection(0) = New Windows.Forms.Label
        lblCollection(0).Visible = False
        lblCollection(0).Parent = Details
        lblCollection(0).Left = 8
        lblCollection(0).Top = TopRowHeight
        lblCollection(0).Width = LeftRowWidth
        lblCollection(0).Height = LabelHeight
        lblCollection(0).Text = Res.GetString("DetailName") & ":"
        lblCollection(0).BackColor = BackgroundColor
        lblCollection(0).Font = LabelFont
        lblCollection(0).ForeColor = LabelColor
        lblCollection(0).Visible = True
        TopRowHeight = TopRowHeight + lblCollection(0).Height

        ReDim txtCollection(0)
        txtCollection(0) = New Windows.Forms.RichTextBox
        txtCollection(0).Visible = False
        txtCollection(0).Parent = Details
        txtCollection(0).Left = 8
        txtCollection(0).Top = TopRowHeight
        txtCollection(0).Width = LeftRowWidth
        txtCollection(0).Height = RichTextBoxHeight
        ' DetectUrls turns links in the text into clickable links, handled by
        ' RichTextBoxControl_LinkClicked.
        txtCollection(0).DetectUrls = True
        txtCollection(0).Text = DataStorage.Name(CurrentCultureName, CurrentGUID)
        txtCollection(0).ReadOnly = True
        txtCollection(0).BackColor = BackgroundColor
        txtCollection(0).BorderStyle = Windows.Forms.BorderStyle.None
        txtCollection(0).ScrollBars = Windows.Forms.RichTextBoxScrollBars.None
        txtCollection(0).Font = LabelFont
        txtCollection(0).ForeColor = TextboxForeColor
        AddHandler txtCollection(0).LinkClicked, AddressOf RichTextBoxControl_LinkClicked
        txtCollection(0).Visible = True
        TopRowHeight = TopRowHeight + txtCollection(0).Height + 8

        Select Case DataStorage.GetRowType(CurrentGUID)
            Case PasswordStorage.RowType.DataSheet
                Details.Visible = True
                TemplateGuid = DataStorage.TemplateGUID(CurrentGUID)
                ' Grows the label and text arrays to two entries for the template type row. From
                ' the usual start it sits at y = 72 with its value at 88, and the cursor then
                ' moves to 112.
                ReDim Preserve lblCollection(lblCollection.Length)
                lblCollection(1) = New Windows.Forms.Label
                lblCollection(1).Visible = False
                lblCollection(1).Parent = Details
                lblCollection(1).Left = 8
                lblCollection(1).Top = TopRowHeight
                lblCollection(1).Width = LeftRowWidth
                lblCollection(1).Height = LabelHeight
                lblCollection(1).Text = Res.GetString("DetailType") & ":"
                lblCollection(1).BackColor = System.Drawing.Color.Transparent
                lblCollection(1).Font = LabelFont
                lblCollection(1).ForeColor = LabelColor
                lblCollection(1).Visible = True
                TopRowHeight = TopRowHeight + lblCollection(1).Height

                ReDim Preserve txtCollection(txtCollection.Length)
                txtCollection(1) = New Windows.Forms.RichTextBox
                txtCollection(1).Visible = False
                txtCollection(1).Parent = Details
                txtCollection(1).Left = 8
                txtCollection(1).Top = TopRowHeight
                txtCollection(1).Width = LeftRowWidth
                txtCollection(1).Height = RichTextBoxHeight
                txtCollection(1).DetectUrls = True
                txtCollection(1).Text = DataStorage.TemplateName(CurrentCultureName, TemplateGuid)
                txtCollection(1).ReadOnly = True
                txtCollection(1).BackColor = BackgroundColor
                txtCollection(1).BorderStyle = Windows.Forms.BorderStyle.None
                txtCollection(1).ScrollBars = Windows.Forms.RichTextBoxScrollBars.None
                txtCollection(1).Font = LabelFont
                txtCollection(1).ForeColor = TextboxForeColor
                AddHandler txtCollection(1).LinkClicked, AddressOf RichTextBoxControl_LinkClicked
                txtCollection(1).Visible = True
                TopRowHeight = TopRowHeight + txtCollection(1).Height + 8

                ' One label per field, named from its template field, followed by a value control
                ' chosen by the field's type.
                For Each CurrentRowXMLNode In DataStorage.AllPasswordFields(CurrentGUID)
                    CurrentRowGuid = New Guid(CurrentRowXMLNode.Attributes.GetNamedItem("GUID").Value)
                    Dim TemplateFieldGUID As Guid = New Guid(CurrentRowXMLNode.Attributes.GetNamedItem("TemplateFieldGUID").Value)
                    ReDim Preserve lblCollection(lblCollection.Length - 1)
                    IconCounter = lblCollection.Length - 1
                    lblCollection(IconCounter) = New Windows.Forms.Label
                    lblCollection(IconCounter).Visible = False
                    lblCollection(IconCounter).Parent = Details
                    lblCollection(IconCounter).Left = 8
                    lblCollection(IconCounter).Top = TopRowHeight
                    lblCollection(IconCounter).Width = LeftRowWidth
                    lblCollection(IconCounter).Height = LabelHeight
                    lblCollection(IconCounter).Text = DataStorage.FieldName(TemplateFieldGUID) & ":"
                    lblCollection(IconCounter).BackColor = BackgroundColor
                    lblCollection(IconCounter).Font = LabelFont
                    lblCollection(IconCounter).ForeColor = LabelColor
                    lblCollection(IconCounter).Visible = True
                    FieldType = DataStorage.Type(TemplateFieldGUID)
                    Select Case FieldType
                        ' Password and text box fields get a value box on the line under the
                        ' label, narrowed by the copy button's width plus 8 to leave room for that
                        ' button on the right.
                        Case PasswordStorage.FieldType.Password, PasswordStorage.FieldType.TextBox
                            TopRowHeight = TopRowHeight + lblCollection(IconCounter).Height

                            ReDim Preserve txtCollection(txtCollection.Length - 1)
                            IconCounter = txtCollection.Length - 1
                            txtCollection(IconCounter) = New Windows.Forms.RichTextBox
                            txtCollection(IconCounter).Visible = False
                            txtCollection(IconCounter).Parent = Details
                            txtCollection(IconCounter).Left = 8
                            txtCollection(IconCounter).Top = TopRowHeight
                            ' Text box fields are stored as RTF under the current culture;
                            ' password fields are plain text under the culture-neutral key. An
                            ' empty value shows the localised Empty placeholder in angle brackets.
                            If FieldType = PasswordStorage.FieldType.TextBox Then
                                CopyButton = ShortcutCPIButton
                                CurrentText = DataStorage.Name(CurrentCultureName, CurrentRowGuid)
                                If CurrentText.Length > 0 Then
                                    txtCollection(IconCounter).Rtf = CurrentText
                                Else
                                    txtCollection(IconCounter).Text = "<" & Res.GetString("Empty") & ">"
                                End If
                            Else
                                CopyButton = CopyPassButton
                                CurrentText = DataStorage.Name("", CurrentRowGuid)
                                If CurrentText.Length > 0 Then
                                    txtCollection(IconCounter).Text = CurrentText
                                Else
                                    txtCollection(IconCounter).Text = "<" & Res.GetString("Empty") & ">"
                                End If
                            End If
                            txtCollection(IconCounter).Width = LeftRowWidth - CopyButton.Width - 8
                            ' The height follows the length of the text. Under 25 characters it is
                            ' one 16-pixel line with no scroll bars; under 50 it is 32 pixels with
                            ' a vertical bar; anything longer is 48 pixels with both bars. For
                            ' example, a 30-character value gets 32 pixels.
                            If txtCollection(IconCounter).Text.Length < 25 Then
                                txtCollection(IconCounter).Height = RichTextBoxHeight
                                txtCollection(IconCounter).ScrollBars = RichTextBoxScrollBars.None
                            ElseIf txtCollection(IconCounter).Text.Length < 50 Then
                                txtCollection(IconCounter).Height = RichTextBoxHeight * 2
                                txtCollection(IconCounter).ScrollBars = RichTextBoxScrollBars.Vertical
                            Else
                                txtCollection(IconCounter).Height = RichTextBoxHeight * 3
                                txtCollection(IconCounter).ScrollBars = RichTextBoxScrollBars.Both
                            End If
                            txtCollection(IconCounter).DetectUrls = True
                            txtCollection(IconCounter).ReadOnly = True
                            txtCollection(IconCounter).BackColor = BackgroundColor
                            txtCollection(IconCounter).BorderStyle = Windows.Forms.BorderStyle.None
                            txtCollection(IconCounter).ForeColor = TextboxForeColor
                            AddHandler txtCollection(IconCounter).LinkClicked, AddressOf RichTextBoxControl_LinkClicked
                            txtCollection(IconCounter).Visible = True

                            If butCollection Is Nothing Then
                                ReDim butCollection(0)
                            Else
                                ReDim Preserve butCollection(butCollection.Length - 1)
                            End If
                            Index = butCollection.Length - 1
                            ' The copy button borrows the size, style and image of the designer
                            ' button for this field type, is right-aligned to the panel's inner
                            ' width, and is raised 2 pixels to line up with the text. Its Tag
                            ' holds the displayed text, which ClipboardControl_Click copies, so an
                            ' empty field copies the placeholder.
                            butCollection(Index) = New Windows.Forms.Button
                            butCollection(Index).Visible = False
                            butCollection(Index).Parent = Details
                            butCollection(Index).Height = CopyButton.Height
                            butCollection(Index).Width = CopyButton.Width
                            butCollection(Index).Left = LeftRowWidth - butCollection(Index).Width
                            butCollection(Index).Top = TopRowHeight - 2
                            butCollection(Index).FlatStyle = CopyButton.FlatStyle
                            butCollection(Index).ForeColor = CopyButton.ForeColor
                            butCollection(Index).Image = CopyButton.Image
                            butCollection(Index).ImageAlign = CopyButton.ImageAlign
                            butCollection(Index).Tag = txtCollection(IconCounter).Text
                            AddHandler butCollection(Index).Click, AddressOf ClipboardControl_Click
                            butCollection(Index).Visible = True
                            TopRowHeight = TopRowHeight + txtCollection(IconCounter).Height + 8

                        ' A checkbox row adds no height for its label: the disabled 16-pixel box
                        ' sits at the label's own y on the right edge, and the cursor then moves
                        ' 24 pixels. A stored value of "1" means checked; anything else means
                        ' unchecked.
                        Case PasswordStorage.FieldType.Checkbox
                            If chkCollection Is Nothing Then
                                ReDim chkCollection(0)
                            Else
                                ReDim Preserve chkCollection(chkCollection.Length - 1)
                            End If
                            IconCounter = chkCollection.Length - 1
                            chkCollection(IconCounter) = New CheckBox
                            chkCollection(IconCounter).Visible = False
                            chkCollection(IconCounter).Parent = Details
                            If DataStorage.Name("", CurrentRowGuid) = "1" Then chkCollection(IconCounter).Checked = True Else chkCollection(IconCounter).Checked = False
                            chkCollection(IconCounter).Width = 16
                            chkCollection(IconCounter).Height = 16
                            chkCollection(IconCounter).Top = TopRowHeight
                            chkCollection(IconCounter).Left = LeftRowWidth - chkCollection(IconCounter).Width + 4
                            chkCollection(IconCounter).FlatStyle = Windows.Forms.FlatStyle.Flat
                            chkCollection(IconCounter).ForeColor = TextboxForeColor
                            chkCollection(IconCounter).Text = "crap"
                            chkCollection(IconCounter).Enabled = False
                            chkCollection(IconCounter).BringToFront()
                            chkCollection(IconCounter).Visible = True
                            TopRowHeight = TopRowHeight + chkCollection(IconCounter).Height + 8

                        ' Date values are stored culture-neutral in a standard form and shown
                        ' through Utilities.Date.ConvertFromStandard at full width, with no copy
                        ' button.
                        Case PasswordStorage.FieldType.DateField
                            TopRowHeight = TopRowHeight + lblCollection(IconCounter).Height

                            ReDim Preserve txtCollection(txtCollection.Length - 1)
                            IconCounter = txtCollection.Length - 1
                            txtCollection(IconCounter) = New Windows.Forms.RichTextBox
                            txtCollection(IconCounter).Visible = False
                            txtCollection(IconCounter).Parent = Details
                            txtCollection(IconCounter).Left = 8
                            txtCollection(IconCounter).Top = TopRowHeight
                            txtCollection(IconCounter).Width = LeftRowWidth
                            txtCollection(IconCounter).Height = 16
                            CurrentText = DataStorage.Name("", CurrentRowGuid)
                            If CurrentText.Length > 0 Then
                                txtCollection(IconCounter).Text = Utilities.Date.ConvertFromStandard(CurrentText).ToString
                            Else
                                txtCollection(IconCounter).Text = "<" & Res.GetString("Empty") & ">"
                            End If
                            txtCollection(IconCounter).ReadOnly = True
                            txtCollection(IconCounter).BackColor = BackgroundColor
                            txtCollection(IconCounter).BorderStyle = Windows.Forms.BorderStyle.None
                            txtCollection(IconCounter).Font = LabelFont
                            txtCollection(IconCounter).ForeColor = TextboxForeColor
                            txtCollection(IconCounter).Visible = True
                            TopRowHeight = TopRowHeight + txtCollection(IconCounter).Height + 8
                    End Select
                Next
            ' A folder keeps only the name row.
            Case PasswordStorage.RowType.Folder
                Details.Visible = True
            Case PasswordStorage.RowType.Trashcan
                Details.Visible = False
        End Select
        ' The designer's edit and shortcut buttons go below the last row, and the panel is sized
        ' to end 8 pixels under them.
        ShortcutButtonIcon.Top = TopRowHeight
        ShortcutCPCButton.Top = TopRowHeight
        TopRowHeight = TopRowHeight + ShortcutButtonIcon.Height
        Details.Height = TopRowHeight + 8
        ' The shortcut button is enabled only when the template has a non-empty macro. For a
        ' folder TemplateGuid is still Guid.Empty, and any exception from the lookup leaves the
        ' button disabled.
        Try
            ShortcutMacro = DataStorage.ShortcutMacro(TemplateGuid)
            ShortcutCPCButton.Enabled = ShortcutMacro.Length > 0
        Catch ex
            Err.Clear()
            ShortcutCPCButton.Enabled = False
        End Try
        Details.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Enables toolbar buttons for the current row type. Folders, Views and Lockdown are on in
    ''' every case shown here, new-item buttons only for a folder, and Delete never for the
    ''' trashcan. An unrecognised row type leaves every button as it was, and Save is not touched
    ''' here.
    ''' </summary>
    Public Sub RefreshToolbar()
        With ToolBar1.Buttons
            ' With nothing selected, only the folder, view and lockdown buttons stay usable.
            If selectedNode.Equals(Nothing) Then
                .Item(ToolbarEnum.Up).Enabled = False
                .Item(ToolbarEnum.NewDataSheet).Enabled = False
                .Item(ToolbarEnum.NewFolder).Enabled = False
                .Item(ToolbarEnum.Delete).Enabled = False
                .Item(ToolbarEnum.Details).Enabled = False
                .Item(ToolbarEnum.Folders).Enabled = True
                .Item(ToolbarEnum.Views).Enabled = True
                .Item(ToolbarEnum.Lockdown).Enabled = True
            Else
                Select Case DataStorage.GetRowType(selectedNode)
                    Case PasswordStorage.RowType.DataSheet
                        .Item(ToolbarEnum.Up).Enabled = True
                        .Item(ToolbarEnum.NewDataSheet).Enabled = False
                        .Item(ToolbarEnum.NewFolder).Enabled = False
                        .Item(ToolbarEnum.Delete).Enabled = True
                        .Item(ToolbarEnum.Details).Enabled = True
                        .Item(ToolbarEnum.Folders).Enabled = True
                        .Item(ToolbarEnum.Views).Enabled = True
                        .Item(ToolbarEnum.Lockdown).Enabled = True

                    Case PasswordStorage.RowType.Folder
                        .Item(ToolbarEnum.Up).Enabled = True
                        .Item(ToolbarEnum.NewDataSheet).Enabled = True
                        .Item(ToolbarEnum.NewFolder).Enabled = True
                        .Item(ToolbarEnum.Details).Enabled = True
                        .Item(ToolbarEnum.Folders).Enabled = True
                        .Item(ToolbarEnum.Views).Enabled = True
                        .Item(ToolbarEnum.Lockdown).Enabled = True
                        ' For a folder, Delete depends on where the selection came from. With no
                        ' tree selection it follows whether list items are selected, and a
                        ' top-level tree node cannot be deleted.
                        If TVGfx.SelectedNode Is Nothing Then
                            If ListView.SelectedItems.Count = 0 Then
                                .Item(ToolbarEnum.Delete).Enabled = False
                            Else
                                .Item(ToolbarEnum.Delete).Enabled = True
                            End If
                        Else
                            If TVGfx.SelectedNode.Parent Is Nothing Then
                                .Item(ToolbarEnum.Delete).Enabled = False
                            Else
                                .Item(ToolbarEnum.Delete).Enabled = True
                            End If
                        End If

                    Case PasswordStorage.RowType.Trashcan
                        .Item(ToolbarEnum.Up).Enabled = True
                        .Item(ToolbarEnum.NewDataSheet).Enabled = False
                        .Item(ToolbarEnum.NewFolder).Enabled = False
                        .Item(ToolbarEnum.Delete).Enabled = False
                        .Item(ToolbarEnum.Details).Enabled = False
                        .Item(ToolbarEnum.Folders).Enabled = True
                        .Item(ToolbarEnum.Views).Enabled = True
                        .Item(ToolbarEnum.Lockdown).Enabled = True

                End Select
            End If
        End With
    End Sub
#End Region

#Region " Extra methods "
    ''' <summary>
    ''' Copies the text kept in the clicked button's Tag to the clipboard; CStr turns a Tag of
    ''' Nothing into an empty string.
    ''' </summary>
    Private Sub ClipboardControl_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim c As Windows.Forms.Control = sender
            Windows.Forms.Clipboard.SetDataObject(CStr(c.Tag))
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a data sheet row to the store and a matching tree node, with the template's icons,
    ''' under the selected tree node, then expands that node. It needs a tree selection, and it
    ''' records no history and does not refresh the list.
    ''' </summary>
    Private Sub CreatePasswordNode(ByVal PasswordName As String, ByVal TemplateGUID As Guid)
        Dim NewDataGuid As Guid
        Dim NewTreeviewNode As Windows.Forms.TreeNode
        NewTreeviewNode = TVGfx.SelectedNode.Nodes.Add(PasswordName)
        NewDataGuid = DataStorage.AddPasswordRow(PasswordName, TemplateGUID, False, Nothing)
        NewTreeviewNode.ImageIndex = DataStorage.TemplateIcon1(TemplateGUID)
        NewTreeviewNode.SelectedImageIndex = DataStorage.TemplateIcon2(TemplateGUID)
        TVGfx.SelectedNode.Expand()
        NewTreeviewNode.Tag = NewDataGuid
    End Sub

    ''' <summary>
    ''' Removes every selected list row from the XML. For each row it clears that row's Selected
    ''' flag and sets its parent's. When the tree selection is outside the trashcan, a clone is
    ''' appended to the trashcan; otherwise the row is simply removed. The tree and list are then
    ''' rebuilt from the store.
    ''' </summary>
    Private Sub DeleteSelectedListviewNodes()
        Try
            Dim LoopCounter As Integer
            Dim CurrentGUID As Guid
            Dim TargetXMLNode, SourceXMLNode As Xml.XmlNode
            For LoopCounter = 0 To ListView.SelectedItems.Count - 1
                CurrentGUID = ListView.SelectedItems(LoopCounter).Tag 'current row guid
                DataStorage.Selected(CurrentGUID) = False 'set selected = false
                DataStorage.Selected(DataStorage.Parent(CurrentGUID)) = True
                TargetXMLNode = DataStorage.GetRowNode(CurrentGUID)
                ' The clone is taken before RemoveChild so the row can still be appended to the
                ' trashcan after its original is detached.
                SourceXMLNode = TargetXMLNode.Clone() 'copy the RowNode
                TargetXMLNode.ParentNode.RemoveChild(TargetXMLNode)  'delete the RowNode
                If LocateParentNode(TVGfx.SelectedNode, DataStorage.TrashcanGUID) Is Nothing Then 'move to trash
                    DataStorage.TrashcanNode.AppendChild(SourceXMLNode)
                End If
            Next
            ' Selects the parent folder in the tree, when the tree had no selection, before the
            ' redraw.
            SelectParentInTreeView()
            SelectNode(selectedNode)
            RefreshTreeview()
            RefreshListView()
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' The parent's GUID is read before deleting, so the selection can move there once
    ''' DataStorage.DeleteNode reports success; a failed delete leaves selectedNode as it was.
    ''' Inside the trashcan DeleteNode gets True, elsewhere False.
    ''' </summary>
    Private Sub DeleteSelectedTreeviewNode()
        Dim CurrentGUID As Guid
        Try
            CurrentGUID = TVGfx.SelectedNode.Parent.Tag
            If Not LocateParentNode(TVGfx.SelectedNode, DataStorage.TrashcanGUID) Is Nothing Then
                If DataStorage.DeleteNode(selectedNode, True) Then
                    DataStorage.Selected(CurrentGUID) = True
                    selectedNode = CurrentGUID
                End If
            Else
                ' Only the branch outside the trashcan clears the row's Selected flag before
                ' deleting.
                DataStorage.Selected(selectedNode) = False
                'move the node to trash
                If DataStorage.DeleteNode(selectedNode, False) Then
                    DataStorage.Selected(CurrentGUID) = True
                    selectedNode = CurrentGUID
                End If
            End If
        Catch ex As Exception
            ShowDialog()
        End Try

        RefreshTreeview()
        RefreshListView()
    End Sub

#End Region

#Region " control events "
    ''' <summary>
    ''' When the list gains focus, its first selected item becomes the current row, so switching
    ''' from tree to list brings back the list's own selection. SelectNode has already refreshed the
    ''' details, so the second RefreshDetails call finds the same GUID and returns.
    ''' </summary>
    Private Sub ListView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView.GotFocus
        Try
            If ReallySuspendLayout Then Exit Sub
            If ListView.SelectedItems.Count > 0 Then
                If Not selectedNode.Equals(ListView.SelectedItems(0).Tag) Then
                    SelectNode(ListView.SelectedItems(0).Tag)
                    RefreshDetails(selectedNode, False)
                End If
            End If
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Only the first selected item becomes the current row; a moment with no selected items is
    ''' ignored.
    ''' </summary>
    Private Sub ListView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView.SelectedIndexChanged
        Try
            If ReallySuspendLayout Then Exit Sub
            If ListView.SelectedItems.Count = 0 Then Exit Sub
            SelectNode(ListView.SelectedItems(0).Tag)
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' e.Label is Nothing when the edit was cancelled or left unchanged. The rename applies to the
    ''' current row, which the edited item became when it was selected. The trashcan cannot be
    ''' renamed and beeps instead.
    ''' </summary>
    Private Sub ListView_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles ListView.AfterLabelEdit
        Try
            If ReallySuspendLayout Or e.Label Is Nothing Then Exit Sub
            If selectedNode.Equals(Nothing) Then Exit Sub
            If Not DataStorage.GetRowType(selectedNode) = PasswordStorage.RowType.Trashcan Then
                DataStorage.Name(CurrentCultureName, selectedNode) = e.Label
                RefreshTreeview()
                DataChanged()
            Else
                e.CancelEdit = True
                Beep()
            End If
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Switches the node to its expanded icon and records the expanded state, unless the store does
    ''' not know the Tag's GUID.
    ''' </summary>
    Private Sub TVGfx_BeforeExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TVGfx.BeforeExpand
        Dim CurrentNode As Windows.Forms.TreeNode
        Try
            If ReallySuspendLayout Then Exit Sub
            CurrentNode = e.Node
            If DataStorage.GetRowType(CurrentNode.Tag) = PasswordStorage.RowType.Unknown Then
                Exit Sub
            Else
                CurrentNode.ImageIndex = DataStorage.Icon2(CurrentNode.Tag)
                CurrentNode.SelectedImageIndex = DataStorage.Icon2(CurrentNode.Tag)
                DataStorage.Expanded(CurrentNode.Tag) = True
            End If
            CurrentNode = Nothing
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Restores the collapsed icon only when the store says the node was expanded, keeping icon and
    ''' flag in step.
    ''' </summary>
    Private Sub TVGfx_BeforeCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles TVGfx.BeforeCollapse
        Dim CurrentNode As Windows.Forms.TreeNode
        If ReallySuspendLayout Then Exit Sub
        Try
            CurrentNode = e.Node
            If Not DataStorage.GetRowType(CurrentNode.Tag) = PasswordStorage.RowType.Unknown Then
                If DataStorage.Expanded(CurrentNode.Tag) Then
                    CurrentNode.ImageIndex = DataStorage.Icon1(CurrentNode.Tag)
                    CurrentNode.SelectedImageIndex = DataStorage.Icon1(CurrentNode.Tag)
                    DataStorage.Expanded(CurrentNode.Tag) = False
                End If
            End If
            CurrentNode = Nothing
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Selecting a tree node makes it the current row and lists its contents in the list view.
    ''' </summary>
    Private Sub TVGfx_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TVGfx.AfterSelect
        Try
            If ReallySuspendLayout Then Exit Sub
            SelectNode(e.Node.Tag)
            RefreshListView()
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the list's label edit; the list is redrawn so the new name shows there too.
    ''' </summary>
    Private Sub TVGfx_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles TVGfx.AfterLabelEdit
        Try
            If ReallySuspendLayout Or e.Label Is Nothing Then Exit Sub
            'if the row is not the trash
            If Not DataStorage.GetRowType(selectedNode) = PasswordStorage.RowType.Trashcan Then
                'set the name and DataChanged
                DataStorage.Name(CurrentCultureName, selectedNode) = e.Label
                RefreshListView()
                DataChanged()
            Else
                e.CancelEdit = True
                Beep()
            End If
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' When the tree regains focus, its own selected node becomes current again, replacing a
    ''' selection made in the list.
    ''' </summary>
    Private Sub TVGfx_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TVGfx.GotFocus
        Try
            If ReallySuspendLayout Then Exit Sub
            If Not TVGfx.SelectedNode Is Nothing Then
                If Not selectedNode.Equals(TVGfx.SelectedNode.Tag) Then
                    SelectNode(TVGfx.SelectedNode.Tag)
                    RefreshDetails(selectedNode, False)
                End If
            End If
        Catch ex As Exception
            ShowDialog()
        End Try
    End Sub
#End Region

End Class
