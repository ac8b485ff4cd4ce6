Partial Class ErrorDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents txtErrDescription As System.Windows.Forms.TextBox
    Friend WithEvents gbErrDescription As System.Windows.Forms.GroupBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents chkReportError As System.Windows.Forms.CheckBox
    Friend WithEvents lblTitlePadding As System.Windows.Forms.Label
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox
    Friend WithEvents pbButtonRow As System.Windows.Forms.PictureBox
    Friend WithEvents gbDetails As System.Windows.Forms.GroupBox
    Friend WithEvents lblDate As System.Windows.Forms.TextBox
    Friend WithEvents lblErrSource As System.Windows.Forms.TextBox
    Friend WithEvents lblErrNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblDate2 As System.Windows.Forms.Label
    Friend WithEvents lblErrSource2 As System.Windows.Forms.Label
    Friend WithEvents lblErrNumber2 As System.Windows.Forms.Label
    Friend WithEvents chkDetails As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ErrorDialog))
        Me.butClose = New System.Windows.Forms.Button
        Me.gbErrDescription = New System.Windows.Forms.GroupBox
        Me.txtErrDescription = New System.Windows.Forms.TextBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuSaveAs = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MnuAbout = New System.Windows.Forms.MenuItem
        Me.chkReportError = New System.Windows.Forms.CheckBox
        Me.lblTitlePadding = New System.Windows.Forms.Label
        Me.pbLeft = New System.Windows.Forms.PictureBox
        Me.panTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.pbButtonRow = New System.Windows.Forms.PictureBox
        Me.gbDetails = New System.Windows.Forms.GroupBox
        Me.chkDetails = New System.Windows.Forms.CheckBox
        Me.lblDate = New System.Windows.Forms.TextBox
        Me.lblErrSource = New System.Windows.Forms.TextBox
        Me.lblErrNumber = New System.Windows.Forms.TextBox
        Me.lblDate2 = New System.Windows.Forms.Label
        Me.lblErrSource2 = New System.Windows.Forms.Label
        Me.lblErrNumber2 = New System.Windows.Forms.Label
        Me.gbErrDescription.SuspendLayout()
        Me.panTitle.SuspendLayout()
        Me.gbDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'butClose
        '
        Me.butClose.AccessibleDescription = resources.GetString("butClose.AccessibleDescription")
        Me.butClose.AccessibleName = resources.GetString("butClose.AccessibleName")
        Me.butClose.Anchor = CType(resources.GetObject("butClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butClose.BackColor = System.Drawing.SystemColors.Control
        Me.butClose.BackgroundImage = CType(resources.GetObject("butClose.BackgroundImage"), System.Drawing.Image)
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.butClose.Dock = CType(resources.GetObject("butClose.Dock"), System.Windows.Forms.DockStyle)
        Me.butClose.Enabled = CType(resources.GetObject("butClose.Enabled"), Boolean)
        Me.butClose.FlatStyle = CType(resources.GetObject("butClose.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butClose.Font = CType(resources.GetObject("butClose.Font"), System.Drawing.Font)
        Me.butClose.ForeColor = System.Drawing.Color.Black
        Me.butClose.Image = CType(resources.GetObject("butClose.Image"), System.Drawing.Image)
        Me.butClose.ImageAlign = CType(resources.GetObject("butClose.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butClose.ImageIndex = CType(resources.GetObject("butClose.ImageIndex"), Integer)
        Me.butClose.ImeMode = CType(resources.GetObject("butClose.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butClose.Location = CType(resources.GetObject("butClose.Location"), System.Drawing.Point)
        Me.butClose.Name = "butClose"
        Me.butClose.RightToLeft = CType(resources.GetObject("butClose.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butClose.Size = CType(resources.GetObject("butClose.Size"), System.Drawing.Size)
        Me.butClose.TabIndex = CType(resources.GetObject("butClose.TabIndex"), Integer)
        Me.butClose.Text = resources.GetString("butClose.Text")
        Me.butClose.TextAlign = CType(resources.GetObject("butClose.TextAlign"), System.Drawing.ContentAlignment)
        Me.butClose.Visible = CType(resources.GetObject("butClose.Visible"), Boolean)
        '
        'gbErrDescription
        '
        Me.gbErrDescription.AccessibleDescription = resources.GetString("gbErrDescription.AccessibleDescription")
        Me.gbErrDescription.AccessibleName = resources.GetString("gbErrDescription.AccessibleName")
        Me.gbErrDescription.Anchor = CType(resources.GetObject("gbErrDescription.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbErrDescription.BackColor = System.Drawing.Color.Transparent
        Me.gbErrDescription.BackgroundImage = CType(resources.GetObject("gbErrDescription.BackgroundImage"), System.Drawing.Image)
        Me.gbErrDescription.Controls.Add(Me.txtErrDescription)
        Me.gbErrDescription.Dock = CType(resources.GetObject("gbErrDescription.Dock"), System.Windows.Forms.DockStyle)
        Me.gbErrDescription.Enabled = CType(resources.GetObject("gbErrDescription.Enabled"), Boolean)
        Me.gbErrDescription.Font = CType(resources.GetObject("gbErrDescription.Font"), System.Drawing.Font)
        Me.gbErrDescription.ImeMode = CType(resources.GetObject("gbErrDescription.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbErrDescription.Location = CType(resources.GetObject("gbErrDescription.Location"), System.Drawing.Point)
        Me.gbErrDescription.Name = "gbErrDescription"
        Me.gbErrDescription.RightToLeft = CType(resources.GetObject("gbErrDescription.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbErrDescription.Size = CType(resources.GetObject("gbErrDescription.Size"), System.Drawing.Size)
        Me.gbErrDescription.TabIndex = CType(resources.GetObject("gbErrDescription.TabIndex"), Integer)
        Me.gbErrDescription.TabStop = False
        Me.gbErrDescription.Text = resources.GetString("gbErrDescription.Text")
        Me.gbErrDescription.Visible = CType(resources.GetObject("gbErrDescription.Visible"), Boolean)
        '
        'txtErrDescription
        '
        Me.txtErrDescription.AccessibleDescription = resources.GetString("txtErrDescription.AccessibleDescription")
        Me.txtErrDescription.AccessibleName = resources.GetString("txtErrDescription.AccessibleName")
        Me.txtErrDescription.Anchor = CType(resources.GetObject("txtErrDescription.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtErrDescription.AutoSize = CType(resources.GetObject("txtErrDescription.AutoSize"), Boolean)
        Me.txtErrDescription.BackColor = System.Drawing.Color.White
        Me.txtErrDescription.BackgroundImage = CType(resources.GetObject("txtErrDescription.BackgroundImage"), System.Drawing.Image)
        Me.txtErrDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtErrDescription.Dock = CType(resources.GetObject("txtErrDescription.Dock"), System.Windows.Forms.DockStyle)
        Me.txtErrDescription.Enabled = CType(resources.GetObject("txtErrDescription.Enabled"), Boolean)
        Me.txtErrDescription.Font = CType(resources.GetObject("txtErrDescription.Font"), System.Drawing.Font)
        Me.txtErrDescription.ForeColor = System.Drawing.Color.Black
        Me.txtErrDescription.ImeMode = CType(resources.GetObject("txtErrDescription.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtErrDescription.Location = CType(resources.GetObject("txtErrDescription.Location"), System.Drawing.Point)
        Me.txtErrDescription.MaxLength = CType(resources.GetObject("txtErrDescription.MaxLength"), Integer)
        Me.txtErrDescription.Multiline = CType(resources.GetObject("txtErrDescription.Multiline"), Boolean)
        Me.txtErrDescription.Name = "txtErrDescription"
        Me.txtErrDescription.PasswordChar = CType(resources.GetObject("txtErrDescription.PasswordChar"), Char)
        Me.txtErrDescription.ReadOnly = True
        Me.txtErrDescription.RightToLeft = CType(resources.GetObject("txtErrDescription.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtErrDescription.ScrollBars = CType(resources.GetObject("txtErrDescription.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtErrDescription.Size = CType(resources.GetObject("txtErrDescription.Size"), System.Drawing.Size)
        Me.txtErrDescription.TabIndex = CType(resources.GetObject("txtErrDescription.TabIndex"), Integer)
        Me.txtErrDescription.Text = resources.GetString("txtErrDescription.Text")
        Me.txtErrDescription.TextAlign = CType(resources.GetObject("txtErrDescription.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtErrDescription.Visible = CType(resources.GetObject("txtErrDescription.Visible"), Boolean)
        Me.txtErrDescription.WordWrap = CType(resources.GetObject("txtErrDescription.WordWrap"), Boolean)
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.MenuItem1})
        Me.MainMenu1.RightToLeft = CType(resources.GetObject("MainMenu1.RightToLeft"), System.Windows.Forms.RightToLeft)
        '
        'mnuFile
        '
        Me.mnuFile.Enabled = CType(resources.GetObject("mnuFile.Enabled"), Boolean)
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSaveAs, Me.MenuItem2, Me.mnuClose})
        Me.mnuFile.Shortcut = CType(resources.GetObject("mnuFile.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuFile.ShowShortcut = CType(resources.GetObject("mnuFile.ShowShortcut"), Boolean)
        Me.mnuFile.Text = resources.GetString("mnuFile.Text")
        Me.mnuFile.Visible = CType(resources.GetObject("mnuFile.Visible"), Boolean)
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Enabled = CType(resources.GetObject("mnuSaveAs.Enabled"), Boolean)
        Me.mnuSaveAs.Index = 0
        Me.mnuSaveAs.Shortcut = CType(resources.GetObject("mnuSaveAs.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSaveAs.ShowShortcut = CType(resources.GetObject("mnuSaveAs.ShowShortcut"), Boolean)
        Me.mnuSaveAs.Text = resources.GetString("mnuSaveAs.Text")
        Me.mnuSaveAs.Visible = CType(resources.GetObject("mnuSaveAs.Visible"), Boolean)
        '
        'MenuItem2
        '
        Me.MenuItem2.Enabled = CType(resources.GetObject("MenuItem2.Enabled"), Boolean)
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Shortcut = CType(resources.GetObject("MenuItem2.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem2.ShowShortcut = CType(resources.GetObject("MenuItem2.ShowShortcut"), Boolean)
        Me.MenuItem2.Text = resources.GetString("MenuItem2.Text")
        Me.MenuItem2.Visible = CType(resources.GetObject("MenuItem2.Visible"), Boolean)
        '
        'mnuClose
        '
        Me.mnuClose.Enabled = CType(resources.GetObject("mnuClose.Enabled"), Boolean)
        Me.mnuClose.Index = 2
        Me.mnuClose.Shortcut = CType(resources.GetObject("mnuClose.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuClose.ShowShortcut = CType(resources.GetObject("mnuClose.ShowShortcut"), Boolean)
        Me.mnuClose.Text = resources.GetString("mnuClose.Text")
        Me.mnuClose.Visible = CType(resources.GetObject("mnuClose.Visible"), Boolean)
        '
        'MenuItem1
        '
        Me.MenuItem1.Enabled = CType(resources.GetObject("MenuItem1.Enabled"), Boolean)
        Me.MenuItem1.Index = 1
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuAbout})
        Me.MenuItem1.Shortcut = CType(resources.GetObject("MenuItem1.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem1.ShowShortcut = CType(resources.GetObject("MenuItem1.ShowShortcut"), Boolean)
        Me.MenuItem1.Text = resources.GetString("MenuItem1.Text")
        Me.MenuItem1.Visible = CType(resources.GetObject("MenuItem1.Visible"), Boolean)
        '
        'MnuAbout
        '
        Me.MnuAbout.Enabled = CType(resources.GetObject("MnuAbout.Enabled"), Boolean)
        Me.MnuAbout.Index = 0
        Me.MnuAbout.Shortcut = CType(resources.GetObject("MnuAbout.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MnuAbout.ShowShortcut = CType(resources.GetObject("MnuAbout.ShowShortcut"), Boolean)
        Me.MnuAbout.Text = resources.GetString("MnuAbout.Text")
        Me.MnuAbout.Visible = CType(resources.GetObject("MnuAbout.Visible"), Boolean)
        '
        'chkReportError
        '
        Me.chkReportError.AccessibleDescription = resources.GetString("chkReportError.AccessibleDescription")
        Me.chkReportError.AccessibleName = resources.GetString("chkReportError.AccessibleName")
        Me.chkReportError.Anchor = CType(resources.GetObject("chkReportError.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkReportError.Appearance = CType(resources.GetObject("chkReportError.Appearance"), System.Windows.Forms.Appearance)
        Me.chkReportError.BackColor = System.Drawing.Color.Transparent
        Me.chkReportError.BackgroundImage = CType(resources.GetObject("chkReportError.BackgroundImage"), System.Drawing.Image)
        Me.chkReportError.CheckAlign = CType(resources.GetObject("chkReportError.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkReportError.Dock = CType(resources.GetObject("chkReportError.Dock"), System.Windows.Forms.DockStyle)
        Me.chkReportError.Enabled = CType(resources.GetObject("chkReportError.Enabled"), Boolean)
        Me.chkReportError.FlatStyle = CType(resources.GetObject("chkReportError.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkReportError.Font = CType(resources.GetObject("chkReportError.Font"), System.Drawing.Font)
        Me.chkReportError.Image = CType(resources.GetObject("chkReportError.Image"), System.Drawing.Image)
        Me.chkReportError.ImageAlign = CType(resources.GetObject("chkReportError.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkReportError.ImageIndex = CType(resources.GetObject("chkReportError.ImageIndex"), Integer)
        Me.chkReportError.ImeMode = CType(resources.GetObject("chkReportError.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkReportError.Location = CType(resources.GetObject("chkReportError.Location"), System.Drawing.Point)
        Me.chkReportError.Name = "chkReportError"
        Me.chkReportError.RightToLeft = CType(resources.GetObject("chkReportError.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkReportError.Size = CType(resources.GetObject("chkReportError.Size"), System.Drawing.Size)
        Me.chkReportError.TabIndex = CType(resources.GetObject("chkReportError.TabIndex"), Integer)
        Me.chkReportError.Text = resources.GetString("chkReportError.Text")
        Me.chkReportError.TextAlign = CType(resources.GetObject("chkReportError.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkReportError.Visible = CType(resources.GetObject("chkReportError.Visible"), Boolean)
        '
        'lblTitlePadding
        '
        Me.lblTitlePadding.AccessibleDescription = resources.GetString("lblTitlePadding.AccessibleDescription")
        Me.lblTitlePadding.AccessibleName = resources.GetString("lblTitlePadding.AccessibleName")
        Me.lblTitlePadding.Anchor = CType(resources.GetObject("lblTitlePadding.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTitlePadding.AutoSize = CType(resources.GetObject("lblTitlePadding.AutoSize"), Boolean)
        Me.lblTitlePadding.BackColor = System.Drawing.Color.White
        Me.lblTitlePadding.Dock = CType(resources.GetObject("lblTitlePadding.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTitlePadding.Enabled = CType(resources.GetObject("lblTitlePadding.Enabled"), Boolean)
        Me.lblTitlePadding.Font = CType(resources.GetObject("lblTitlePadding.Font"), System.Drawing.Font)
        Me.lblTitlePadding.Image = CType(resources.GetObject("lblTitlePadding.Image"), System.Drawing.Image)
        Me.lblTitlePadding.ImageAlign = CType(resources.GetObject("lblTitlePadding.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTitlePadding.ImageIndex = CType(resources.GetObject("lblTitlePadding.ImageIndex"), Integer)
        Me.lblTitlePadding.ImeMode = CType(resources.GetObject("lblTitlePadding.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTitlePadding.Location = CType(resources.GetObject("lblTitlePadding.Location"), System.Drawing.Point)
        Me.lblTitlePadding.Name = "lblTitlePadding"
        Me.lblTitlePadding.RightToLeft = CType(resources.GetObject("lblTitlePadding.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTitlePadding.Size = CType(resources.GetObject("lblTitlePadding.Size"), System.Drawing.Size)
        Me.lblTitlePadding.TabIndex = CType(resources.GetObject("lblTitlePadding.TabIndex"), Integer)
        Me.lblTitlePadding.Text = resources.GetString("lblTitlePadding.Text")
        Me.lblTitlePadding.TextAlign = CType(resources.GetObject("lblTitlePadding.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTitlePadding.Visible = CType(resources.GetObject("lblTitlePadding.Visible"), Boolean)
        '
        'pbLeft
        '
        Me.pbLeft.AccessibleDescription = resources.GetString("pbLeft.AccessibleDescription")
        Me.pbLeft.AccessibleName = resources.GetString("pbLeft.AccessibleName")
        Me.pbLeft.Anchor = CType(resources.GetObject("pbLeft.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbLeft.BackgroundImage = CType(resources.GetObject("pbLeft.BackgroundImage"), System.Drawing.Image)
        Me.pbLeft.Dock = CType(resources.GetObject("pbLeft.Dock"), System.Windows.Forms.DockStyle)
        Me.pbLeft.Enabled = CType(resources.GetObject("pbLeft.Enabled"), Boolean)
        Me.pbLeft.Font = CType(resources.GetObject("pbLeft.Font"), System.Drawing.Font)
        Me.pbLeft.Image = CType(resources.GetObject("pbLeft.Image"), System.Drawing.Image)
        Me.pbLeft.ImeMode = CType(resources.GetObject("pbLeft.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbLeft.Location = CType(resources.GetObject("pbLeft.Location"), System.Drawing.Point)
        Me.pbLeft.Name = "pbLeft"
        Me.pbLeft.RightToLeft = CType(resources.GetObject("pbLeft.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbLeft.Size = CType(resources.GetObject("pbLeft.Size"), System.Drawing.Size)
        Me.pbLeft.SizeMode = CType(resources.GetObject("pbLeft.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbLeft.TabIndex = CType(resources.GetObject("pbLeft.TabIndex"), Integer)
        Me.pbLeft.TabStop = False
        Me.pbLeft.Text = resources.GetString("pbLeft.Text")
        Me.pbLeft.Visible = CType(resources.GetObject("pbLeft.Visible"), Boolean)
        '
        'panTitle
        '
        Me.panTitle.AccessibleDescription = resources.GetString("panTitle.AccessibleDescription")
        Me.panTitle.AccessibleName = resources.GetString("panTitle.AccessibleName")
        Me.panTitle.Anchor = CType(resources.GetObject("panTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panTitle.AutoScroll = CType(resources.GetObject("panTitle.AutoScroll"), Boolean)
        Me.panTitle.AutoScrollMargin = CType(resources.GetObject("panTitle.AutoScrollMargin"), System.Drawing.Size)
        Me.panTitle.AutoScrollMinSize = CType(resources.GetObject("panTitle.AutoScrollMinSize"), System.Drawing.Size)
        Me.panTitle.BackgroundImage = CType(resources.GetObject("panTitle.BackgroundImage"), System.Drawing.Image)
        Me.panTitle.Controls.Add(Me.lblTitle)
        Me.panTitle.Dock = CType(resources.GetObject("panTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.panTitle.Enabled = CType(resources.GetObject("panTitle.Enabled"), Boolean)
        Me.panTitle.Font = CType(resources.GetObject("panTitle.Font"), System.Drawing.Font)
        Me.panTitle.ImeMode = CType(resources.GetObject("panTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panTitle.Location = CType(resources.GetObject("panTitle.Location"), System.Drawing.Point)
        Me.panTitle.Name = "panTitle"
        Me.panTitle.RightToLeft = CType(resources.GetObject("panTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panTitle.Size = CType(resources.GetObject("panTitle.Size"), System.Drawing.Size)
        Me.panTitle.TabIndex = CType(resources.GetObject("panTitle.TabIndex"), Integer)
        Me.panTitle.Text = resources.GetString("panTitle.Text")
        Me.panTitle.Visible = CType(resources.GetObject("panTitle.Visible"), Boolean)
        '
        'lblTitle
        '
        Me.lblTitle.AccessibleDescription = resources.GetString("lblTitle.AccessibleDescription")
        Me.lblTitle.AccessibleName = resources.GetString("lblTitle.AccessibleName")
        Me.lblTitle.Anchor = CType(resources.GetObject("lblTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = CType(resources.GetObject("lblTitle.AutoSize"), Boolean)
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Dock = CType(resources.GetObject("lblTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTitle.Enabled = CType(resources.GetObject("lblTitle.Enabled"), Boolean)
        Me.lblTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTitle.Font = CType(resources.GetObject("lblTitle.Font"), System.Drawing.Font)
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Image = CType(resources.GetObject("lblTitle.Image"), System.Drawing.Image)
        Me.lblTitle.ImageAlign = CType(resources.GetObject("lblTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTitle.ImageIndex = CType(resources.GetObject("lblTitle.ImageIndex"), Integer)
        Me.lblTitle.ImeMode = CType(resources.GetObject("lblTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTitle.Location = CType(resources.GetObject("lblTitle.Location"), System.Drawing.Point)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.RightToLeft = CType(resources.GetObject("lblTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTitle.Size = CType(resources.GetObject("lblTitle.Size"), System.Drawing.Size)
        Me.lblTitle.TabIndex = CType(resources.GetObject("lblTitle.TabIndex"), Integer)
        Me.lblTitle.Text = resources.GetString("lblTitle.Text")
        Me.lblTitle.TextAlign = CType(resources.GetObject("lblTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTitle.Visible = CType(resources.GetObject("lblTitle.Visible"), Boolean)
        '
        'pbButtonRow
        '
        Me.pbButtonRow.AccessibleDescription = resources.GetString("pbButtonRow.AccessibleDescription")
        Me.pbButtonRow.AccessibleName = resources.GetString("pbButtonRow.AccessibleName")
        Me.pbButtonRow.Anchor = CType(resources.GetObject("pbButtonRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbButtonRow.BackColor = System.Drawing.SystemColors.Control
        Me.pbButtonRow.BackgroundImage = CType(resources.GetObject("pbButtonRow.BackgroundImage"), System.Drawing.Image)
        Me.pbButtonRow.Dock = CType(resources.GetObject("pbButtonRow.Dock"), System.Windows.Forms.DockStyle)
        Me.pbButtonRow.Enabled = CType(resources.GetObject("pbButtonRow.Enabled"), Boolean)
        Me.pbButtonRow.Font = CType(resources.GetObject("pbButtonRow.Font"), System.Drawing.Font)
        Me.pbButtonRow.Image = CType(resources.GetObject("pbButtonRow.Image"), System.Drawing.Image)
        Me.pbButtonRow.ImeMode = CType(resources.GetObject("pbButtonRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbButtonRow.Location = CType(resources.GetObject("pbButtonRow.Location"), System.Drawing.Point)
        Me.pbButtonRow.Name = "pbButtonRow"
        Me.pbButtonRow.RightToLeft = CType(resources.GetObject("pbButtonRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbButtonRow.Size = CType(resources.GetObject("pbButtonRow.Size"), System.Drawing.Size)
        Me.pbButtonRow.SizeMode = CType(resources.GetObject("pbButtonRow.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbButtonRow.TabIndex = CType(resources.GetObject("pbButtonRow.TabIndex"), Integer)
        Me.pbButtonRow.TabStop = False
        Me.pbButtonRow.Text = resources.GetString("pbButtonRow.Text")
        Me.pbButtonRow.Visible = CType(resources.GetObject("pbButtonRow.Visible"), Boolean)
        '
        'gbDetails
        '
        Me.gbDetails.AccessibleDescription = resources.GetString("gbDetails.AccessibleDescription")
        Me.gbDetails.AccessibleName = resources.GetString("gbDetails.AccessibleName")
        Me.gbDetails.Anchor = CType(resources.GetObject("gbDetails.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbDetails.BackColor = System.Drawing.Color.Transparent
        Me.gbDetails.BackgroundImage = CType(resources.GetObject("gbDetails.BackgroundImage"), System.Drawing.Image)
        Me.gbDetails.Controls.Add(Me.chkDetails)
        Me.gbDetails.Controls.Add(Me.lblDate)
        Me.gbDetails.Controls.Add(Me.lblErrSource)
        Me.gbDetails.Controls.Add(Me.lblErrNumber)
        Me.gbDetails.Controls.Add(Me.lblDate2)
        Me.gbDetails.Controls.Add(Me.lblErrSource2)
        Me.gbDetails.Controls.Add(Me.lblErrNumber2)
        Me.gbDetails.Dock = CType(resources.GetObject("gbDetails.Dock"), System.Windows.Forms.DockStyle)
        Me.gbDetails.Enabled = CType(resources.GetObject("gbDetails.Enabled"), Boolean)
        Me.gbDetails.Font = CType(resources.GetObject("gbDetails.Font"), System.Drawing.Font)
        Me.gbDetails.ImeMode = CType(resources.GetObject("gbDetails.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbDetails.Location = CType(resources.GetObject("gbDetails.Location"), System.Drawing.Point)
        Me.gbDetails.Name = "gbDetails"
        Me.gbDetails.RightToLeft = CType(resources.GetObject("gbDetails.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbDetails.Size = CType(resources.GetObject("gbDetails.Size"), System.Drawing.Size)
        Me.gbDetails.TabIndex = CType(resources.GetObject("gbDetails.TabIndex"), Integer)
        Me.gbDetails.TabStop = False
        Me.gbDetails.Text = resources.GetString("gbDetails.Text")
        Me.gbDetails.Visible = CType(resources.GetObject("gbDetails.Visible"), Boolean)
        '
        'chkDetails
        '
        Me.chkDetails.AccessibleDescription = resources.GetString("chkDetails.AccessibleDescription")
        Me.chkDetails.AccessibleName = resources.GetString("chkDetails.AccessibleName")
        Me.chkDetails.Anchor = CType(resources.GetObject("chkDetails.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkDetails.Appearance = CType(resources.GetObject("chkDetails.Appearance"), System.Windows.Forms.Appearance)
        Me.chkDetails.BackgroundImage = CType(resources.GetObject("chkDetails.BackgroundImage"), System.Drawing.Image)
        Me.chkDetails.CheckAlign = CType(resources.GetObject("chkDetails.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkDetails.Dock = CType(resources.GetObject("chkDetails.Dock"), System.Windows.Forms.DockStyle)
        Me.chkDetails.Enabled = CType(resources.GetObject("chkDetails.Enabled"), Boolean)
        Me.chkDetails.FlatStyle = CType(resources.GetObject("chkDetails.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkDetails.Font = CType(resources.GetObject("chkDetails.Font"), System.Drawing.Font)
        Me.chkDetails.Image = CType(resources.GetObject("chkDetails.Image"), System.Drawing.Image)
        Me.chkDetails.ImageAlign = CType(resources.GetObject("chkDetails.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkDetails.ImageIndex = CType(resources.GetObject("chkDetails.ImageIndex"), Integer)
        Me.chkDetails.ImeMode = CType(resources.GetObject("chkDetails.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkDetails.Location = CType(resources.GetObject("chkDetails.Location"), System.Drawing.Point)
        Me.chkDetails.Name = "chkDetails"
        Me.chkDetails.RightToLeft = CType(resources.GetObject("chkDetails.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkDetails.Size = CType(resources.GetObject("chkDetails.Size"), System.Drawing.Size)
        Me.chkDetails.TabIndex = CType(resources.GetObject("chkDetails.TabIndex"), Integer)
        Me.chkDetails.Text = resources.GetString("chkDetails.Text")
        Me.chkDetails.TextAlign = CType(resources.GetObject("chkDetails.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkDetails.Visible = CType(resources.GetObject("chkDetails.Visible"), Boolean)
        '
        'lblDate
        '
        Me.lblDate.AccessibleDescription = resources.GetString("lblDate.AccessibleDescription")
        Me.lblDate.AccessibleName = resources.GetString("lblDate.AccessibleName")
        Me.lblDate.Anchor = CType(resources.GetObject("lblDate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDate.AutoSize = CType(resources.GetObject("lblDate.AutoSize"), Boolean)
        Me.lblDate.BackColor = System.Drawing.Color.White
        Me.lblDate.BackgroundImage = CType(resources.GetObject("lblDate.BackgroundImage"), System.Drawing.Image)
        Me.lblDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDate.Dock = CType(resources.GetObject("lblDate.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDate.Enabled = CType(resources.GetObject("lblDate.Enabled"), Boolean)
        Me.lblDate.Font = CType(resources.GetObject("lblDate.Font"), System.Drawing.Font)
        Me.lblDate.ForeColor = System.Drawing.Color.Black
        Me.lblDate.ImeMode = CType(resources.GetObject("lblDate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.Point)
        Me.lblDate.MaxLength = CType(resources.GetObject("lblDate.MaxLength"), Integer)
        Me.lblDate.Multiline = CType(resources.GetObject("lblDate.Multiline"), Boolean)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.PasswordChar = CType(resources.GetObject("lblDate.PasswordChar"), Char)
        Me.lblDate.ReadOnly = True
        Me.lblDate.RightToLeft = CType(resources.GetObject("lblDate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDate.ScrollBars = CType(resources.GetObject("lblDate.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.lblDate.Size = CType(resources.GetObject("lblDate.Size"), System.Drawing.Size)
        Me.lblDate.TabIndex = CType(resources.GetObject("lblDate.TabIndex"), Integer)
        Me.lblDate.TabStop = False
        Me.lblDate.Text = resources.GetString("lblDate.Text")
        Me.lblDate.TextAlign = CType(resources.GetObject("lblDate.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.lblDate.Visible = CType(resources.GetObject("lblDate.Visible"), Boolean)
        Me.lblDate.WordWrap = CType(resources.GetObject("lblDate.WordWrap"), Boolean)
        '
        'lblErrSource
        '
        Me.lblErrSource.AccessibleDescription = resources.GetString("lblErrSource.AccessibleDescription")
        Me.lblErrSource.AccessibleName = resources.GetString("lblErrSource.AccessibleName")
        Me.lblErrSource.Anchor = CType(resources.GetObject("lblErrSource.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblErrSource.AutoSize = CType(resources.GetObject("lblErrSource.AutoSize"), Boolean)
        Me.lblErrSource.BackColor = System.Drawing.Color.White
        Me.lblErrSource.BackgroundImage = CType(resources.GetObject("lblErrSource.BackgroundImage"), System.Drawing.Image)
        Me.lblErrSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblErrSource.Dock = CType(resources.GetObject("lblErrSource.Dock"), System.Windows.Forms.DockStyle)
        Me.lblErrSource.Enabled = CType(resources.GetObject("lblErrSource.Enabled"), Boolean)
        Me.lblErrSource.Font = CType(resources.GetObject("lblErrSource.Font"), System.Drawing.Font)
        Me.lblErrSource.ForeColor = System.Drawing.Color.Black
        Me.lblErrSource.ImeMode = CType(resources.GetObject("lblErrSource.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblErrSource.Location = CType(resources.GetObject("lblErrSource.Location"), System.Drawing.Point)
        Me.lblErrSource.MaxLength = CType(resources.GetObject("lblErrSource.MaxLength"), Integer)
        Me.lblErrSource.Multiline = CType(resources.GetObject("lblErrSource.Multiline"), Boolean)
        Me.lblErrSource.Name = "lblErrSource"
        Me.lblErrSource.PasswordChar = CType(resources.GetObject("lblErrSource.PasswordChar"), Char)
        Me.lblErrSource.ReadOnly = True
        Me.lblErrSource.RightToLeft = CType(resources.GetObject("lblErrSource.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblErrSource.ScrollBars = CType(resources.GetObject("lblErrSource.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.lblErrSource.Size = CType(resources.GetObject("lblErrSource.Size"), System.Drawing.Size)
        Me.lblErrSource.TabIndex = CType(resources.GetObject("lblErrSource.TabIndex"), Integer)
        Me.lblErrSource.TabStop = False
        Me.lblErrSource.Text = resources.GetString("lblErrSource.Text")
        Me.lblErrSource.TextAlign = CType(resources.GetObject("lblErrSource.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.lblErrSource.Visible = CType(resources.GetObject("lblErrSource.Visible"), Boolean)
        Me.lblErrSource.WordWrap = CType(resources.GetObject("lblErrSource.WordWrap"), Boolean)
        '
        'lblErrNumber
        '
        Me.lblErrNumber.AccessibleDescription = resources.GetString("lblErrNumber.AccessibleDescription")
        Me.lblErrNumber.AccessibleName = resources.GetString("lblErrNumber.AccessibleName")
        Me.lblErrNumber.Anchor = CType(resources.GetObject("lblErrNumber.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblErrNumber.AutoSize = CType(resources.GetObject("lblErrNumber.AutoSize"), Boolean)
        Me.lblErrNumber.BackColor = System.Drawing.Color.White
        Me.lblErrNumber.BackgroundImage = CType(resources.GetObject("lblErrNumber.BackgroundImage"), System.Drawing.Image)
        Me.lblErrNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblErrNumber.Dock = CType(resources.GetObject("lblErrNumber.Dock"), System.Windows.Forms.DockStyle)
        Me.lblErrNumber.Enabled = CType(resources.GetObject("lblErrNumber.Enabled"), Boolean)
        Me.lblErrNumber.Font = CType(resources.GetObject("lblErrNumber.Font"), System.Drawing.Font)
        Me.lblErrNumber.ForeColor = System.Drawing.Color.Black
        Me.lblErrNumber.ImeMode = CType(resources.GetObject("lblErrNumber.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblErrNumber.Location = CType(resources.GetObject("lblErrNumber.Location"), System.Drawing.Point)
        Me.lblErrNumber.MaxLength = CType(resources.GetObject("lblErrNumber.MaxLength"), Integer)
        Me.lblErrNumber.Multiline = CType(resources.GetObject("lblErrNumber.Multiline"), Boolean)
        Me.lblErrNumber.Name = "lblErrNumber"
        Me.lblErrNumber.PasswordChar = CType(resources.GetObject("lblErrNumber.PasswordChar"), Char)
        Me.lblErrNumber.ReadOnly = True
        Me.lblErrNumber.RightToLeft = CType(resources.GetObject("lblErrNumber.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblErrNumber.ScrollBars = CType(resources.GetObject("lblErrNumber.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.lblErrNumber.Size = CType(resources.GetObject("lblErrNumber.Size"), System.Drawing.Size)
        Me.lblErrNumber.TabIndex = CType(resources.GetObject("lblErrNumber.TabIndex"), Integer)
        Me.lblErrNumber.TabStop = False
        Me.lblErrNumber.Text = resources.GetString("lblErrNumber.Text")
        Me.lblErrNumber.TextAlign = CType(resources.GetObject("lblErrNumber.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.lblErrNumber.Visible = CType(resources.GetObject("lblErrNumber.Visible"), Boolean)
        Me.lblErrNumber.WordWrap = CType(resources.GetObject("lblErrNumber.WordWrap"), Boolean)
        '
        'lblDate2
        '
        Me.lblDate2.AccessibleDescription = resources.GetString("lblDate2.AccessibleDescription")
        Me.lblDate2.AccessibleName = resources.GetString("lblDate2.AccessibleName")
        Me.lblDate2.Anchor = CType(resources.GetObject("lblDate2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDate2.AutoSize = CType(resources.GetObject("lblDate2.AutoSize"), Boolean)
        Me.lblDate2.BackColor = System.Drawing.Color.Transparent
        Me.lblDate2.Dock = CType(resources.GetObject("lblDate2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDate2.Enabled = CType(resources.GetObject("lblDate2.Enabled"), Boolean)
        Me.lblDate2.Font = CType(resources.GetObject("lblDate2.Font"), System.Drawing.Font)
        Me.lblDate2.Image = CType(resources.GetObject("lblDate2.Image"), System.Drawing.Image)
        Me.lblDate2.ImageAlign = CType(resources.GetObject("lblDate2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDate2.ImageIndex = CType(resources.GetObject("lblDate2.ImageIndex"), Integer)
        Me.lblDate2.ImeMode = CType(resources.GetObject("lblDate2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDate2.Location = CType(resources.GetObject("lblDate2.Location"), System.Drawing.Point)
        Me.lblDate2.Name = "lblDate2"
        Me.lblDate2.RightToLeft = CType(resources.GetObject("lblDate2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDate2.Size = CType(resources.GetObject("lblDate2.Size"), System.Drawing.Size)
        Me.lblDate2.TabIndex = CType(resources.GetObject("lblDate2.TabIndex"), Integer)
        Me.lblDate2.Text = resources.GetString("lblDate2.Text")
        Me.lblDate2.TextAlign = CType(resources.GetObject("lblDate2.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDate2.Visible = CType(resources.GetObject("lblDate2.Visible"), Boolean)
        '
        'lblErrSource2
        '
        Me.lblErrSource2.AccessibleDescription = resources.GetString("lblErrSource2.AccessibleDescription")
        Me.lblErrSource2.AccessibleName = resources.GetString("lblErrSource2.AccessibleName")
        Me.lblErrSource2.Anchor = CType(resources.GetObject("lblErrSource2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblErrSource2.AutoSize = CType(resources.GetObject("lblErrSource2.AutoSize"), Boolean)
        Me.lblErrSource2.BackColor = System.Drawing.Color.Transparent
        Me.lblErrSource2.Dock = CType(resources.GetObject("lblErrSource2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblErrSource2.Enabled = CType(resources.GetObject("lblErrSource2.Enabled"), Boolean)
        Me.lblErrSource2.Font = CType(resources.GetObject("lblErrSource2.Font"), System.Drawing.Font)
        Me.lblErrSource2.Image = CType(resources.GetObject("lblErrSource2.Image"), System.Drawing.Image)
        Me.lblErrSource2.ImageAlign = CType(resources.GetObject("lblErrSource2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblErrSource2.ImageIndex = CType(resources.GetObject("lblErrSource2.ImageIndex"), Integer)
        Me.lblErrSource2.ImeMode = CType(resources.GetObject("lblErrSource2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblErrSource2.Location = CType(resources.GetObject("lblErrSource2.Location"), System.Drawing.Point)
        Me.lblErrSource2.Name = "lblErrSource2"
        Me.lblErrSource2.RightToLeft = CType(resources.GetObject("lblErrSource2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblErrSource2.Size = CType(resources.GetObject("lblErrSource2.Size"), System.Drawing.Size)
        Me.lblErrSource2.TabIndex = CType(resources.GetObject("lblErrSource2.TabIndex"), Integer)
        Me.lblErrSource2.Text = resources.GetString("lblErrSource2.Text")
        Me.lblErrSource2.TextAlign = CType(resources.GetObject("lblErrSource2.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblErrSource2.Visible = CType(resources.GetObject("lblErrSource2.Visible"), Boolean)
        '
        'lblErrNumber2
        '
        Me.lblErrNumber2.AccessibleDescription = resources.GetString("lblErrNumber2.AccessibleDescription")
        Me.lblErrNumber2.AccessibleName = resources.GetString("lblErrNumber2.AccessibleName")
        Me.lblErrNumber2.Anchor = CType(resources.GetObject("lblErrNumber2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblErrNumber2.AutoSize = CType(resources.GetObject("lblErrNumber2.AutoSize"), Boolean)
        Me.lblErrNumber2.BackColor = System.Drawing.Color.Transparent
        Me.lblErrNumber2.Dock = CType(resources.GetObject("lblErrNumber2.Dock"), System.Windows.Forms.DockStyle)
        Me.lblErrNumber2.Enabled = CType(resources.GetObject("lblErrNumber2.Enabled"), Boolean)
        Me.lblErrNumber2.Font = CType(resources.GetObject("lblErrNumber2.Font"), System.Drawing.Font)
        Me.lblErrNumber2.Image = CType(resources.GetObject("lblErrNumber2.Image"), System.Drawing.Image)
        Me.lblErrNumber2.ImageAlign = CType(resources.GetObject("lblErrNumber2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblErrNumber2.ImageIndex = CType(resources.GetObject("lblErrNumber2.ImageIndex"), Integer)
        Me.lblErrNumber2.ImeMode = CType(resources.GetObject("lblErrNumber2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblErrNumber2.Location = CType(resources.GetObject("lblErrNumber2.Location"), System.Drawing.Point)
        Me.lblErrNumber2.Name = "lblErrNumber2"
        Me.lblErrNumber2.RightToLeft = CType(resources.GetObject("lblErrNumber2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblErrNumber2.Size = CType(resources.GetObject("lblErrNumber2.Size"), System.Drawing.Size)
        Me.lblErrNumber2.TabIndex = CType(resources.GetObject("lblErrNumber2.TabIndex"), Integer)
        Me.lblErrNumber2.Text = resources.GetString("lblErrNumber2.Text")
        Me.lblErrNumber2.TextAlign = CType(resources.GetObject("lblErrNumber2.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblErrNumber2.Visible = CType(resources.GetObject("lblErrNumber2.Visible"), Boolean)
        '
        'ErrorDialog
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.gbDetails)
        Me.Controls.Add(Me.lblTitlePadding)
        Me.Controls.Add(Me.pbLeft)
        Me.Controls.Add(Me.panTitle)
        Me.Controls.Add(Me.chkReportError)
        Me.Controls.Add(Me.gbErrDescription)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.pbButtonRow)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "ErrorDialog"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.gbErrDescription.ResumeLayout(False)
        Me.panTitle.ResumeLayout(False)
        Me.gbDetails.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
