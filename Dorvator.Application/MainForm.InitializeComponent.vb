Partial Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        Me.TVImages = New System.Windows.Forms.ImageList(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuStartPage = New System.Windows.Forms.MenuItem
        Me.MenuItem21 = New System.Windows.Forms.MenuItem
        Me.mnuNew = New System.Windows.Forms.MenuItem
        Me.mnuNewDatabase = New System.Windows.Forms.MenuItem
        Me.mnuNewTemplate = New System.Windows.Forms.MenuItem
        Me.mnuOpenDatabase = New System.Windows.Forms.MenuItem
        Me.mnuRecent = New System.Windows.Forms.MenuItem
        Me.MenuItem23 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.MenuItem13 = New System.Windows.Forms.MenuItem
        Me.mnuOpenTemplate = New System.Windows.Forms.MenuItem
        Me.MenuItem24 = New System.Windows.Forms.MenuItem
        Me.mnuSave = New System.Windows.Forms.MenuItem
        Me.mnuSaveAs = New System.Windows.Forms.MenuItem
        Me.mnuSaveAll = New System.Windows.Forms.MenuItem
        Me.MenuItem19 = New System.Windows.Forms.MenuItem
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.MenuItem10 = New System.Windows.Forms.MenuItem
        Me.mnuEditUndo = New System.Windows.Forms.MenuItem
        Me.mnuEditRedo = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.mnuEditCut = New System.Windows.Forms.MenuItem
        Me.mnuEditCopy = New System.Windows.Forms.MenuItem
        Me.mnuEditPaste = New System.Windows.Forms.MenuItem
        Me.mnuDelete = New System.Windows.Forms.MenuItem
        Me.MenuItem22 = New System.Windows.Forms.MenuItem
        Me.mnuSelectAll = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.mnuEditRename = New System.Windows.Forms.MenuItem
        Me.MenuItem27 = New System.Windows.Forms.MenuItem
        Me.mnuEditFind = New System.Windows.Forms.MenuItem
        Me.mnuEditFindNext = New System.Windows.Forms.MenuItem
        Me.MenuItem17 = New System.Windows.Forms.MenuItem
        Me.mnuViewTreeview = New System.Windows.Forms.MenuItem
        Me.mnuViewList = New System.Windows.Forms.MenuItem
        Me.mnuViewSmallIcons = New System.Windows.Forms.MenuItem
        Me.mnuViewLargeIcons = New System.Windows.Forms.MenuItem
        Me.mnuViewDetails = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuToolbar = New System.Windows.Forms.MenuItem
        Me.mnuFullPath = New System.Windows.Forms.MenuItem
        Me.mnuViewFolders = New System.Windows.Forms.MenuItem
        Me.mnuViewStatusBar = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuViewNewDataSheet = New System.Windows.Forms.MenuItem
        Me.mnuActionNewFolder = New System.Windows.Forms.MenuItem
        Me.MenuItem9 = New System.Windows.Forms.MenuItem
        Me.mnyActionEdit = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.mnuActionLockdown = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuActionChangePass = New System.Windows.Forms.MenuItem
        Me.MenuItem26 = New System.Windows.Forms.MenuItem
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.mnuTool = New System.Windows.Forms.MenuItem
        Me.mnuToolsBackupReminder = New System.Windows.Forms.MenuItem
        Me.mnuDatabases = New System.Windows.Forms.MenuItem
        Me.MenuItem20 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.MenuItem18 = New System.Windows.Forms.MenuItem
        Me.mnuViewSupportTickets = New System.Windows.Forms.MenuItem
        Me.mnuSendSupportTicket = New System.Windows.Forms.MenuItem
        Me.MenuItem16 = New System.Windows.Forms.MenuItem
        Me.mnuUnregister = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.mnuVisitDorvaTor = New System.Windows.Forms.MenuItem
        Me.mnuGotoHomePage = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.mnuRegisterSoftware = New System.Windows.Forms.MenuItem
        Me.viewsContextMenu = New System.Windows.Forms.ContextMenu
        Me.ctxMnuTreeview = New System.Windows.Forms.MenuItem
        Me.ctxMnuList = New System.Windows.Forms.MenuItem
        Me.ctxMnuSmallIcons = New System.Windows.Forms.MenuItem
        Me.ctxMnuLargeIcons = New System.Windows.Forms.MenuItem
        Me.ctxMnuDetails = New System.Windows.Forms.MenuItem
        Me.toolbarI = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.largeTVImages = New System.Windows.Forms.ImageList(Me.components)
        Me.EditContextMenu = New System.Windows.Forms.ContextMenu
        Me.mnuEditCtxCut = New System.Windows.Forms.MenuItem
        Me.mnuEditCtxCopy = New System.Windows.Forms.MenuItem
        Me.mnuEditCtxPaste = New System.Windows.Forms.MenuItem
        Me.mnuEditCtxDelete = New System.Windows.Forms.MenuItem
        Me.MenuItem11 = New System.Windows.Forms.MenuItem
        Me.mnuEditCtxRename = New System.Windows.Forms.MenuItem
        Me.panAll = New System.Windows.Forms.Panel
        Me.panToolbar = New System.Windows.Forms.Panel
        Me.gbToolbarBottom = New System.Windows.Forms.GroupBox
        Me.pbBanner = New System.Windows.Forms.PictureBox
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.butSave = New System.Windows.Forms.ToolBarButton
        Me.s0 = New System.Windows.Forms.ToolBarButton
        Me.butParentFolder = New System.Windows.Forms.ToolBarButton
        Me.s1 = New System.Windows.Forms.ToolBarButton
        Me.butNewPass = New System.Windows.Forms.ToolBarButton
        Me.butNewFolder = New System.Windows.Forms.ToolBarButton
        Me.butDelete = New System.Windows.Forms.ToolBarButton
        Me.s2 = New System.Windows.Forms.ToolBarButton
        Me.butDetails = New System.Windows.Forms.ToolBarButton
        Me.s3 = New System.Windows.Forms.ToolBarButton
        Me.butFolder = New System.Windows.Forms.ToolBarButton
        Me.butViews = New System.Windows.Forms.ToolBarButton
        Me.butLockdown = New System.Windows.Forms.ToolBarButton
        Me.panPath = New System.Windows.Forms.Panel
        Me.cboFullPath = New System.Windows.Forms.ComboBox
        Me.lblGo = New System.Windows.Forms.Label
        Me.butGo = New System.Windows.Forms.Button
        Me.lblPath = New System.Windows.Forms.Label
        Me.panDetails = New System.Windows.Forms.Panel
        Me.SearchPanel = New System.Windows.Forms.Panel
        Me.butSearchButton = New System.Windows.Forms.PictureBox
        Me.butSearch = New System.Windows.Forms.Button
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.lblSearchPhrase = New System.Windows.Forms.Label
        Me.lblSearchBox = New System.Windows.Forms.Label
        Me.actionPanel = New System.Windows.Forms.Panel
        Me.butActionsButton = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.butPrint = New System.Windows.Forms.LinkLabel
        Me.butEmail = New System.Windows.Forms.LinkLabel
        Me.lblActionBox = New System.Windows.Forms.Label
        Me.detailsPanel = New System.Windows.Forms.Panel
        Me.butShortcut = New System.Windows.Forms.Button
        Me.butDetailsButton = New System.Windows.Forms.PictureBox
        Me.butCopyPass = New System.Windows.Forms.Button
        Me.butCopyText = New System.Windows.Forms.Button
        Me.butDetailEdit = New System.Windows.Forms.Button
        Me.lblDetailsBox = New System.Windows.Forms.Label
        Me.infoBackImg = New System.Windows.Forms.PictureBox
        Me.panTreeAndList = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.ListView = New System.Windows.Forms.ListView
        Me.clmName = New System.Windows.Forms.ColumnHeader
        Me.clmType = New System.Windows.Forms.ColumnHeader
        Me.clmDescription = New System.Windows.Forms.ColumnHeader
        Me.clmCreated = New System.Windows.Forms.ColumnHeader
        Me.clmModified = New System.Windows.Forms.ColumnHeader
        Me.treeViewGfx = New System.Windows.Forms.TreeView
        Me.UpDownImages = New System.Windows.Forms.ImageList(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.panAll.SuspendLayout()
        Me.panToolbar.SuspendLayout()
        Me.panPath.SuspendLayout()
        Me.panDetails.SuspendLayout()
        Me.SearchPanel.SuspendLayout()
        Me.actionPanel.SuspendLayout()
        Me.detailsPanel.SuspendLayout()
        Me.panTreeAndList.SuspendLayout()
        Me.SuspendLayout()
        '
        'TVImages
        '
        Me.TVImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.TVImages.ImageSize = CType(resources.GetObject("TVImages.ImageSize"), System.Drawing.Size)
        Me.TVImages.ImageStream = CType(resources.GetObject("TVImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TVImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem10, Me.MenuItem17, Me.MenuItem3, Me.mnuTool, Me.mnuDatabases, Me.MenuItem6, Me.mnuRegisterSoftware})
        Me.MainMenu1.RightToLeft = CType(resources.GetObject("MainMenu1.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuStartPage, Me.MenuItem21, Me.mnuNew, Me.mnuOpenDatabase, Me.mnuRecent, Me.mnuClose, Me.MenuItem13, Me.mnuOpenTemplate, Me.MenuItem24, Me.mnuSave, Me.mnuSaveAs, Me.mnuSaveAll, Me.MenuItem19, Me.mnuPrint, Me.MenuItem7, Me.mnuExit})
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
        '
        'mnuStartPage
        '
        Me.mnuStartPage.Enabled = CType(resources.GetObject("mnuStartPage.Enabled"), Boolean)
        Me.mnuStartPage.Index = 0
        Me.mnuStartPage.Shortcut = CType(resources.GetObject("mnuStartPage.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuStartPage.ShowShortcut = CType(resources.GetObject("mnuStartPage.ShowShortcut"), Boolean)
        Me.mnuStartPage.Text = resources.GetString("mnuStartPage.Text")
        Me.mnuStartPage.Visible = CType(resources.GetObject("mnuStartPage.Visible"), Boolean)
        '
        'MenuItem21
        '
        Me.MenuItem21.Enabled = CType(resources.GetObject("MenuItem21.Enabled"), Boolean)
        Me.MenuItem21.Index = 1
        Me.MenuItem21.Shortcut = CType(resources.GetObject("MenuItem21.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem21.ShowShortcut = CType(resources.GetObject("MenuItem21.ShowShortcut"), Boolean)
        Me.MenuItem21.Text = resources.GetString("MenuItem21.Text")
        Me.MenuItem21.Visible = CType(resources.GetObject("MenuItem21.Visible"), Boolean)
        '
        'mnuNew
        '
        Me.mnuNew.Enabled = CType(resources.GetObject("mnuNew.Enabled"), Boolean)
        Me.mnuNew.Index = 2
        Me.mnuNew.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNewDatabase, Me.mnuNewTemplate})
        Me.mnuNew.Shortcut = CType(resources.GetObject("mnuNew.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuNew.ShowShortcut = CType(resources.GetObject("mnuNew.ShowShortcut"), Boolean)
        Me.mnuNew.Text = resources.GetString("mnuNew.Text")
        Me.mnuNew.Visible = CType(resources.GetObject("mnuNew.Visible"), Boolean)
        '
        'mnuNewDatabase
        '
        Me.mnuNewDatabase.Enabled = CType(resources.GetObject("mnuNewDatabase.Enabled"), Boolean)
        Me.mnuNewDatabase.Index = 0
        Me.mnuNewDatabase.Shortcut = CType(resources.GetObject("mnuNewDatabase.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuNewDatabase.ShowShortcut = CType(resources.GetObject("mnuNewDatabase.ShowShortcut"), Boolean)
        Me.mnuNewDatabase.Text = resources.GetString("mnuNewDatabase.Text")
        Me.mnuNewDatabase.Visible = CType(resources.GetObject("mnuNewDatabase.Visible"), Boolean)
        '
        'mnuNewTemplate
        '
        Me.mnuNewTemplate.Enabled = CType(resources.GetObject("mnuNewTemplate.Enabled"), Boolean)
        Me.mnuNewTemplate.Index = 1
        Me.mnuNewTemplate.Shortcut = CType(resources.GetObject("mnuNewTemplate.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuNewTemplate.ShowShortcut = CType(resources.GetObject("mnuNewTemplate.ShowShortcut"), Boolean)
        Me.mnuNewTemplate.Text = resources.GetString("mnuNewTemplate.Text")
        Me.mnuNewTemplate.Visible = CType(resources.GetObject("mnuNewTemplate.Visible"), Boolean)
        '
        'mnuOpenDatabase
        '
        Me.mnuOpenDatabase.Enabled = CType(resources.GetObject("mnuOpenDatabase.Enabled"), Boolean)
        Me.mnuOpenDatabase.Index = 3
        Me.mnuOpenDatabase.Shortcut = CType(resources.GetObject("mnuOpenDatabase.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpenDatabase.ShowShortcut = CType(resources.GetObject("mnuOpenDatabase.ShowShortcut"), Boolean)
        Me.mnuOpenDatabase.Text = resources.GetString("mnuOpenDatabase.Text")
        Me.mnuOpenDatabase.Visible = CType(resources.GetObject("mnuOpenDatabase.Visible"), Boolean)
        '
        'mnuRecent
        '
        Me.mnuRecent.Enabled = CType(resources.GetObject("mnuRecent.Enabled"), Boolean)
        Me.mnuRecent.Index = 4
        Me.mnuRecent.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem23})
        Me.mnuRecent.Shortcut = CType(resources.GetObject("mnuRecent.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuRecent.ShowShortcut = CType(resources.GetObject("mnuRecent.ShowShortcut"), Boolean)
        Me.mnuRecent.Text = resources.GetString("mnuRecent.Text")
        Me.mnuRecent.Visible = CType(resources.GetObject("mnuRecent.Visible"), Boolean)
        '
        'MenuItem23
        '
        Me.MenuItem23.Enabled = CType(resources.GetObject("MenuItem23.Enabled"), Boolean)
        Me.MenuItem23.Index = 0
        Me.MenuItem23.Shortcut = CType(resources.GetObject("MenuItem23.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem23.ShowShortcut = CType(resources.GetObject("MenuItem23.ShowShortcut"), Boolean)
        Me.MenuItem23.Text = resources.GetString("MenuItem23.Text")
        Me.MenuItem23.Visible = CType(resources.GetObject("MenuItem23.Visible"), Boolean)
        '
        'mnuClose
        '
        Me.mnuClose.Enabled = CType(resources.GetObject("mnuClose.Enabled"), Boolean)
        Me.mnuClose.Index = 5
        Me.mnuClose.Shortcut = CType(resources.GetObject("mnuClose.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuClose.ShowShortcut = CType(resources.GetObject("mnuClose.ShowShortcut"), Boolean)
        Me.mnuClose.Text = resources.GetString("mnuClose.Text")
        Me.mnuClose.Visible = CType(resources.GetObject("mnuClose.Visible"), Boolean)
        '
        'MenuItem13
        '
        Me.MenuItem13.Enabled = CType(resources.GetObject("MenuItem13.Enabled"), Boolean)
        Me.MenuItem13.Index = 6
        Me.MenuItem13.Shortcut = CType(resources.GetObject("MenuItem13.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem13.ShowShortcut = CType(resources.GetObject("MenuItem13.ShowShortcut"), Boolean)
        Me.MenuItem13.Text = resources.GetString("MenuItem13.Text")
        Me.MenuItem13.Visible = CType(resources.GetObject("MenuItem13.Visible"), Boolean)
        '
        'mnuOpenTemplate
        '
        Me.mnuOpenTemplate.Enabled = CType(resources.GetObject("mnuOpenTemplate.Enabled"), Boolean)
        Me.mnuOpenTemplate.Index = 7
        Me.mnuOpenTemplate.Shortcut = CType(resources.GetObject("mnuOpenTemplate.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOpenTemplate.ShowShortcut = CType(resources.GetObject("mnuOpenTemplate.ShowShortcut"), Boolean)
        Me.mnuOpenTemplate.Text = resources.GetString("mnuOpenTemplate.Text")
        Me.mnuOpenTemplate.Visible = CType(resources.GetObject("mnuOpenTemplate.Visible"), Boolean)
        '
        'MenuItem24
        '
        Me.MenuItem24.Enabled = CType(resources.GetObject("MenuItem24.Enabled"), Boolean)
        Me.MenuItem24.Index = 8
        Me.MenuItem24.Shortcut = CType(resources.GetObject("MenuItem24.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem24.ShowShortcut = CType(resources.GetObject("MenuItem24.ShowShortcut"), Boolean)
        Me.MenuItem24.Text = resources.GetString("MenuItem24.Text")
        Me.MenuItem24.Visible = CType(resources.GetObject("MenuItem24.Visible"), Boolean)
        '
        'mnuSave
        '
        Me.mnuSave.Enabled = CType(resources.GetObject("mnuSave.Enabled"), Boolean)
        Me.mnuSave.Index = 9
        Me.mnuSave.Shortcut = CType(resources.GetObject("mnuSave.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSave.ShowShortcut = CType(resources.GetObject("mnuSave.ShowShortcut"), Boolean)
        Me.mnuSave.Text = resources.GetString("mnuSave.Text")
        Me.mnuSave.Visible = CType(resources.GetObject("mnuSave.Visible"), Boolean)
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Enabled = CType(resources.GetObject("mnuSaveAs.Enabled"), Boolean)
        Me.mnuSaveAs.Index = 10
        Me.mnuSaveAs.Shortcut = CType(resources.GetObject("mnuSaveAs.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSaveAs.ShowShortcut = CType(resources.GetObject("mnuSaveAs.ShowShortcut"), Boolean)
        Me.mnuSaveAs.Text = resources.GetString("mnuSaveAs.Text")
        Me.mnuSaveAs.Visible = CType(resources.GetObject("mnuSaveAs.Visible"), Boolean)
        '
        'mnuSaveAll
        '
        Me.mnuSaveAll.Enabled = CType(resources.GetObject("mnuSaveAll.Enabled"), Boolean)
        Me.mnuSaveAll.Index = 11
        Me.mnuSaveAll.Shortcut = CType(resources.GetObject("mnuSaveAll.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSaveAll.ShowShortcut = CType(resources.GetObject("mnuSaveAll.ShowShortcut"), Boolean)
        Me.mnuSaveAll.Text = resources.GetString("mnuSaveAll.Text")
        Me.mnuSaveAll.Visible = CType(resources.GetObject("mnuSaveAll.Visible"), Boolean)
        '
        'MenuItem19
        '
        Me.MenuItem19.Enabled = CType(resources.GetObject("MenuItem19.Enabled"), Boolean)
        Me.MenuItem19.Index = 12
        Me.MenuItem19.Shortcut = CType(resources.GetObject("MenuItem19.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem19.ShowShortcut = CType(resources.GetObject("MenuItem19.ShowShortcut"), Boolean)
        Me.MenuItem19.Text = resources.GetString("MenuItem19.Text")
        Me.MenuItem19.Visible = CType(resources.GetObject("MenuItem19.Visible"), Boolean)
        '
        'mnuPrint
        '
        Me.mnuPrint.Enabled = CType(resources.GetObject("mnuPrint.Enabled"), Boolean)
        Me.mnuPrint.Index = 13
        Me.mnuPrint.Shortcut = CType(resources.GetObject("mnuPrint.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuPrint.ShowShortcut = CType(resources.GetObject("mnuPrint.ShowShortcut"), Boolean)
        Me.mnuPrint.Text = resources.GetString("mnuPrint.Text")
        Me.mnuPrint.Visible = CType(resources.GetObject("mnuPrint.Visible"), Boolean)
        '
        'MenuItem7
        '
        Me.MenuItem7.Enabled = CType(resources.GetObject("MenuItem7.Enabled"), Boolean)
        Me.MenuItem7.Index = 14
        Me.MenuItem7.Shortcut = CType(resources.GetObject("MenuItem7.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem7.ShowShortcut = CType(resources.GetObject("MenuItem7.ShowShortcut"), Boolean)
        Me.MenuItem7.Text = resources.GetString("MenuItem7.Text")
        Me.MenuItem7.Visible = CType(resources.GetObject("MenuItem7.Visible"), Boolean)
        '
        'mnuExit
        '
        Me.mnuExit.Enabled = CType(resources.GetObject("mnuExit.Enabled"), Boolean)
        Me.mnuExit.Index = 15
        Me.mnuExit.Shortcut = CType(resources.GetObject("mnuExit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuExit.ShowShortcut = CType(resources.GetObject("mnuExit.ShowShortcut"), Boolean)
        Me.mnuExit.Text = resources.GetString("mnuExit.Text")
        Me.mnuExit.Visible = CType(resources.GetObject("mnuExit.Visible"), Boolean)
        '
        'MenuItem10
        '
        Me.MenuItem10.Enabled = CType(resources.GetObject("MenuItem10.Enabled"), Boolean)
        Me.MenuItem10.Index = 1
        Me.MenuItem10.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditUndo, Me.mnuEditRedo, Me.MenuItem15, Me.mnuEditCut, Me.mnuEditCopy, Me.mnuEditPaste, Me.mnuDelete, Me.MenuItem22, Me.mnuSelectAll, Me.MenuItem12, Me.mnuEditRename, Me.MenuItem27, Me.mnuEditFind, Me.mnuEditFindNext})
        Me.MenuItem10.Shortcut = CType(resources.GetObject("MenuItem10.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem10.ShowShortcut = CType(resources.GetObject("MenuItem10.ShowShortcut"), Boolean)
        Me.MenuItem10.Text = resources.GetString("MenuItem10.Text")
        Me.MenuItem10.Visible = CType(resources.GetObject("MenuItem10.Visible"), Boolean)
        '
        'mnuEditUndo
        '
        Me.mnuEditUndo.Enabled = CType(resources.GetObject("mnuEditUndo.Enabled"), Boolean)
        Me.mnuEditUndo.Index = 0
        Me.mnuEditUndo.Shortcut = CType(resources.GetObject("mnuEditUndo.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditUndo.ShowShortcut = CType(resources.GetObject("mnuEditUndo.ShowShortcut"), Boolean)
        Me.mnuEditUndo.Text = resources.GetString("mnuEditUndo.Text")
        Me.mnuEditUndo.Visible = CType(resources.GetObject("mnuEditUndo.Visible"), Boolean)
        '
        'mnuEditRedo
        '
        Me.mnuEditRedo.Enabled = CType(resources.GetObject("mnuEditRedo.Enabled"), Boolean)
        Me.mnuEditRedo.Index = 1
        Me.mnuEditRedo.Shortcut = CType(resources.GetObject("mnuEditRedo.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditRedo.ShowShortcut = CType(resources.GetObject("mnuEditRedo.ShowShortcut"), Boolean)
        Me.mnuEditRedo.Text = resources.GetString("mnuEditRedo.Text")
        Me.mnuEditRedo.Visible = CType(resources.GetObject("mnuEditRedo.Visible"), Boolean)
        '
        'MenuItem15
        '
        Me.MenuItem15.Enabled = CType(resources.GetObject("MenuItem15.Enabled"), Boolean)
        Me.MenuItem15.Index = 2
        Me.MenuItem15.Shortcut = CType(resources.GetObject("MenuItem15.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem15.ShowShortcut = CType(resources.GetObject("MenuItem15.ShowShortcut"), Boolean)
        Me.MenuItem15.Text = resources.GetString("MenuItem15.Text")
        Me.MenuItem15.Visible = CType(resources.GetObject("MenuItem15.Visible"), Boolean)
        '
        'mnuEditCut
        '
        Me.mnuEditCut.Enabled = CType(resources.GetObject("mnuEditCut.Enabled"), Boolean)
        Me.mnuEditCut.Index = 3
        Me.mnuEditCut.Shortcut = CType(resources.GetObject("mnuEditCut.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditCut.ShowShortcut = CType(resources.GetObject("mnuEditCut.ShowShortcut"), Boolean)
        Me.mnuEditCut.Text = resources.GetString("mnuEditCut.Text")
        Me.mnuEditCut.Visible = CType(resources.GetObject("mnuEditCut.Visible"), Boolean)
        '
        'mnuEditCopy
        '
        Me.mnuEditCopy.Enabled = CType(resources.GetObject("mnuEditCopy.Enabled"), Boolean)
        Me.mnuEditCopy.Index = 4
        Me.mnuEditCopy.Shortcut = CType(resources.GetObject("mnuEditCopy.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditCopy.ShowShortcut = CType(resources.GetObject("mnuEditCopy.ShowShortcut"), Boolean)
        Me.mnuEditCopy.Text = resources.GetString("mnuEditCopy.Text")
        Me.mnuEditCopy.Visible = CType(resources.GetObject("mnuEditCopy.Visible"), Boolean)
        '
        'mnuEditPaste
        '
        Me.mnuEditPaste.Enabled = CType(resources.GetObject("mnuEditPaste.Enabled"), Boolean)
        Me.mnuEditPaste.Index = 5
        Me.mnuEditPaste.Shortcut = CType(resources.GetObject("mnuEditPaste.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditPaste.ShowShortcut = CType(resources.GetObject("mnuEditPaste.ShowShortcut"), Boolean)
        Me.mnuEditPaste.Text = resources.GetString("mnuEditPaste.Text")
        Me.mnuEditPaste.Visible = CType(resources.GetObject("mnuEditPaste.Visible"), Boolean)
        '
        'mnuDelete
        '
        Me.mnuDelete.Enabled = CType(resources.GetObject("mnuDelete.Enabled"), Boolean)
        Me.mnuDelete.Index = 6
        Me.mnuDelete.Shortcut = CType(resources.GetObject("mnuDelete.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuDelete.ShowShortcut = CType(resources.GetObject("mnuDelete.ShowShortcut"), Boolean)
        Me.mnuDelete.Text = resources.GetString("mnuDelete.Text")
        Me.mnuDelete.Visible = CType(resources.GetObject("mnuDelete.Visible"), Boolean)
        '
        'MenuItem22
        '
        Me.MenuItem22.Enabled = CType(resources.GetObject("MenuItem22.Enabled"), Boolean)
        Me.MenuItem22.Index = 7
        Me.MenuItem22.Shortcut = CType(resources.GetObject("MenuItem22.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem22.ShowShortcut = CType(resources.GetObject("MenuItem22.ShowShortcut"), Boolean)
        Me.MenuItem22.Text = resources.GetString("MenuItem22.Text")
        Me.MenuItem22.Visible = CType(resources.GetObject("MenuItem22.Visible"), Boolean)
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Enabled = CType(resources.GetObject("mnuSelectAll.Enabled"), Boolean)
        Me.mnuSelectAll.Index = 8
        Me.mnuSelectAll.Shortcut = CType(resources.GetObject("mnuSelectAll.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSelectAll.ShowShortcut = CType(resources.GetObject("mnuSelectAll.ShowShortcut"), Boolean)
        Me.mnuSelectAll.Text = resources.GetString("mnuSelectAll.Text")
        Me.mnuSelectAll.Visible = CType(resources.GetObject("mnuSelectAll.Visible"), Boolean)
        '
        'MenuItem12
        '
        Me.MenuItem12.Enabled = CType(resources.GetObject("MenuItem12.Enabled"), Boolean)
        Me.MenuItem12.Index = 9
        Me.MenuItem12.Shortcut = CType(resources.GetObject("MenuItem12.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem12.ShowShortcut = CType(resources.GetObject("MenuItem12.ShowShortcut"), Boolean)
        Me.MenuItem12.Text = resources.GetString("MenuItem12.Text")
        Me.MenuItem12.Visible = CType(resources.GetObject("MenuItem12.Visible"), Boolean)
        '
        'mnuEditRename
        '
        Me.mnuEditRename.Enabled = CType(resources.GetObject("mnuEditRename.Enabled"), Boolean)
        Me.mnuEditRename.Index = 10
        Me.mnuEditRename.Shortcut = CType(resources.GetObject("mnuEditRename.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditRename.ShowShortcut = CType(resources.GetObject("mnuEditRename.ShowShortcut"), Boolean)
        Me.mnuEditRename.Text = resources.GetString("mnuEditRename.Text")
        Me.mnuEditRename.Visible = CType(resources.GetObject("mnuEditRename.Visible"), Boolean)
        '
        'MenuItem27
        '
        Me.MenuItem27.Enabled = CType(resources.GetObject("MenuItem27.Enabled"), Boolean)
        Me.MenuItem27.Index = 11
        Me.MenuItem27.Shortcut = CType(resources.GetObject("MenuItem27.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem27.ShowShortcut = CType(resources.GetObject("MenuItem27.ShowShortcut"), Boolean)
        Me.MenuItem27.Text = resources.GetString("MenuItem27.Text")
        Me.MenuItem27.Visible = CType(resources.GetObject("MenuItem27.Visible"), Boolean)
        '
        'mnuEditFind
        '
        Me.mnuEditFind.Enabled = CType(resources.GetObject("mnuEditFind.Enabled"), Boolean)
        Me.mnuEditFind.Index = 12
        Me.mnuEditFind.Shortcut = CType(resources.GetObject("mnuEditFind.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditFind.ShowShortcut = CType(resources.GetObject("mnuEditFind.ShowShortcut"), Boolean)
        Me.mnuEditFind.Text = resources.GetString("mnuEditFind.Text")
        Me.mnuEditFind.Visible = CType(resources.GetObject("mnuEditFind.Visible"), Boolean)
        '
        'mnuEditFindNext
        '
        Me.mnuEditFindNext.Enabled = CType(resources.GetObject("mnuEditFindNext.Enabled"), Boolean)
        Me.mnuEditFindNext.Index = 13
        Me.mnuEditFindNext.Shortcut = CType(resources.GetObject("mnuEditFindNext.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditFindNext.ShowShortcut = CType(resources.GetObject("mnuEditFindNext.ShowShortcut"), Boolean)
        Me.mnuEditFindNext.Text = resources.GetString("mnuEditFindNext.Text")
        Me.mnuEditFindNext.Visible = CType(resources.GetObject("mnuEditFindNext.Visible"), Boolean)
        '
        'MenuItem17
        '
        Me.MenuItem17.Enabled = CType(resources.GetObject("MenuItem17.Enabled"), Boolean)
        Me.MenuItem17.Index = 2
        Me.MenuItem17.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewTreeview, Me.mnuViewList, Me.mnuViewSmallIcons, Me.mnuViewLargeIcons, Me.mnuViewDetails, Me.MenuItem4, Me.mnuToolbar, Me.mnuFullPath, Me.mnuViewFolders, Me.mnuViewStatusBar})
        Me.MenuItem17.Shortcut = CType(resources.GetObject("MenuItem17.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem17.ShowShortcut = CType(resources.GetObject("MenuItem17.ShowShortcut"), Boolean)
        Me.MenuItem17.Text = resources.GetString("MenuItem17.Text")
        Me.MenuItem17.Visible = CType(resources.GetObject("MenuItem17.Visible"), Boolean)
        '
        'mnuViewTreeview
        '
        Me.mnuViewTreeview.Checked = True
        Me.mnuViewTreeview.Enabled = CType(resources.GetObject("mnuViewTreeview.Enabled"), Boolean)
        Me.mnuViewTreeview.Index = 0
        Me.mnuViewTreeview.RadioCheck = True
        Me.mnuViewTreeview.Shortcut = CType(resources.GetObject("mnuViewTreeview.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuViewTreeview.ShowShortcut = CType(resources.GetObject("mnuViewTreeview.ShowShortcut"), Boolean)
        Me.mnuViewTreeview.Text = resources.GetString("mnuViewTreeview.Text")
        Me.mnuViewTreeview.Visible = CType(resources.GetObject("mnuViewTreeview.Visible"), Boolean)
        '
        'mnuViewList
        '
        Me.mnuViewList.Enabled = CType(resources.GetObject("mnuViewList.Enabled"), Boolean)
        Me.mnuViewList.Index = 1
        Me.mnuViewList.RadioCheck = True
        Me.mnuViewList.Shortcut = CType(resources.GetObject("mnuViewList.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuViewList.ShowShortcut = CType(resources.GetObject("mnuViewList.ShowShortcut"), Boolean)
        Me.mnuViewList.Text = resources.GetString("mnuViewList.Text")
        Me.mnuViewList.Visible = CType(resources.GetObject("mnuViewList.Visible"), Boolean)
        '
        'mnuViewSmallIcons
        '
        Me.mnuViewSmallIcons.Enabled = CType(resources.GetObject("mnuViewSmallIcons.Enabled"), Boolean)
        Me.mnuViewSmallIcons.Index = 2
        Me.mnuViewSmallIcons.RadioCheck = True
        Me.mnuViewSmallIcons.Shortcut = CType(resources.GetObject("mnuViewSmallIcons.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuViewSmallIcons.ShowShortcut = CType(resources.GetObject("mnuViewSmallIcons.ShowShortcut"), Boolean)
        Me.mnuViewSmallIcons.Text = resources.GetString("mnuViewSmallIcons.Text")
        Me.mnuViewSmallIcons.Visible = CType(resources.GetObject("mnuViewSmallIcons.Visible"), Boolean)
        '
        'mnuViewLargeIcons
        '
        Me.mnuViewLargeIcons.Enabled = CType(resources.GetObject("mnuViewLargeIcons.Enabled"), Boolean)
        Me.mnuViewLargeIcons.Index = 3
        Me.mnuViewLargeIcons.RadioCheck = True
        Me.mnuViewLargeIcons.Shortcut = CType(resources.GetObject("mnuViewLargeIcons.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuViewLargeIcons.ShowShortcut = CType(resources.GetObject("mnuViewLargeIcons.ShowShortcut"), Boolean)
        Me.mnuViewLargeIcons.Text = resources.GetString("mnuViewLargeIcons.Text")
        Me.mnuViewLargeIcons.Visible = CType(resources.GetObject("mnuViewLargeIcons.Visible"), Boolean)
        '
        'mnuViewDetails
        '
        Me.mnuViewDetails.Enabled = CType(resources.GetObject("mnuViewDetails.Enabled"), Boolean)
        Me.mnuViewDetails.Index = 4
        Me.mnuViewDetails.RadioCheck = True
        Me.mnuViewDetails.Shortcut = CType(resources.GetObject("mnuViewDetails.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuViewDetails.ShowShortcut = CType(resources.GetObject("mnuViewDetails.ShowShortcut"), Boolean)
        Me.mnuViewDetails.Text = resources.GetString("mnuViewDetails.Text")
        Me.mnuViewDetails.Visible = CType(resources.GetObject("mnuViewDetails.Visible"), Boolean)
        '
        'MenuItem4
        '
        Me.MenuItem4.Enabled = CType(resources.GetObject("MenuItem4.Enabled"), Boolean)
        Me.MenuItem4.Index = 5
        Me.MenuItem4.Shortcut = CType(resources.GetObject("MenuItem4.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem4.ShowShortcut = CType(resources.GetObject("MenuItem4.ShowShortcut"), Boolean)
        Me.MenuItem4.Text = resources.GetString("MenuItem4.Text")
        Me.MenuItem4.Visible = CType(resources.GetObject("MenuItem4.Visible"), Boolean)
        '
        'mnuToolbar
        '
        Me.mnuToolbar.Checked = True
        Me.mnuToolbar.Enabled = CType(resources.GetObject("mnuToolbar.Enabled"), Boolean)
        Me.mnuToolbar.Index = 6
        Me.mnuToolbar.Shortcut = CType(resources.GetObject("mnuToolbar.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuToolbar.ShowShortcut = CType(resources.GetObject("mnuToolbar.ShowShortcut"), Boolean)
        Me.mnuToolbar.Text = resources.GetString("mnuToolbar.Text")
        Me.mnuToolbar.Visible = CType(resources.GetObject("mnuToolbar.Visible"), Boolean)
        '
        'mnuFullPath
        '
        Me.mnuFullPath.Checked = True
        Me.mnuFullPath.Enabled = CType(resources.GetObject("mnuFullPath.Enabled"), Boolean)
        Me.mnuFullPath.Index = 7
        Me.mnuFullPath.Shortcut = CType(resources.GetObject("mnuFullPath.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFullPath.ShowShortcut = CType(resources.GetObject("mnuFullPath.ShowShortcut"), Boolean)
        Me.mnuFullPath.Text = resources.GetString("mnuFullPath.Text")
        Me.mnuFullPath.Visible = CType(resources.GetObject("mnuFullPath.Visible"), Boolean)
        '
        'mnuViewFolders
        '
        Me.mnuViewFolders.Checked = True
        Me.mnuViewFolders.Enabled = CType(resources.GetObject("mnuViewFolders.Enabled"), Boolean)
        Me.mnuViewFolders.Index = 8
        Me.mnuViewFolders.Shortcut = CType(resources.GetObject("mnuViewFolders.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuViewFolders.ShowShortcut = CType(resources.GetObject("mnuViewFolders.ShowShortcut"), Boolean)
        Me.mnuViewFolders.Text = resources.GetString("mnuViewFolders.Text")
        Me.mnuViewFolders.Visible = CType(resources.GetObject("mnuViewFolders.Visible"), Boolean)
        '
        'mnuViewStatusBar
        '
        Me.mnuViewStatusBar.Checked = True
        Me.mnuViewStatusBar.Enabled = CType(resources.GetObject("mnuViewStatusBar.Enabled"), Boolean)
        Me.mnuViewStatusBar.Index = 9
        Me.mnuViewStatusBar.Shortcut = CType(resources.GetObject("mnuViewStatusBar.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuViewStatusBar.ShowShortcut = CType(resources.GetObject("mnuViewStatusBar.ShowShortcut"), Boolean)
        Me.mnuViewStatusBar.Text = resources.GetString("mnuViewStatusBar.Text")
        Me.mnuViewStatusBar.Visible = CType(resources.GetObject("mnuViewStatusBar.Visible"), Boolean)
        '
        'MenuItem3
        '
        Me.MenuItem3.Enabled = CType(resources.GetObject("MenuItem3.Enabled"), Boolean)
        Me.MenuItem3.Index = 3
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuViewNewDataSheet, Me.mnuActionNewFolder, Me.MenuItem9, Me.mnyActionEdit, Me.MenuItem5, Me.mnuActionLockdown, Me.MenuItem2, Me.mnuActionChangePass, Me.MenuItem26, Me.mnuOptions})
        Me.MenuItem3.Shortcut = CType(resources.GetObject("MenuItem3.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem3.ShowShortcut = CType(resources.GetObject("MenuItem3.ShowShortcut"), Boolean)
        Me.MenuItem3.Text = resources.GetString("MenuItem3.Text")
        Me.MenuItem3.Visible = CType(resources.GetObject("MenuItem3.Visible"), Boolean)
        '
        'mnuViewNewDataSheet
        '
        Me.mnuViewNewDataSheet.Enabled = CType(resources.GetObject("mnuViewNewDataSheet.Enabled"), Boolean)
        Me.mnuViewNewDataSheet.Index = 0
        Me.mnuViewNewDataSheet.Shortcut = CType(resources.GetObject("mnuViewNewDataSheet.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuViewNewDataSheet.ShowShortcut = CType(resources.GetObject("mnuViewNewDataSheet.ShowShortcut"), Boolean)
        Me.mnuViewNewDataSheet.Text = resources.GetString("mnuViewNewDataSheet.Text")
        Me.mnuViewNewDataSheet.Visible = CType(resources.GetObject("mnuViewNewDataSheet.Visible"), Boolean)
        '
        'mnuActionNewFolder
        '
        Me.mnuActionNewFolder.Enabled = CType(resources.GetObject("mnuActionNewFolder.Enabled"), Boolean)
        Me.mnuActionNewFolder.Index = 1
        Me.mnuActionNewFolder.Shortcut = CType(resources.GetObject("mnuActionNewFolder.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuActionNewFolder.ShowShortcut = CType(resources.GetObject("mnuActionNewFolder.ShowShortcut"), Boolean)
        Me.mnuActionNewFolder.Text = resources.GetString("mnuActionNewFolder.Text")
        Me.mnuActionNewFolder.Visible = CType(resources.GetObject("mnuActionNewFolder.Visible"), Boolean)
        '
        'MenuItem9
        '
        Me.MenuItem9.Enabled = CType(resources.GetObject("MenuItem9.Enabled"), Boolean)
        Me.MenuItem9.Index = 2
        Me.MenuItem9.Shortcut = CType(resources.GetObject("MenuItem9.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem9.ShowShortcut = CType(resources.GetObject("MenuItem9.ShowShortcut"), Boolean)
        Me.MenuItem9.Text = resources.GetString("MenuItem9.Text")
        Me.MenuItem9.Visible = CType(resources.GetObject("MenuItem9.Visible"), Boolean)
        '
        'mnyActionEdit
        '
        Me.mnyActionEdit.Enabled = CType(resources.GetObject("mnyActionEdit.Enabled"), Boolean)
        Me.mnyActionEdit.Index = 3
        Me.mnyActionEdit.Shortcut = CType(resources.GetObject("mnyActionEdit.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnyActionEdit.ShowShortcut = CType(resources.GetObject("mnyActionEdit.ShowShortcut"), Boolean)
        Me.mnyActionEdit.Text = resources.GetString("mnyActionEdit.Text")
        Me.mnyActionEdit.Visible = CType(resources.GetObject("mnyActionEdit.Visible"), Boolean)
        '
        'MenuItem5
        '
        Me.MenuItem5.Enabled = CType(resources.GetObject("MenuItem5.Enabled"), Boolean)
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Shortcut = CType(resources.GetObject("MenuItem5.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem5.ShowShortcut = CType(resources.GetObject("MenuItem5.ShowShortcut"), Boolean)
        Me.MenuItem5.Text = resources.GetString("MenuItem5.Text")
        Me.MenuItem5.Visible = CType(resources.GetObject("MenuItem5.Visible"), Boolean)
        '
        'mnuActionLockdown
        '
        Me.mnuActionLockdown.Enabled = CType(resources.GetObject("mnuActionLockdown.Enabled"), Boolean)
        Me.mnuActionLockdown.Index = 5
        Me.mnuActionLockdown.Shortcut = CType(resources.GetObject("mnuActionLockdown.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuActionLockdown.ShowShortcut = CType(resources.GetObject("mnuActionLockdown.ShowShortcut"), Boolean)
        Me.mnuActionLockdown.Text = resources.GetString("mnuActionLockdown.Text")
        Me.mnuActionLockdown.Visible = CType(resources.GetObject("mnuActionLockdown.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 6
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'mnuActionChangePass
        '
        Me.mnuActionChangePass.Enabled = CType(resources.GetObject("mnuActionChangePass.Enabled"), Boolean)
        Me.mnuActionChangePass.Index = 7
        Me.mnuActionChangePass.Shortcut = CType(resources.GetObject("mnuActionChangePass.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuActionChangePass.ShowShortcut = CType(resources.GetObject("mnuActionChangePass.ShowShortcut"), Boolean)
        Me.mnuActionChangePass.Text = resources.GetString("mnuActionChangePass.Text")
        Me.mnuActionChangePass.Visible = CType(resources.GetObject("mnuActionChangePass.Visible"), Boolean)
        '
        'MenuItem26
        '
        Me.MenuItem26.Enabled = CType(resources.GetObject("MenuItem26.Enabled"), Boolean)
        Me.MenuItem26.Index = 8
        Me.MenuItem26.Shortcut = CType(resources.GetObject("MenuItem26.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem26.ShowShortcut = CType(resources.GetObject("MenuItem26.ShowShortcut"), Boolean)
        Me.MenuItem26.Text = resources.GetString("MenuItem26.Text")
        Me.MenuItem26.Visible = CType(resources.GetObject("MenuItem26.Visible"), Boolean)
        '
        'mnuOptions
        '
        Me.mnuOptions.Enabled = CType(resources.GetObject("mnuOptions.Enabled"), Boolean)
        Me.mnuOptions.Index = 9
        Me.mnuOptions.Shortcut = CType(resources.GetObject("mnuOptions.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuOptions.ShowShortcut = CType(resources.GetObject("mnuOptions.ShowShortcut"), Boolean)
        Me.mnuOptions.Text = resources.GetString("mnuOptions.Text")
        Me.mnuOptions.Visible = CType(resources.GetObject("mnuOptions.Visible"), Boolean)
        '
        'mnuTool
        '
        Me.mnuTool.Enabled = CType(resources.GetObject("mnuTool.Enabled"), Boolean)
        Me.mnuTool.Index = 4
        Me.mnuTool.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuToolsBackupReminder})
        Me.mnuTool.Shortcut = CType(resources.GetObject("mnuTool.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuTool.ShowShortcut = CType(resources.GetObject("mnuTool.ShowShortcut"), Boolean)
        Me.mnuTool.Text = resources.GetString("mnuTool.Text")
        Me.mnuTool.Visible = CType(resources.GetObject("mnuTool.Visible"), Boolean)
        '
        'mnuToolsBackupReminder
        '
        Me.mnuToolsBackupReminder.Enabled = CType(resources.GetObject("mnuToolsBackupReminder.Enabled"), Boolean)
        Me.mnuToolsBackupReminder.Index = 0
        Me.mnuToolsBackupReminder.Shortcut = CType(resources.GetObject("mnuToolsBackupReminder.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuToolsBackupReminder.ShowShortcut = CType(resources.GetObject("mnuToolsBackupReminder.ShowShortcut"), Boolean)
        Me.mnuToolsBackupReminder.Text = resources.GetString("mnuToolsBackupReminder.Text")
        Me.mnuToolsBackupReminder.Visible = CType(resources.GetObject("mnuToolsBackupReminder.Visible"), Boolean)
        '
        'mnuDatabases
        '
        Me.mnuDatabases.Enabled = CType(resources.GetObject("mnuDatabases.Enabled"), Boolean)
        Me.mnuDatabases.Index = 5
        Me.mnuDatabases.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem20})
        Me.mnuDatabases.Shortcut = CType(resources.GetObject("mnuDatabases.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuDatabases.ShowShortcut = CType(resources.GetObject("mnuDatabases.ShowShortcut"), Boolean)
        Me.mnuDatabases.Text = resources.GetString("mnuDatabases.Text")
        Me.mnuDatabases.Visible = CType(resources.GetObject("mnuDatabases.Visible"), Boolean)
        '
        'MenuItem20
        '
        Me.MenuItem20.Enabled = CType(resources.GetObject("MenuItem20.Enabled"), Boolean)
        Me.MenuItem20.Index = 0
        Me.MenuItem20.Shortcut = CType(resources.GetObject("MenuItem20.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem20.ShowShortcut = CType(resources.GetObject("MenuItem20.ShowShortcut"), Boolean)
        Me.MenuItem20.Text = resources.GetString("MenuItem20.Text")
        Me.MenuItem20.Visible = CType(resources.GetObject("MenuItem20.Visible"), Boolean)
        '
        'MenuItem6
        '
        Me.MenuItem6.Enabled = CType(resources.GetObject("MenuItem6.Enabled"), Boolean)
        Me.MenuItem6.Index = 6
        Me.MenuItem6.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelp, Me.MenuItem18, Me.mnuViewSupportTickets, Me.mnuSendSupportTicket, Me.MenuItem16, Me.mnuUnregister, Me.MenuItem8, Me.mnuVisitDorvaTor, Me.mnuGotoHomePage, Me.MenuItem14, Me.mnuAbout})
        Me.MenuItem6.Shortcut = CType(resources.GetObject("MenuItem6.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem6.ShowShortcut = CType(resources.GetObject("MenuItem6.ShowShortcut"), Boolean)
        Me.MenuItem6.Text = resources.GetString("MenuItem6.Text")
        Me.MenuItem6.Visible = CType(resources.GetObject("MenuItem6.Visible"), Boolean)
        '
        'mnuHelp
        '
        Me.mnuHelp.Enabled = CType(resources.GetObject("mnuHelp.Enabled"), Boolean)
        Me.mnuHelp.Index = 0
        Me.mnuHelp.Shortcut = CType(resources.GetObject("mnuHelp.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuHelp.ShowShortcut = CType(resources.GetObject("mnuHelp.ShowShortcut"), Boolean)
        Me.mnuHelp.Text = resources.GetString("mnuHelp.Text")
        Me.mnuHelp.Visible = CType(resources.GetObject("mnuHelp.Visible"), Boolean)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

#End Region

End Class
