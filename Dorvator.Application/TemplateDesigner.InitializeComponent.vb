Partial Public Class TemplateDesigner
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TemplateDesigner))
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.butApplyNameDesc = New System.Windows.Forms.Button
        Me.pbTab1ButtonRow = New System.Windows.Forms.PictureBox
        Me.txtDesc = New System.Windows.Forms.TextBox
        Me.lblDesc = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.panNameDesc = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblNameDesc = New System.Windows.Forms.Label
        Me.lblHelp1 = New System.Windows.Forms.Label
        Me.pbNameDesc = New System.Windows.Forms.PictureBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.rdoSmallIcons = New System.Windows.Forms.RadioButton
        Me.rdoLargeIcons = New System.Windows.Forms.RadioButton
        Me.panSelectIcon = New System.Windows.Forms.Panel
        Me.lblHelp2 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.pbSelectIcon = New System.Windows.Forms.PictureBox
        Me.lblIcons = New System.Windows.Forms.Label
        Me.lstIcons = New System.Windows.Forms.ListView
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.butClear = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboFieldType = New System.Windows.Forms.ComboBox
        Me.lstCreated = New System.Windows.Forms.ListView
        Me.clmName = New System.Windows.Forms.ColumnHeader
        Me.clmDescription = New System.Windows.Forms.ColumnHeader
        Me.clmFieldType = New System.Windows.Forms.ColumnHeader
        Me.butRemove = New System.Windows.Forms.Button
        Me.butApply = New System.Windows.Forms.Button
        Me.butAdd = New System.Windows.Forms.Button
        Me.lblCreated = New System.Windows.Forms.Label
        Me.txtFieldDescription = New System.Windows.Forms.TextBox
        Me.lblFieldDescription = New System.Windows.Forms.Label
        Me.txtFieldName = New System.Windows.Forms.TextBox
        Me.lblFieldName = New System.Windows.Forms.Label
        Me.panAddFields = New System.Windows.Forms.Panel
        Me.lblHelp3 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.pbFields = New System.Windows.Forms.PictureBox
        Me.pbTab3ButtonRow = New System.Windows.Forms.PictureBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.lstPasswordFields = New System.Windows.Forms.ListView
        Me.clmFieldName = New System.Windows.Forms.ColumnHeader
        Me.clmMin = New System.Windows.Forms.ColumnHeader
        Me.clmMax = New System.Windows.Forms.ColumnHeader
        Me.clmPolicy = New System.Windows.Forms.ColumnHeader
        Me.lblPasswordFields = New System.Windows.Forms.Label
        Me.butApplyPolicy = New System.Windows.Forms.Button
        Me.butDynamicPassword = New System.Windows.Forms.Button
        Me.txtMaximumChars = New System.Windows.Forms.TextBox
        Me.lblMaxNumber = New System.Windows.Forms.Label
        Me.txtMinimumChars = New System.Windows.Forms.TextBox
        Me.lblMinNumber = New System.Windows.Forms.Label
        Me.butAdvanced = New System.Windows.Forms.Button
        Me.lblPolicyType = New System.Windows.Forms.Label
        Me.cboPolicyType = New System.Windows.Forms.ComboBox
        Me.panCreatePolicies = New System.Windows.Forms.Panel
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.lblHelp4 = New System.Windows.Forms.Label
        Me.pbPolicies = New System.Windows.Forms.PictureBox
        Me.pbTab4ButtonRow = New System.Windows.Forms.PictureBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.txtLinkMacro = New System.Windows.Forms.TextBox
        Me.lblLinkMacro = New System.Windows.Forms.Label
        Me.PasswordControlDesigner = New PasswordControl
        Me.txtFile = New System.Windows.Forms.TextBox
        Me.lblFilename = New System.Windows.Forms.Label
        Me.lblDesigner = New System.Windows.Forms.Label
        Me.butTest = New System.Windows.Forms.Button
        Me.butSaveAs = New System.Windows.Forms.Button
        Me.pbTab5ButtonRow = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblHelp5 = New System.Windows.Forms.Label
        Me.pbSave = New System.Windows.Forms.PictureBox
        Me.butFinished = New System.Windows.Forms.Button
        Me.butCancel = New System.Windows.Forms.Button
        Me.butPrev = New System.Windows.Forms.Button
        Me.butNext = New System.Windows.Forms.Button
        Me.lblTitlePadding = New System.Windows.Forms.Label
        Me.pbLeft = New System.Windows.Forms.PictureBox
        Me.panTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.pbButtonRow = New System.Windows.Forms.PictureBox
        Me.cboLanguage = New System.Windows.Forms.ComboBox
        Me.lblLanguage = New System.Windows.Forms.Label
        Me.lblFill = New System.Windows.Forms.Label
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.panNameDesc.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.panSelectIcon.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.panAddFields.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.panCreatePolicies.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl
        '
        Me.TabControl.AccessibleDescription = resources.GetString("TabControl.AccessibleDescription")
        Me.TabControl.AccessibleName = resources.GetString("TabControl.AccessibleName")
        Me.TabControl.Alignment = CType(resources.GetObject("TabControl.Alignment"), System.Windows.Forms.TabAlignment)
        Me.TabControl.Anchor = CType(resources.GetObject("TabControl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabControl.Appearance = CType(resources.GetObject("TabControl.Appearance"), System.Windows.Forms.TabAppearance)
        Me.TabControl.BackgroundImage = CType(resources.GetObject("TabControl.BackgroundImage"), System.Drawing.Image)
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Controls.Add(Me.TabPage5)
        Me.TabControl.Dock = CType(resources.GetObject("TabControl.Dock"), System.Windows.Forms.DockStyle)
        Me.TabControl.Enabled = CType(resources.GetObject("TabControl.Enabled"), Boolean)
        Me.TabControl.Font = CType(resources.GetObject("TabControl.Font"), System.Drawing.Font)
        Me.TabControl.HotTrack = True
        Me.TabControl.ImeMode = CType(resources.GetObject("TabControl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabControl.ItemSize = CType(resources.GetObject("TabControl.ItemSize"), System.Drawing.Size)
        Me.TabControl.Location = CType(resources.GetObject("TabControl.Location"), System.Drawing.Point)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.Padding = CType(resources.GetObject("TabControl.Padding"), System.Drawing.Point)
        Me.TabControl.RightToLeft = CType(resources.GetObject("TabControl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.ShowToolTips = CType(resources.GetObject("TabControl.ShowToolTips"), Boolean)
        Me.TabControl.Size = CType(resources.GetObject("TabControl.Size"), System.Drawing.Size)
        Me.TabControl.TabIndex = CType(resources.GetObject("TabControl.TabIndex"), Integer)
        Me.TabControl.Text = resources.GetString("TabControl.Text")
        Me.TabControl.Visible = CType(resources.GetObject("TabControl.Visible"), Boolean)
        '
        'TabPage1
        '
        Me.TabPage1.AccessibleDescription = resources.GetString("TabPage1.AccessibleDescription")
        Me.TabPage1.AccessibleName = resources.GetString("TabPage1.AccessibleName")
        Me.TabPage1.Anchor = CType(resources.GetObject("TabPage1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage1.AutoScroll = CType(resources.GetObject("TabPage1.AutoScroll"), Boolean)
        Me.TabPage1.AutoScrollMargin = CType(resources.GetObject("TabPage1.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage1.AutoScrollMinSize = CType(resources.GetObject("TabPage1.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage1.BackgroundImage = CType(resources.GetObject("TabPage1.BackgroundImage"), System.Drawing.Image)
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.butApplyNameDesc)
        Me.TabPage1.Controls.Add(Me.pbTab1ButtonRow)
        Me.TabPage1.Controls.Add(Me.txtDesc)
        Me.TabPage1.Controls.Add(Me.lblDesc)
        Me.TabPage1.Controls.Add(Me.txtName)
        Me.TabPage1.Controls.Add(Me.lblName)
        Me.TabPage1.Controls.Add(Me.panNameDesc)
        Me.TabPage1.Controls.Add(Me.pbNameDesc)
        Me.TabPage1.Dock = CType(resources.GetObject("TabPage1.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage1.Enabled = CType(resources.GetObject("TabPage1.Enabled"), Boolean)
        Me.TabPage1.Font = CType(resources.GetObject("TabPage1.Font"), System.Drawing.Font)
        Me.TabPage1.ImageIndex = CType(resources.GetObject("TabPage1.ImageIndex"), Integer)
        Me.TabPage1.ImeMode = CType(resources.GetObject("TabPage1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage1.Location = CType(resources.GetObject("TabPage1.Location"), System.Drawing.Point)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.RightToLeft = CType(resources.GetObject("TabPage1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage1.Size = CType(resources.GetObject("TabPage1.Size"), System.Drawing.Size)
        Me.TabPage1.TabIndex = CType(resources.GetObject("TabPage1.TabIndex"), Integer)
        Me.TabPage1.Text = resources.GetString("TabPage1.Text")
        Me.TabPage1.ToolTipText = resources.GetString("TabPage1.ToolTipText")
        Me.TabPage1.Visible = CType(resources.GetObject("TabPage1.Visible"), Boolean)
        '
        'butApplyNameDesc
        '
        Me.butApplyNameDesc.AccessibleDescription = resources.GetString("butApplyNameDesc.AccessibleDescription")
        Me.butApplyNameDesc.AccessibleName = resources.GetString("butApplyNameDesc.AccessibleName")
        Me.butApplyNameDesc.Anchor = CType(resources.GetObject("butApplyNameDesc.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butApplyNameDesc.BackColor = System.Drawing.SystemColors.Control
        Me.butApplyNameDesc.BackgroundImage = CType(resources.GetObject("butApplyNameDesc.BackgroundImage"), System.Drawing.Image)
        Me.butApplyNameDesc.Dock = CType(resources.GetObject("butApplyNameDesc.Dock"), System.Windows.Forms.DockStyle)
        Me.butApplyNameDesc.Enabled = CType(resources.GetObject("butApplyNameDesc.Enabled"), Boolean)
        Me.butApplyNameDesc.FlatStyle = CType(resources.GetObject("butApplyNameDesc.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butApplyNameDesc.Font = CType(resources.GetObject("butApplyNameDesc.Font"), System.Drawing.Font)
        Me.butApplyNameDesc.ForeColor = System.Drawing.Color.White
        Me.butApplyNameDesc.Image = CType(resources.GetObject("butApplyNameDesc.Image"), System.Drawing.Image)
        Me.butApplyNameDesc.ImageAlign = CType(resources.GetObject("butApplyNameDesc.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butApplyNameDesc.ImageIndex = CType(resources.GetObject("butApplyNameDesc.ImageIndex"), Integer)
        Me.butApplyNameDesc.ImeMode = CType(resources.GetObject("butApplyNameDesc.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butApplyNameDesc.Location = CType(resources.GetObject("butApplyNameDesc.Location"), System.Drawing.Point)
        Me.butApplyNameDesc.Name = "butApplyNameDesc"
        Me.butApplyNameDesc.RightToLeft = CType(resources.GetObject("butApplyNameDesc.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butApplyNameDesc.Size = CType(resources.GetObject("butApplyNameDesc.Size"), System.Drawing.Size)
        Me.butApplyNameDesc.TabIndex = CType(resources.GetObject("butApplyNameDesc.TabIndex"), Integer)
        Me.butApplyNameDesc.Text = resources.GetString("butApplyNameDesc.Text")
        Me.butApplyNameDesc.TextAlign = CType(resources.GetObject("butApplyNameDesc.TextAlign"), System.Drawing.ContentAlignment)
        Me.butApplyNameDesc.Visible = CType(resources.GetObject("butApplyNameDesc.Visible"), Boolean)
        '
        'pbTab1ButtonRow
        '
        Me.pbTab1ButtonRow.AccessibleDescription = resources.GetString("pbTab1ButtonRow.AccessibleDescription")
        Me.pbTab1ButtonRow.AccessibleName = resources.GetString("pbTab1ButtonRow.AccessibleName")
        Me.pbTab1ButtonRow.Anchor = CType(resources.GetObject("pbTab1ButtonRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbTab1ButtonRow.BackColor = System.Drawing.SystemColors.Control
        Me.pbTab1ButtonRow.BackgroundImage = CType(resources.GetObject("pbTab1ButtonRow.BackgroundImage"), System.Drawing.Image)
        Me.pbTab1ButtonRow.Dock = CType(resources.GetObject("pbTab1ButtonRow.Dock"), System.Windows.Forms.DockStyle)
        Me.pbTab1ButtonRow.Enabled = CType(resources.GetObject("pbTab1ButtonRow.Enabled"), Boolean)
        Me.pbTab1ButtonRow.Font = CType(resources.GetObject("pbTab1ButtonRow.Font"), System.Drawing.Font)
        Me.pbTab1ButtonRow.Image = CType(resources.GetObject("pbTab1ButtonRow.Image"), System.Drawing.Image)
        Me.pbTab1ButtonRow.ImeMode = CType(resources.GetObject("pbTab1ButtonRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbTab1ButtonRow.Location = CType(resources.GetObject("pbTab1ButtonRow.Location"), System.Drawing.Point)
        Me.pbTab1ButtonRow.Name = "pbTab1ButtonRow"
        Me.pbTab1ButtonRow.RightToLeft = CType(resources.GetObject("pbTab1ButtonRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbTab1ButtonRow.Size = CType(resources.GetObject("pbTab1ButtonRow.Size"), System.Drawing.Size)
        Me.pbTab1ButtonRow.SizeMode = CType(resources.GetObject("pbTab1ButtonRow.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbTab1ButtonRow.TabIndex = CType(resources.GetObject("pbTab1ButtonRow.TabIndex"), Integer)
        Me.pbTab1ButtonRow.TabStop = False
        Me.pbTab1ButtonRow.Text = resources.GetString("pbTab1ButtonRow.Text")
        Me.pbTab1ButtonRow.Visible = CType(resources.GetObject("pbTab1ButtonRow.Visible"), Boolean)
        '
        'txtDesc
        '
        Me.txtDesc.AccessibleDescription = resources.GetString("txtDesc.AccessibleDescription")
        Me.txtDesc.AccessibleName = resources.GetString("txtDesc.AccessibleName")
        Me.txtDesc.Anchor = CType(resources.GetObject("txtDesc.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtDesc.AutoSize = CType(resources.GetObject("txtDesc.AutoSize"), Boolean)
        Me.txtDesc.BackColor = System.Drawing.Color.White
        Me.txtDesc.BackgroundImage = CType(resources.GetObject("txtDesc.BackgroundImage"), System.Drawing.Image)
        Me.txtDesc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDesc.Dock = CType(resources.GetObject("txtDesc.Dock"), System.Windows.Forms.DockStyle)
        Me.txtDesc.Enabled = CType(resources.GetObject("txtDesc.Enabled"), Boolean)
        Me.txtDesc.Font = CType(resources.GetObject("txtDesc.Font"), System.Drawing.Font)
        Me.txtDesc.ImeMode = CType(resources.GetObject("txtDesc.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtDesc.Location = CType(resources.GetObject("txtDesc.Location"), System.Drawing.Point)
        Me.txtDesc.MaxLength = CType(resources.GetObject("txtDesc.MaxLength"), Integer)
        Me.txtDesc.Multiline = CType(resources.GetObject("txtDesc.Multiline"), Boolean)
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.PasswordChar = CType(resources.GetObject("txtDesc.PasswordChar"), Char)
        Me.txtDesc.RightToLeft = CType(resources.GetObject("txtDesc.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtDesc.ScrollBars = CType(resources.GetObject("txtDesc.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtDesc.Size = CType(resources.GetObject("txtDesc.Size"), System.Drawing.Size)
        Me.txtDesc.TabIndex = CType(resources.GetObject("txtDesc.TabIndex"), Integer)
        Me.txtDesc.Text = resources.GetString("txtDesc.Text")
        Me.txtDesc.TextAlign = CType(resources.GetObject("txtDesc.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtDesc.Visible = CType(resources.GetObject("txtDesc.Visible"), Boolean)
        Me.txtDesc.WordWrap = CType(resources.GetObject("txtDesc.WordWrap"), Boolean)
        '
        'lblDesc
        '
        Me.lblDesc.AccessibleDescription = resources.GetString("lblDesc.AccessibleDescription")
        Me.lblDesc.AccessibleName = resources.GetString("lblDesc.AccessibleName")
        Me.lblDesc.Anchor = CType(resources.GetObject("lblDesc.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDesc.AutoSize = CType(resources.GetObject("lblDesc.AutoSize"), Boolean)
        Me.lblDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblDesc.Dock = CType(resources.GetObject("lblDesc.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDesc.Enabled = CType(resources.GetObject("lblDesc.Enabled"), Boolean)
        Me.lblDesc.Font = CType(resources.GetObject("lblDesc.Font"), System.Drawing.Font)
        Me.lblDesc.Image = CType(resources.GetObject("lblDesc.Image"), System.Drawing.Image)
        Me.lblDesc.ImageAlign = CType(resources.GetObject("lblDesc.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDesc.ImageIndex = CType(resources.GetObject("lblDesc.ImageIndex"), Integer)
        Me.lblDesc.ImeMode = CType(resources.GetObject("lblDesc.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDesc.Location = CType(resources.GetObject("lblDesc.Location"), System.Drawing.Point)
        Me.lblDesc.Name = "lblDesc"
        Me.lblDesc.RightToLeft = CType(resources.GetObject("lblDesc.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDesc.Size = CType(resources.GetObject("lblDesc.Size"), System.Drawing.Size)
        Me.lblDesc.TabIndex = CType(resources.GetObject("lblDesc.TabIndex"), Integer)
        Me.lblDesc.Text = resources.GetString("lblDesc.Text")
        Me.lblDesc.TextAlign = CType(resources.GetObject("lblDesc.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDesc.Visible = CType(resources.GetObject("lblDesc.Visible"), Boolean)
        '
        'txtName
        '
        Me.txtName.AccessibleDescription = resources.GetString("txtName.AccessibleDescription")
        Me.txtName.AccessibleName = resources.GetString("txtName.AccessibleName")
        Me.txtName.Anchor = CType(resources.GetObject("txtName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtName.AutoSize = CType(resources.GetObject("txtName.AutoSize"), Boolean)
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.BackgroundImage = CType(resources.GetObject("txtName.BackgroundImage"), System.Drawing.Image)
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Dock = CType(resources.GetObject("txtName.Dock"), System.Windows.Forms.DockStyle)
        Me.txtName.Enabled = CType(resources.GetObject("txtName.Enabled"), Boolean)
        Me.txtName.Font = CType(resources.GetObject("txtName.Font"), System.Drawing.Font)
        Me.txtName.ImeMode = CType(resources.GetObject("txtName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtName.Location = CType(resources.GetObject("txtName.Location"), System.Drawing.Point)
        Me.txtName.MaxLength = CType(resources.GetObject("txtName.MaxLength"), Integer)
        Me.txtName.Multiline = CType(resources.GetObject("txtName.Multiline"), Boolean)
        Me.txtName.Name = "txtName"
        Me.txtName.PasswordChar = CType(resources.GetObject("txtName.PasswordChar"), Char)
        Me.txtName.RightToLeft = CType(resources.GetObject("txtName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtName.ScrollBars = CType(resources.GetObject("txtName.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtName.Size = CType(resources.GetObject("txtName.Size"), System.Drawing.Size)
        Me.txtName.TabIndex = CType(resources.GetObject("txtName.TabIndex"), Integer)
        Me.txtName.Text = resources.GetString("txtName.Text")
        Me.txtName.TextAlign = CType(resources.GetObject("txtName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtName.Visible = CType(resources.GetObject("txtName.Visible"), Boolean)
        Me.txtName.WordWrap = CType(resources.GetObject("txtName.WordWrap"), Boolean)
        '
        'lblName
        '
        Me.lblName.AccessibleDescription = resources.GetString("lblName.AccessibleDescription")
        Me.lblName.AccessibleName = resources.GetString("lblName.AccessibleName")
        Me.lblName.Anchor = CType(resources.GetObject("lblName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblName.AutoSize = CType(resources.GetObject("lblName.AutoSize"), Boolean)
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Dock = CType(resources.GetObject("lblName.Dock"), System.Windows.Forms.DockStyle)
        Me.lblName.Enabled = CType(resources.GetObject("lblName.Enabled"), Boolean)
        Me.lblName.Font = CType(resources.GetObject("lblName.Font"), System.Drawing.Font)
        Me.lblName.Image = CType(resources.GetObject("lblName.Image"), System.Drawing.Image)
        Me.lblName.ImageAlign = CType(resources.GetObject("lblName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblName.ImageIndex = CType(resources.GetObject("lblName.ImageIndex"), Integer)
        Me.lblName.ImeMode = CType(resources.GetObject("lblName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblName.Location = CType(resources.GetObject("lblName.Location"), System.Drawing.Point)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = CType(resources.GetObject("lblName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblName.Size = CType(resources.GetObject("lblName.Size"), System.Drawing.Size)
        Me.lblName.TabIndex = CType(resources.GetObject("lblName.TabIndex"), Integer)
        Me.lblName.Text = resources.GetString("lblName.Text")
        Me.lblName.TextAlign = CType(resources.GetObject("lblName.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblName.Visible = CType(resources.GetObject("lblName.Visible"), Boolean)
        '
        'panNameDesc
        '
        Me.panNameDesc.AccessibleDescription = resources.GetString("panNameDesc.AccessibleDescription")
        Me.panNameDesc.AccessibleName = resources.GetString("panNameDesc.AccessibleName")
        Me.panNameDesc.Anchor = CType(resources.GetObject("panNameDesc.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panNameDesc.AutoScroll = CType(resources.GetObject("panNameDesc.AutoScroll"), Boolean)
        Me.panNameDesc.AutoScrollMargin = CType(resources.GetObject("panNameDesc.AutoScrollMargin"), System.Drawing.Size)
        Me.panNameDesc.AutoScrollMinSize = CType(resources.GetObject("panNameDesc.AutoScrollMinSize"), System.Drawing.Size)
        Me.panNameDesc.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.panNameDesc.BackgroundImage = CType(resources.GetObject("panNameDesc.BackgroundImage"), System.Drawing.Image)
        Me.panNameDesc.Controls.Add(Me.PictureBox1)
        Me.panNameDesc.Controls.Add(Me.lblNameDesc)
        Me.panNameDesc.Controls.Add(Me.lblHelp1)
        Me.panNameDesc.Dock = CType(resources.GetObject("panNameDesc.Dock"), System.Windows.Forms.DockStyle)
        Me.panNameDesc.Enabled = CType(resources.GetObject("panNameDesc.Enabled"), Boolean)
        Me.panNameDesc.Font = CType(resources.GetObject("panNameDesc.Font"), System.Drawing.Font)
        Me.panNameDesc.ImeMode = CType(resources.GetObject("panNameDesc.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panNameDesc.Location = CType(resources.GetObject("panNameDesc.Location"), System.Drawing.Point)
        Me.panNameDesc.Name = "panNameDesc"
        Me.panNameDesc.RightToLeft = CType(resources.GetObject("panNameDesc.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panNameDesc.Size = CType(resources.GetObject("panNameDesc.Size"), System.Drawing.Size)
        Me.panNameDesc.TabIndex = CType(resources.GetObject("panNameDesc.TabIndex"), Integer)
        Me.panNameDesc.Text = resources.GetString("panNameDesc.Text")
        Me.panNameDesc.Visible = CType(resources.GetObject("panNameDesc.Visible"), Boolean)
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = resources.GetString("PictureBox1.AccessibleDescription")
        Me.PictureBox1.AccessibleName = resources.GetString("PictureBox1.AccessibleName")
        Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
        Me.PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        Me.PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Text = resources.GetString("PictureBox1.Text")
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'lblNameDesc
        '
        Me.lblNameDesc.AccessibleDescription = resources.GetString("lblNameDesc.AccessibleDescription")
        Me.lblNameDesc.AccessibleName = resources.GetString("lblNameDesc.AccessibleName")
        Me.lblNameDesc.Anchor = CType(resources.GetObject("lblNameDesc.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNameDesc.AutoSize = CType(resources.GetObject("lblNameDesc.AutoSize"), Boolean)
        Me.lblNameDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblNameDesc.Dock = CType(resources.GetObject("lblNameDesc.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNameDesc.Enabled = CType(resources.GetObject("lblNameDesc.Enabled"), Boolean)
        Me.lblNameDesc.Font = CType(resources.GetObject("lblNameDesc.Font"), System.Drawing.Font)
        Me.lblNameDesc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblNameDesc.Image = CType(resources.GetObject("lblNameDesc.Image"), System.Drawing.Image)
        Me.lblNameDesc.ImageAlign = CType(resources.GetObject("lblNameDesc.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNameDesc.ImageIndex = CType(resources.GetObject("lblNameDesc.ImageIndex"), Integer)
        Me.lblNameDesc.ImeMode = CType(resources.GetObject("lblNameDesc.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNameDesc.Location = CType(resources.GetObject("lblNameDesc.Location"), System.Drawing.Point)
        Me.lblNameDesc.Name = "lblNameDesc"
        Me.lblNameDesc.RightToLeft = CType(resources.GetObject("lblNameDesc.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNameDesc.Size = CType(resources.GetObject("lblNameDesc.Size"), System.Drawing.Size)
        Me.lblNameDesc.TabIndex = CType(resources.GetObject("lblNameDesc.TabIndex"), Integer)
        Me.lblNameDesc.Text = resources.GetString("lblNameDesc.Text")
        Me.lblNameDesc.TextAlign = CType(resources.GetObject("lblNameDesc.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNameDesc.Visible = CType(resources.GetObject("lblNameDesc.Visible"), Boolean)
        '
        'lblHelp1
        '
        Me.lblHelp1.AccessibleDescription = resources.GetString("lblHelp1.AccessibleDescription")
        Me.lblHelp1.AccessibleName = resources.GetString("lblHelp1.AccessibleName")
        Me.lblHelp1.Anchor = CType(resources.GetObject("lblHelp1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblHelp1.AutoSize = CType(resources.GetObject("lblHelp1.AutoSize"), Boolean)
        Me.lblHelp1.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp1.Dock = CType(resources.GetObject("lblHelp1.Dock"), System.Windows.Forms.DockStyle)
        Me.lblHelp1.Enabled = CType(resources.GetObject("lblHelp1.Enabled"), Boolean)
        Me.lblHelp1.Font = CType(resources.GetObject("lblHelp1.Font"), System.Drawing.Font)
        Me.lblHelp1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblHelp1.Image = CType(resources.GetObject("lblHelp1.Image"), System.Drawing.Image)
        Me.lblHelp1.ImageAlign = CType(resources.GetObject("lblHelp1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblHelp1.ImageIndex = CType(resources.GetObject("lblHelp1.ImageIndex"), Integer)
        Me.lblHelp1.ImeMode = CType(resources.GetObject("lblHelp1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblHelp1.Location = CType(resources.GetObject("lblHelp1.Location"), System.Drawing.Point)
        Me.lblHelp1.Name = "lblHelp1"
        Me.lblHelp1.RightToLeft = CType(resources.GetObject("lblHelp1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblHelp1.Size = CType(resources.GetObject("lblHelp1.Size"), System.Drawing.Size)
        Me.lblHelp1.TabIndex = CType(resources.GetObject("lblHelp1.TabIndex"), Integer)
        Me.lblHelp1.Text = resources.GetString("lblHelp1.Text")
        Me.lblHelp1.TextAlign = CType(resources.GetObject("lblHelp1.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblHelp1.Visible = CType(resources.GetObject("lblHelp1.Visible"), Boolean)
        '
        'pbNameDesc
        '
        Me.pbNameDesc.AccessibleDescription = resources.GetString("pbNameDesc.AccessibleDescription")
        Me.pbNameDesc.AccessibleName = resources.GetString("pbNameDesc.AccessibleName")
        Me.pbNameDesc.Anchor = CType(resources.GetObject("pbNameDesc.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbNameDesc.BackgroundImage = CType(resources.GetObject("pbNameDesc.BackgroundImage"), System.Drawing.Image)
        Me.pbNameDesc.Dock = CType(resources.GetObject("pbNameDesc.Dock"), System.Windows.Forms.DockStyle)
        Me.pbNameDesc.Enabled = CType(resources.GetObject("pbNameDesc.Enabled"), Boolean)
        Me.pbNameDesc.Font = CType(resources.GetObject("pbNameDesc.Font"), System.Drawing.Font)
        Me.pbNameDesc.Image = CType(resources.GetObject("pbNameDesc.Image"), System.Drawing.Image)
        Me.pbNameDesc.ImeMode = CType(resources.GetObject("pbNameDesc.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbNameDesc.Location = CType(resources.GetObject("pbNameDesc.Location"), System.Drawing.Point)
        Me.pbNameDesc.Name = "pbNameDesc"
        Me.pbNameDesc.RightToLeft = CType(resources.GetObject("pbNameDesc.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbNameDesc.Size = CType(resources.GetObject("pbNameDesc.Size"), System.Drawing.Size)
        Me.pbNameDesc.SizeMode = CType(resources.GetObject("pbNameDesc.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbNameDesc.TabIndex = CType(resources.GetObject("pbNameDesc.TabIndex"), Integer)
        Me.pbNameDesc.TabStop = False
        Me.pbNameDesc.Text = resources.GetString("pbNameDesc.Text")
        Me.pbNameDesc.Visible = CType(resources.GetObject("pbNameDesc.Visible"), Boolean)
        '
        'TabPage2
        '
        Me.TabPage2.AccessibleDescription = resources.GetString("TabPage2.AccessibleDescription")
        Me.TabPage2.AccessibleName = resources.GetString("TabPage2.AccessibleName")
        Me.TabPage2.Anchor = CType(resources.GetObject("TabPage2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage2.AutoScroll = CType(resources.GetObject("TabPage2.AutoScroll"), Boolean)
        Me.TabPage2.AutoScrollMargin = CType(resources.GetObject("TabPage2.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage2.AutoScrollMinSize = CType(resources.GetObject("TabPage2.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage2.BackgroundImage = CType(resources.GetObject("TabPage2.BackgroundImage"), System.Drawing.Image)
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage2.Controls.Add(Me.rdoSmallIcons)
        Me.TabPage2.Controls.Add(Me.rdoLargeIcons)
        Me.TabPage2.Controls.Add(Me.panSelectIcon)
        Me.TabPage2.Controls.Add(Me.pbSelectIcon)
        Me.TabPage2.Controls.Add(Me.lblIcons)
        Me.TabPage2.Controls.Add(Me.lstIcons)
        Me.TabPage2.Dock = CType(resources.GetObject("TabPage2.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage2.Enabled = CType(resources.GetObject("TabPage2.Enabled"), Boolean)
        Me.TabPage2.Font = CType(resources.GetObject("TabPage2.Font"), System.Drawing.Font)
        Me.TabPage2.ImageIndex = CType(resources.GetObject("TabPage2.ImageIndex"), Integer)
        Me.TabPage2.ImeMode = CType(resources.GetObject("TabPage2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage2.Location = CType(resources.GetObject("TabPage2.Location"), System.Drawing.Point)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.RightToLeft = CType(resources.GetObject("TabPage2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage2.Size = CType(resources.GetObject("TabPage2.Size"), System.Drawing.Size)
        Me.TabPage2.TabIndex = CType(resources.GetObject("TabPage2.TabIndex"), Integer)
        Me.TabPage2.Text = resources.GetString("TabPage2.Text")
        Me.TabPage2.ToolTipText = resources.GetString("TabPage2.ToolTipText")
        Me.TabPage2.Visible = CType(resources.GetObject("TabPage2.Visible"), Boolean)
        '
        'rdoSmallIcons
        '
        Me.rdoSmallIcons.AccessibleDescription = resources.GetString("rdoSmallIcons.AccessibleDescription")
        Me.rdoSmallIcons.AccessibleName = resources.GetString("rdoSmallIcons.AccessibleName")
        Me.rdoSmallIcons.Anchor = CType(resources.GetObject("rdoSmallIcons.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdoSmallIcons.Appearance = CType(resources.GetObject("rdoSmallIcons.Appearance"), System.Windows.Forms.Appearance)
        Me.rdoSmallIcons.BackColor = System.Drawing.Color.Transparent
        Me.rdoSmallIcons.BackgroundImage = CType(resources.GetObject("rdoSmallIcons.BackgroundImage"), System.Drawing.Image)
        Me.rdoSmallIcons.CheckAlign = CType(resources.GetObject("rdoSmallIcons.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdoSmallIcons.Dock = CType(resources.GetObject("rdoSmallIcons.Dock"), System.Windows.Forms.DockStyle)
        Me.rdoSmallIcons.Enabled = CType(resources.GetObject("rdoSmallIcons.Enabled"), Boolean)
        Me.rdoSmallIcons.FlatStyle = CType(resources.GetObject("rdoSmallIcons.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdoSmallIcons.Font = CType(resources.GetObject("rdoSmallIcons.Font"), System.Drawing.Font)
        Me.rdoSmallIcons.Image = CType(resources.GetObject("rdoSmallIcons.Image"), System.Drawing.Image)
        Me.rdoSmallIcons.ImageAlign = CType(resources.GetObject("rdoSmallIcons.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdoSmallIcons.ImageIndex = CType(resources.GetObject("rdoSmallIcons.ImageIndex"), Integer)
        Me.rdoSmallIcons.ImeMode = CType(resources.GetObject("rdoSmallIcons.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdoSmallIcons.Location = CType(resources.GetObject("rdoSmallIcons.Location"), System.Drawing.Point)
        Me.rdoSmallIcons.Name = "rdoSmallIcons"
        Me.rdoSmallIcons.RightToLeft = CType(resources.GetObject("rdoSmallIcons.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdoSmallIcons.Size = CType(resources.GetObject("rdoSmallIcons.Size"), System.Drawing.Size)
        Me.rdoSmallIcons.TabIndex = CType(resources.GetObject("rdoSmallIcons.TabIndex"), Integer)
        Me.rdoSmallIcons.Text = resources.GetString("rdoSmallIcons.Text")
        Me.rdoSmallIcons.TextAlign = CType(resources.GetObject("rdoSmallIcons.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdoSmallIcons.Visible = CType(resources.GetObject("rdoSmallIcons.Visible"), Boolean)
        '
        'rdoLargeIcons
        '
        Me.rdoLargeIcons.AccessibleDescription = resources.GetString("rdoLargeIcons.AccessibleDescription")
        Me.rdoLargeIcons.AccessibleName = resources.GetString("rdoLargeIcons.AccessibleName")
        Me.rdoLargeIcons.Anchor = CType(resources.GetObject("rdoLargeIcons.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdoLargeIcons.Appearance = CType(resources.GetObject("rdoLargeIcons.Appearance"), System.Windows.Forms.Appearance)
        Me.rdoLargeIcons.BackColor = System.Drawing.Color.Transparent
        Me.rdoLargeIcons.BackgroundImage = CType(resources.GetObject("rdoLargeIcons.BackgroundImage"), System.Drawing.Image)
        Me.rdoLargeIcons.CheckAlign = CType(resources.GetObject("rdoLargeIcons.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdoLargeIcons.Checked = True
        Me.rdoLargeIcons.Dock = CType(resources.GetObject("rdoLargeIcons.Dock"), System.Windows.Forms.DockStyle)
        Me.rdoLargeIcons.Enabled = CType(resources.GetObject("rdoLargeIcons.Enabled"), Boolean)
        Me.rdoLargeIcons.FlatStyle = CType(resources.GetObject("rdoLargeIcons.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdoLargeIcons.Font = CType(resources.GetObject("rdoLargeIcons.Font"), System.Drawing.Font)
        Me.rdoLargeIcons.Image = CType(resources.GetObject("rdoLargeIcons.Image"), System.Drawing.Image)
        Me.rdoLargeIcons.ImageAlign = CType(resources.GetObject("rdoLargeIcons.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdoLargeIcons.ImageIndex = CType(resources.GetObject("rdoLargeIcons.ImageIndex"), Integer)
        Me.rdoLargeIcons.ImeMode = CType(resources.GetObject("rdoLargeIcons.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdoLargeIcons.Location = CType(resources.GetObject("rdoLargeIcons.Location"), System.Drawing.Point)
        Me.rdoLargeIcons.Name = "rdoLargeIcons"
        Me.rdoLargeIcons.RightToLeft = CType(resources.GetObject("rdoLargeIcons.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdoLargeIcons.Size = CType(resources.GetObject("rdoLargeIcons.Size"), System.Drawing.Size)
        Me.rdoLargeIcons.TabIndex = CType(resources.GetObject("rdoLargeIcons.TabIndex"), Integer)
        Me.rdoLargeIcons.TabStop = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
