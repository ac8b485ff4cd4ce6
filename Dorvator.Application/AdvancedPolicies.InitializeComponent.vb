Option Explicit On

Partial Public Class AdvancedPolicies
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AdvancedPolicies))
        Me.butOk = New System.Windows.Forms.Button
        Me.tbMain = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.panAddFields = New System.Windows.Forms.Panel
        Me.lblHelp1 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblCharacters = New System.Windows.Forms.Label
        Me.lblPolicyType = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.butApply = New System.Windows.Forms.Button
        Me.lstPolicies = New System.Windows.Forms.ListView
        Me.clmCharacter = New System.Windows.Forms.ColumnHeader
        Me.clmPolicyType = New System.Windows.Forms.ColumnHeader
        Me.clmSpecifiedCharacters = New System.Windows.Forms.ColumnHeader
        Me.cboChar = New System.Windows.Forms.ComboBox
        Me.butClear = New System.Windows.Forms.Button
        Me.butDelete = New System.Windows.Forms.Button
        Me.lblActivePolicies = New System.Windows.Forms.Label
        Me.butAddPolicy = New System.Windows.Forms.Button
        Me.txtCharacters = New System.Windows.Forms.TextBox
        Me.cboPolicyType = New System.Windows.Forms.ComboBox
        Me.pbCharacters = New System.Windows.Forms.PictureBox
        Me.pbTab1ButtonRow = New System.Windows.Forms.PictureBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.pbWords = New System.Windows.Forms.PictureBox
        Me.butDeleteWord = New System.Windows.Forms.Button
        Me.butClearWordlist = New System.Windows.Forms.Button
        Me.butAddWord = New System.Windows.Forms.Button
        Me.lblNumWords = New System.Windows.Forms.Label
        Me.txtWord = New System.Windows.Forms.TextBox
        Me.lblWord = New System.Windows.Forms.Label
        Me.lblWordList = New System.Windows.Forms.Label
        Me.lstWords = New System.Windows.Forms.ListBox
        Me.butImportWordlist = New System.Windows.Forms.Button
        Me.pbTab2ButtonRow = New System.Windows.Forms.PictureBox
        Me.butCancel = New System.Windows.Forms.Button
        Me.lblTitlePadding = New System.Windows.Forms.Label
        Me.pbLeft = New System.Windows.Forms.PictureBox
        Me.panTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.pbButtonRow = New System.Windows.Forms.PictureBox
        Me.tbMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.panAddFields.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.panTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'butOk
        '
        Me.butOk.AccessibleDescription = resources.GetString("butOk.AccessibleDescription")
        Me.butOk.AccessibleName = resources.GetString("butOk.AccessibleName")
        Me.butOk.Anchor = CType(resources.GetObject("butOk.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butOk.BackgroundImage = CType(resources.GetObject("butOk.BackgroundImage"), System.Drawing.Image)
        Me.butOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.butOk.Dock = CType(resources.GetObject("butOk.Dock"), System.Windows.Forms.DockStyle)
        Me.butOk.Enabled = CType(resources.GetObject("butOk.Enabled"), Boolean)
        Me.butOk.FlatStyle = CType(resources.GetObject("butOk.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butOk.Font = CType(resources.GetObject("butOk.Font"), System.Drawing.Font)
        Me.butOk.ForeColor = System.Drawing.Color.Black
        Me.butOk.Image = CType(resources.GetObject("butOk.Image"), System.Drawing.Image)
        Me.butOk.ImageAlign = CType(resources.GetObject("butOk.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butOk.ImageIndex = CType(resources.GetObject("butOk.ImageIndex"), Integer)
        Me.butOk.ImeMode = CType(resources.GetObject("butOk.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butOk.Location = CType(resources.GetObject("butOk.Location"), System.Drawing.Point)
        Me.butOk.Name = "butOk"
        Me.butOk.RightToLeft = CType(resources.GetObject("butOk.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butOk.Size = CType(resources.GetObject("butOk.Size"), System.Drawing.Size)
        Me.butOk.TabIndex = CType(resources.GetObject("butOk.TabIndex"), Integer)
        Me.butOk.Text = resources.GetString("butOk.Text")
        Me.butOk.TextAlign = CType(resources.GetObject("butOk.TextAlign"), System.Drawing.ContentAlignment)
        Me.butOk.Visible = CType(resources.GetObject("butOk.Visible"), Boolean)
        '
        'tbMain
        '
        Me.tbMain.AccessibleDescription = resources.GetString("tbMain.AccessibleDescription")
        Me.tbMain.AccessibleName = resources.GetString("tbMain.AccessibleName")
        Me.tbMain.Alignment = CType(resources.GetObject("tbMain.Alignment"), System.Windows.Forms.TabAlignment)
        Me.tbMain.Anchor = CType(resources.GetObject("tbMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.tbMain.Appearance = CType(resources.GetObject("tbMain.Appearance"), System.Windows.Forms.TabAppearance)
        Me.tbMain.BackgroundImage = CType(resources.GetObject("tbMain.BackgroundImage"), System.Drawing.Image)
        Me.tbMain.Controls.Add(Me.TabPage1)
        Me.tbMain.Controls.Add(Me.TabPage2)
        Me.tbMain.Dock = CType(resources.GetObject("tbMain.Dock"), System.Windows.Forms.DockStyle)
        Me.tbMain.Enabled = CType(resources.GetObject("tbMain.Enabled"), Boolean)
        Me.tbMain.Font = CType(resources.GetObject("tbMain.Font"), System.Drawing.Font)
        Me.tbMain.HotTrack = True
        Me.tbMain.ImeMode = CType(resources.GetObject("tbMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.tbMain.ItemSize = CType(resources.GetObject("tbMain.ItemSize"), System.Drawing.Size)
        Me.tbMain.Location = CType(resources.GetObject("tbMain.Location"), System.Drawing.Point)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.Padding = CType(resources.GetObject("tbMain.Padding"), System.Drawing.Point)
        Me.tbMain.RightToLeft = CType(resources.GetObject("tbMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.tbMain.SelectedIndex = 0
        Me.tbMain.ShowToolTips = CType(resources.GetObject("tbMain.ShowToolTips"), Boolean)
        Me.tbMain.Size = CType(resources.GetObject("tbMain.Size"), System.Drawing.Size)
        Me.tbMain.TabIndex = CType(resources.GetObject("tbMain.TabIndex"), Integer)
        Me.tbMain.Text = resources.GetString("tbMain.Text")
        Me.tbMain.Visible = CType(resources.GetObject("tbMain.Visible"), Boolean)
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
        Me.TabPage1.Controls.Add(Me.panAddFields)
        Me.TabPage1.Controls.Add(Me.lblCharacters)
        Me.TabPage1.Controls.Add(Me.lblPolicyType)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.butApply)
        Me.TabPage1.Controls.Add(Me.lstPolicies)
        Me.TabPage1.Controls.Add(Me.cboChar)
        Me.TabPage1.Controls.Add(Me.butClear)
        Me.TabPage1.Controls.Add(Me.butDelete)
        Me.TabPage1.Controls.Add(Me.lblActivePolicies)
        Me.TabPage1.Controls.Add(Me.butAddPolicy)
        Me.TabPage1.Controls.Add(Me.txtCharacters)
        Me.TabPage1.Controls.Add(Me.cboPolicyType)
        Me.TabPage1.Controls.Add(Me.pbCharacters)
        Me.TabPage1.Controls.Add(Me.pbTab1ButtonRow)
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
        'panAddFields
        '
        Me.panAddFields.AccessibleDescription = resources.GetString("panAddFields.AccessibleDescription")
        Me.panAddFields.AccessibleName = resources.GetString("panAddFields.AccessibleName")
        Me.panAddFields.Anchor = CType(resources.GetObject("panAddFields.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panAddFields.AutoScroll = CType(resources.GetObject("panAddFields.AutoScroll"), Boolean)
        Me.panAddFields.AutoScrollMargin = CType(resources.GetObject("panAddFields.AutoScrollMargin"), System.Drawing.Size)
        Me.panAddFields.AutoScrollMinSize = CType(resources.GetObject("panAddFields.AutoScrollMinSize"), System.Drawing.Size)
        Me.panAddFields.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.panAddFields.BackgroundImage = CType(resources.GetObject("panAddFields.BackgroundImage"), System.Drawing.Image)
        Me.panAddFields.Controls.Add(Me.lblHelp1)
        Me.panAddFields.Controls.Add(Me.PictureBox3)
        Me.panAddFields.Controls.Add(Me.Label8)
        Me.panAddFields.Dock = CType(resources.GetObject("panAddFields.Dock"), System.Windows.Forms.DockStyle)
        Me.panAddFields.Enabled = CType(resources.GetObject("panAddFields.Enabled"), Boolean)
        Me.panAddFields.Font = CType(resources.GetObject("panAddFields.Font"), System.Drawing.Font)
        Me.panAddFields.ImeMode = CType(resources.GetObject("panAddFields.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panAddFields.Location = CType(resources.GetObject("panAddFields.Location"), System.Drawing.Point)
        Me.panAddFields.Name = "panAddFields"
        Me.panAddFields.RightToLeft = CType(resources.GetObject("panAddFields.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panAddFields.Size = CType(resources.GetObject("panAddFields.Size"), System.Drawing.Size)
        Me.panAddFields.TabIndex = CType(resources.GetObject("panAddFields.TabIndex"), Integer)
        Me.panAddFields.Text = resources.GetString("panAddFields.Text")
        Me.panAddFields.Visible = CType(resources.GetObject("panAddFields.Visible"), Boolean)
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
        'PictureBox3
        '
        Me.PictureBox3.AccessibleDescription = resources.GetString("PictureBox3.AccessibleDescription")
        Me.PictureBox3.AccessibleName = resources.GetString("PictureBox3.AccessibleName")
        Me.PictureBox3.Anchor = CType(resources.GetObject("PictureBox3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.Dock = CType(resources.GetObject("PictureBox3.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox3.Enabled = CType(resources.GetObject("PictureBox3.Enabled"), Boolean)
        Me.PictureBox3.Font = CType(resources.GetObject("PictureBox3.Font"), System.Drawing.Font)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.ImeMode = CType(resources.GetObject("PictureBox3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox3.Location = CType(resources.GetObject("PictureBox3.Location"), System.Drawing.Point)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.RightToLeft = CType(resources.GetObject("PictureBox3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox3.Size = CType(resources.GetObject("PictureBox3.Size"), System.Drawing.Size)
        Me.PictureBox3.SizeMode = CType(resources.GetObject("PictureBox3.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox3.TabIndex = CType(resources.GetObject("PictureBox3.TabIndex"), Integer)
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Text = resources.GetString("PictureBox3.Text")
        Me.PictureBox3.Visible = CType(resources.GetObject("PictureBox3.Visible"), Boolean)
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = resources.GetString("Label8.AccessibleDescription")
        Me.Label8.AccessibleName = resources.GetString("Label8.AccessibleName")
        Me.Label8.Anchor = CType(resources.GetObject("Label8.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = CType(resources.GetObject("Label8.AutoSize"), Boolean)
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Dock = CType(resources.GetObject("Label8.Dock"), System.Windows.Forms.DockStyle)
        Me.Label8.Enabled = CType(resources.GetObject("Label8.Enabled"), Boolean)
        Me.Label8.Font = CType(resources.GetObject("Label8.Font"), System.Drawing.Font)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label8.Image = CType(resources.GetObject("Label8.Image"), System.Drawing.Image)
        Me.Label8.ImageAlign = CType(resources.GetObject("Label8.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label8.ImageIndex = CType(resources.GetObject("Label8.ImageIndex"), Integer)
        Me.Label8.ImeMode = CType(resources.GetObject("Label8.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.Point)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = CType(resources.GetObject("Label8.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label8.Size = CType(resources.GetObject("Label8.Size"), System.Drawing.Size)
        Me.Label8.TabIndex = CType(resources.GetObject("Label8.TabIndex"), Integer)
        Me.Label8.Text = resources.GetString("Label8.Text")
        Me.Label8.TextAlign = CType(resources.GetObject("Label8.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label8.Visible = CType(resources.GetObject("Label8.Visible"), Boolean)
        '
        'lblCharacters
        '
        Me.lblCharacters.AccessibleDescription = resources.GetString("lblCharacters.AccessibleDescription")
        Me.lblCharacters.AccessibleName = resources.GetString("lblCharacters.AccessibleName")
        Me.lblCharacters.Anchor = CType(resources.GetObject("lblCharacters.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCharacters.AutoSize = CType(resources.GetObject("lblCharacters.AutoSize"), Boolean)
        Me.lblCharacters.BackColor = System.Drawing.Color.Transparent
        Me.lblCharacters.Dock = CType(resources.GetObject("lblCharacters.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCharacters.Enabled = CType(resources.GetObject("lblCharacters.Enabled"), Boolean)
        Me.lblCharacters.Font = CType(resources.GetObject("lblCharacters.Font"), System.Drawing.Font)
        Me.lblCharacters.ForeColor = System.Drawing.Color.Black
        Me.lblCharacters.Image = CType(resources.GetObject("lblCharacters.Image"), System.Drawing.Image)
        Me.lblCharacters.ImageAlign = CType(resources.GetObject("lblCharacters.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCharacters.ImageIndex = CType(resources.GetObject("lblCharacters.ImageIndex"), Integer)
        Me.lblCharacters.ImeMode = CType(resources.GetObject("lblCharacters.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCharacters.Location = CType(resources.GetObject("lblCharacters.Location"), System.Drawing.Point)
        Me.lblCharacters.Name = "lblCharacters"
        Me.lblCharacters.RightToLeft = CType(resources.GetObject("lblCharacters.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCharacters.Size = CType(resources.GetObject("lblCharacters.Size"), System.Drawing.Size)
        Me.lblCharacters.TabIndex = CType(resources.GetObject("lblCharacters.TabIndex"), Integer)
        Me.lblCharacters.Text = resources.GetString("lblCharacters.Text")
        Me.lblCharacters.TextAlign = CType(resources.GetObject("lblCharacters.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCharacters.Visible = CType(resources.GetObject("lblCharacters.Visible"), Boolean)
        '
        'lblPolicyType
        '
        Me.lblPolicyType.AccessibleDescription = resources.GetString("lblPolicyType.AccessibleDescription")
        Me.lblPolicyType.AccessibleName = resources.GetString("lblPolicyType.AccessibleName")
        Me.lblPolicyType.Anchor = CType(resources.GetObject("lblPolicyType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblPolicyType.AutoSize = CType(resources.GetObject("lblPolicyType.AutoSize"), Boolean)
        Me.lblPolicyType.BackColor = System.Drawing.Color.Transparent
        Me.lblPolicyType.Dock = CType(resources.GetObject("lblPolicyType.Dock"), System.Windows.Forms.DockStyle)
        Me.lblPolicyType.Enabled = CType(resources.GetObject("lblPolicyType.Enabled"), Boolean)
        Me.lblPolicyType.Font = CType(resources.GetObject("lblPolicyType.Font"), System.Drawing.Font)
        Me.lblPolicyType.ForeColor = System.Drawing.Color.Black
        Me.lblPolicyType.Image = CType(resources.GetObject("lblPolicyType.Image"), System.Drawing.Image)
        Me.lblPolicyType.ImageAlign = CType(resources.GetObject("lblPolicyType.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblPolicyType.ImageIndex = CType(resources.GetObject("lblPolicyType.ImageIndex"), Integer)
        Me.lblPolicyType.ImeMode = CType(resources.GetObject("lblPolicyType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblPolicyType.Location = CType(resources.GetObject("lblPolicyType.Location"), System.Drawing.Point)
        Me.lblPolicyType.Name = "lblPolicyType"
        Me.lblPolicyType.RightToLeft = CType(resources.GetObject("lblPolicyType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblPolicyType.Size = CType(resources.GetObject("lblPolicyType.Size"), System.Drawing.Size)
        Me.lblPolicyType.TabIndex = CType(resources.GetObject("lblPolicyType.TabIndex"), Integer)
        Me.lblPolicyType.Text = resources.GetString("lblPolicyType.Text")
        Me.lblPolicyType.TextAlign = CType(resources.GetObject("lblPolicyType.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblPolicyType.Visible = CType(resources.GetObject("lblPolicyType.Visible"), Boolean)
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = resources.GetString("Label3.AccessibleDescription")
        Me.Label3.AccessibleName = resources.GetString("Label3.AccessibleName")
        Me.Label3.Anchor = CType(resources.GetObject("Label3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = CType(resources.GetObject("Label3.AutoSize"), Boolean)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Dock = CType(resources.GetObject("Label3.Dock"), System.Windows.Forms.DockStyle)
        Me.Label3.Enabled = CType(resources.GetObject("Label3.Enabled"), Boolean)
        Me.Label3.Font = CType(resources.GetObject("Label3.Font"), System.Drawing.Font)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = CType(resources.GetObject("Label3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label3.ImageIndex = CType(resources.GetObject("Label3.ImageIndex"), Integer)
        Me.Label3.ImeMode = CType(resources.GetObject("Label3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.Point)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = CType(resources.GetObject("Label3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label3.Size = CType(resources.GetObject("Label3.Size"), System.Drawing.Size)
        Me.Label3.TabIndex = CType(resources.GetObject("Label3.TabIndex"), Integer)
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = CType(resources.GetObject("Label3.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label3.Visible = CType(resources.GetObject("Label3.Visible"), Boolean)
        '
        'butApply
        '
        Me.butApply.AccessibleDescription = resources.GetString("butApply.AccessibleDescription")
        Me.butApply.AccessibleName = resources.GetString("butApply.AccessibleName")
        Me.butApply.Anchor = CType(resources.GetObject("butApply.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butApply.BackColor = System.Drawing.SystemColors.Control
        Me.butApply.BackgroundImage = CType(resources.GetObject("butApply.BackgroundImage"), System.Drawing.Image)
        Me.butApply.Dock = CType(resources.GetObject("butApply.Dock"), System.Windows.Forms.DockStyle)
        Me.butApply.Enabled = CType(resources.GetObject("butApply.Enabled"), Boolean)
        Me.butApply.FlatStyle = CType(resources.GetObject("butApply.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butApply.Font = CType(resources.GetObject("butApply.Font"), System.Drawing.Font)
        Me.butApply.ForeColor = System.Drawing.Color.White
        Me.butApply.Image = CType(resources.GetObject("butApply.Image"), System.Drawing.Image)
        Me.butApply.ImageAlign = CType(resources.GetObject("butApply.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butApply.ImageIndex = CType(resources.GetObject("butApply.ImageIndex"), Integer)
        Me.butApply.ImeMode = CType(resources.GetObject("butApply.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butApply.Location = CType(resources.GetObject("butApply.Location"), System.Drawing.Point)
        Me.butApply.Name = "butApply"
        Me.butApply.RightToLeft = CType(resources.GetObject("butApply.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butApply.Size = CType(resources.GetObject("butApply.Size"), System.Drawing.Size)
        Me.butApply.TabIndex = CType(resources.GetObject("butApply.TabIndex"), Integer)
        Me.butApply.Text = resources.GetString("butApply.Text")
        Me.butApply.TextAlign = CType(resources.GetObject("butApply.TextAlign"), System.Drawing.ContentAlignment)
        Me.butApply.Visible = CType(resources.GetObject("butApply.Visible"), Boolean)
        '
        'lstPolicies
        '
        Me.lstPolicies.AccessibleDescription = resources.GetString("lstPolicies.AccessibleDescription")
        Me.lstPolicies.AccessibleName = resources.GetString("lstPolicies.AccessibleName")
        Me.lstPolicies.Alignment = CType(resources.GetObject("lstPolicies.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.lstPolicies.Anchor = CType(resources.GetObject("lstPolicies.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstPolicies.BackColor = System.Drawing.Color.White
        Me.lstPolicies.BackgroundImage = CType(resources.GetObject("lstPolicies.BackgroundImage"), System.Drawing.Image)
        Me.lstPolicies.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstPolicies.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmCharacter, Me.clmPolicyType, Me.clmSpecifiedCharacters})
        Me.lstPolicies.Dock = CType(resources.GetObject("lstPolicies.Dock"), System.Windows.Forms.DockStyle)
        Me.lstPolicies.Enabled = CType(resources.GetObject("lstPolicies.Enabled"), Boolean)
        Me.lstPolicies.Font = CType(resources.GetObject("lstPolicies.Font"), System.Drawing.Font)
        Me.lstPolicies.ForeColor = System.Drawing.Color.Black
        Me.lstPolicies.FullRowSelect = True
        Me.lstPolicies.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstPolicies.HideSelection = False
        Me.lstPolicies.ImeMode = CType(resources.GetObject("lstPolicies.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstPolicies.LabelWrap = CType(resources.GetObject("lstPolicies.LabelWrap"), Boolean)
        Me.lstPolicies.Location = CType(resources.GetObject("lstPolicies.Location"), System.Drawing.Point)
        Me.lstPolicies.Name = "lstPolicies"
        Me.lstPolicies.RightToLeft = CType(resources.GetObject("lstPolicies.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstPolicies.Size = CType(resources.GetObject("lstPolicies.Size"), System.Drawing.Size)
        Me.lstPolicies.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstPolicies.TabIndex = CType(resources.GetObject("lstPolicies.TabIndex"), Integer)
        Me.lstPolicies.Text = resources.GetString("lstPolicies.Text")
        Me.lstPolicies.View = System.Windows.Forms.View.Details
        Me.lstPolicies.Visible = CType(resources.GetObject("lstPolicies.Visible"), Boolean)
        '
        'clmCharacter
        '
        Me.clmCharacter.Text = resources.GetString("clmCharacter.Text")
        Me.clmCharacter.TextAlign = CType(resources.GetObject("clmCharacter.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.clmCharacter.Width = CType(resources.GetObject("clmCharacter.Width"), Integer)
        '
        'clmPolicyType
        '
        Me.clmPolicyType.Text = resources.GetString("clmPolicyType.Text")
        Me.clmPolicyType.TextAlign = CType(resources.GetObject("clmPolicyType.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.clmPolicyType.Width = CType(resources.GetObject("clmPolicyType.Width"), Integer)
        '
        'clmSpecifiedCharacters
        '
        Me.clmSpecifiedCharacters.Text = resources.GetString("clmSpecifiedCharacters.Text")
        Me.clmSpecifiedCharacters.TextAlign = CType(resources.GetObject("clmSpecifiedCharacters.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.clmSpecifiedCharacters.Width = CType(resources.GetObject("clmSpecifiedCharacters.Width"), Integer)
        '
        'cboChar
        '
        Me.cboChar.AccessibleDescription = resources.GetString("cboChar.AccessibleDescription")
        Me.cboChar.AccessibleName = resources.GetString("cboChar.AccessibleName")
        Me.cboChar.Anchor = CType(resources.GetObject("cboChar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboChar.BackColor = System.Drawing.Color.White
        Me.cboChar.BackgroundImage = CType(resources.GetObject("cboChar.BackgroundImage"), System.Drawing.Image)
        Me.cboChar.Dock = CType(resources.GetObject("cboChar.Dock"), System.Windows.Forms.DockStyle)
        Me.cboChar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChar.Enabled = CType(resources.GetObject("cboChar.Enabled"), Boolean)
        Me.cboChar.Font = CType(resources.GetObject("cboChar.Font"), System.Drawing.Font)
        Me.cboChar.ImeMode = CType(resources.GetObject("cboChar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboChar.IntegralHeight = CType(resources.GetObject("cboChar.IntegralHeight"), Boolean)
        Me.cboChar.ItemHeight = CType(resources.GetObject("cboChar.ItemHeight"), Integer)
        Me.cboChar.Location = CType(resources.GetObject("cboChar.Location"), System.Drawing.Point)
        Me.cboChar.MaxDropDownItems = CType(resources.GetObject("cboChar.MaxDropDownItems"), Integer)
        Me.cboChar.MaxLength = CType(resources.GetObject("cboChar.MaxLength"), Integer)
        Me.cboChar.Name = "cboChar"
        Me.cboChar.RightToLeft = CType(resources.GetObject("cboChar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboChar.Size = CType(resources.GetObject("cboChar.Size"), System.Drawing.Size)
        Me.cboChar.TabIndex = CType(resources.GetObject("cboChar.TabIndex"), Integer)
        Me.cboChar.Text = resources.GetString("cboChar.Text")
        Me.cboChar.Visible = CType(resources.GetObject("cboChar.Visible"), Boolean)
        '
        'butClear
        '
        Me.butClear.AccessibleDescription = resources.GetString("butClear.AccessibleDescription")
        Me.butClear.AccessibleName = resources.GetString("butClear.AccessibleName")
        Me.butClear.Anchor = CType(resources.GetObject("butClear.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butClear.BackColor = System.Drawing.SystemColors.Control
        Me.butClear.BackgroundImage = CType(resources.GetObject("butClear.BackgroundImage"), System.Drawing.Image)
        Me.butClear.Dock = CType(resources.GetObject("butClear.Dock"), System.Windows.Forms.DockStyle)
        Me.butClear.Enabled = CType(resources.GetObject("butClear.Enabled"), Boolean)
        Me.butClear.FlatStyle = CType(resources.GetObject("butClear.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butClear.Font = CType(resources.GetObject("butClear.Font"), System.Drawing.Font)
        Me.butClear.ForeColor = System.Drawing.Color.White
        Me.butClear.Image = CType(resources.GetObject("butClear.Image"), System.Drawing.Image)
        Me.butClear.ImageAlign = CType(resources.GetObject("butClear.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butClear.ImageIndex = CType(resources.GetObject("butClear.ImageIndex"), Integer)
        Me.butClear.ImeMode = CType(resources.GetObject("butClear.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butClear.Location = CType(resources.GetObject("butClear.Location"), System.Drawing.Point)
        Me.butClear.Name = "butClear"
        Me.butClear.RightToLeft = CType(resources.GetObject("butClear.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butClear.Size = CType(resources.GetObject("butClear.Size"), System.Drawing.Size)
        Me.butClear.TabIndex = CType(resources.GetObject("butClear.TabIndex"), Integer)
        Me.butClear.Text = resources.GetString("butClear.Text")
        Me.butClear.TextAlign = CType(resources.GetObject("butClear.TextAlign"), System.Drawing.ContentAlignment)
        Me.butClear.Visible = CType(resources.GetObject("butClear.Visible"), Boolean)
        '
        'butDelete
        '
        Me.butDelete.AccessibleDescription = resources.GetString("butDelete.AccessibleDescription")
        Me.butDelete.AccessibleName = resources.GetString("butDelete.AccessibleName")
        Me.butDelete.Anchor = CType(resources.GetObject("butDelete.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butDelete.BackColor = System.Drawing.SystemColors.Control
        Me.butDelete.BackgroundImage = CType(resources.GetObject("butDelete.BackgroundImage"), System.Drawing.Image)
        Me.butDelete.Dock = CType(resources.GetObject("butDelete.Dock"), System.Windows.Forms.DockStyle)
        Me.butDelete.Enabled = CType(resources.GetObject("butDelete.Enabled"), Boolean)
        Me.butDelete.FlatStyle = CType(resources.GetObject("butDelete.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butDelete.Font = CType(resources.GetObject("butDelete.Font"), System.Drawing.Font)
        Me.butDelete.ForeColor = System.Drawing.Color.White
        Me.butDelete.Image = CType(resources.GetObject("butDelete.Image"), System.Drawing.Image)
        Me.butDelete.ImageAlign = CType(resources.GetObject("butDelete.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butDelete.ImageIndex = CType(resources.GetObject("butDelete.ImageIndex"), Integer)
        Me.butDelete.ImeMode = CType(resources.GetObject("butDelete.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butDelete.Location = CType(resources.GetObject("butDelete.Location"), System.Drawing.Point)
        Me.butDelete.Name = "butDelete"
        Me.butDelete.RightToLeft = CType(resources.GetObject("butDelete.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butDelete.Size = CType(resources.GetObject("butDelete.Size"), System.Drawing.Size)
        Me.butDelete.TabIndex = CType(resources.GetObject("butDelete.TabIndex"), Integer)
        Me.butDelete.Text = resources.GetString("butDelete.Text")
        Me.butDelete.TextAlign = CType(resources.GetObject("butDelete.TextAlign"), System.Drawing.ContentAlignment)
        Me.butDelete.Visible = CType(resources.GetObject("butDelete.Visible"), Boolean)
        '
        'lblActivePolicies
        '
        Me.lblActivePolicies.AccessibleDescription = resources.GetString("lblActivePolicies.AccessibleDescription")
        Me.lblActivePolicies.AccessibleName = resources.GetString("lblActivePolicies.AccessibleName")
        Me.lblActivePolicies.Anchor = CType(resources.GetObject("lblActivePolicies.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblActivePolicies.AutoSize = CType(resources.GetObject("lblActivePolicies.AutoSize"), Boolean)
        Me.lblActivePolicies.BackColor = System.Drawing.Color.Transparent
        Me.lblActivePolicies.Dock = CType(resources.GetObject("lblActivePolicies.Dock"), System.Windows.Forms.DockStyle)
        Me.lblActivePolicies.Enabled = CType(resources.GetObject("lblActivePolicies.Enabled"), Boolean)
        Me.lblActivePolicies.Font = CType(resources.GetObject("lblActivePolicies.Font"), System.Drawing.Font)
        Me.lblActivePolicies.ForeColor = System.Drawing.Color.Black
        Me.lblActivePolicies.Image = CType(resources.GetObject("lblActivePolicies.Image"), System.Drawing.Image)
        Me.lblActivePolicies.ImageAlign = CType(resources.GetObject("lblActivePolicies.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblActivePolicies.ImageIndex = CType(resources.GetObject("lblActivePolicies.ImageIndex"), Integer)
        Me.lblActivePolicies.ImeMode = CType(resources.GetObject("lblActivePolicies.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblActivePolicies.Location = CType(resources.GetObject("lblActivePolicies.Location"), System.Drawing.Point)
        Me.lblActivePolicies.Name = "lblActivePolicies"
        Me.lblActivePolicies.RightToLeft = CType(resources.GetObject("lblActivePolicies.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblActivePolicies.Size = CType(resources.GetObject("lblActivePolicies.Size"), System.Drawing.Size)
        Me.lblActivePolicies.TabIndex = CType(resources.GetObject("lblActivePolicies.TabIndex"), Integer)
        Me.lblActivePolicies.Text = resources.GetString("lblActivePolicies.Text")
        Me.lblActivePolicies.TextAlign = CType(resources.GetObject("lblActivePolicies.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblActivePolicies.Visible = CType(resources.GetObject("lblActivePolicies.Visible"), Boolean)
        '
        'butAddPolicy
        '
        Me.butAddPolicy.AccessibleDescription = resources.GetString("butAddPolicy.AccessibleDescription")
        Me.butAddPolicy.AccessibleName = resources.GetString("butAddPolicy.AccessibleName")
        Me.butAddPolicy.Anchor = CType(resources.GetObject("butAddPolicy.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butAddPolicy.BackColor = System.Drawing.SystemColors.Control
        Me.butAddPolicy.BackgroundImage = CType(resources.GetObject("butAddPolicy.BackgroundImage"), System.Drawing.Image)
        Me.butAddPolicy.Dock = CType(resources.GetObject("butAddPolicy.Dock"), System.Windows.Forms.DockStyle)
        Me.butAddPolicy.Enabled = CType(resources.GetObject("butAddPolicy.Enabled"), Boolean)
        Me.butAddPolicy.FlatStyle = CType(resources.GetObject("butAddPolicy.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butAddPolicy.Font = CType(resources.GetObject("butAddPolicy.Font"), System.Drawing.Font)
        Me.butAddPolicy.ForeColor = System.Drawing.Color.White
        Me.butAddPolicy.Image = CType(resources.GetObject("butAddPolicy.Image"), System.Drawing.Image)
        Me.butAddPolicy.ImageAlign = CType(resources.GetObject("butAddPolicy.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butAddPolicy.ImageIndex = CType(resources.GetObject("butAddPolicy.ImageIndex"), Integer)
        Me.butAddPolicy.ImeMode = CType(resources.GetObject("butAddPolicy.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butAddPolicy.Location = CType(resources.GetObject("butAddPolicy.Location"), System.Drawing.Point)
        Me.butAddPolicy.Name = "butAddPolicy"
        Me.butAddPolicy.RightToLeft = CType(resources.GetObject("butAddPolicy.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butAddPolicy.Size = CType(resources.GetObject("butAddPolicy.Size"), System.Drawing.Size)
        Me.butAddPolicy.TabIndex = CType(resources.GetObject("butAddPolicy.TabIndex"), Integer)
        Me.butAddPolicy.Text = resources.GetString("butAddPolicy.Text")
        Me.butAddPolicy.TextAlign = CType(resources.GetObject("butAddPolicy.TextAlign"), System.Drawing.ContentAlignment)
        Me.butAddPolicy.Visible = CType(resources.GetObject("butAddPolicy.Visible"), Boolean)
        '
        'txtCharacters
        '
        Me.txtCharacters.AccessibleDescription = resources.GetString("txtCharacters.AccessibleDescription")
        Me.txtCharacters.AccessibleName = resources.GetString("txtCharacters.AccessibleName")
        Me.txtCharacters.Anchor = CType(resources.GetObject("txtCharacters.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCharacters.AutoSize = CType(resources.GetObject("txtCharacters.AutoSize"), Boolean)
        Me.txtCharacters.BackColor = System.Drawing.Color.White
        Me.txtCharacters.BackgroundImage = CType(resources.GetObject("txtCharacters.BackgroundImage"), System.Drawing.Image)
        Me.txtCharacters.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCharacters.Dock = CType(resources.GetObject("txtCharacters.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCharacters.Enabled = CType(resources.GetObject("txtCharacters.Enabled"), Boolean)
        Me.txtCharacters.Font = CType(resources.GetObject("txtCharacters.Font"), System.Drawing.Font)
        Me.txtCharacters.ImeMode = CType(resources.GetObject("txtCharacters.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCharacters.Location = CType(resources.GetObject("txtCharacters.Location"), System.Drawing.Point)
        Me.txtCharacters.MaxLength = CType(resources.GetObject("txtCharacters.MaxLength"), Integer)
        Me.txtCharacters.Multiline = CType(resources.GetObject("txtCharacters.Multiline"), Boolean)
        Me.txtCharacters.Name = "txtCharacters"
        Me.txtCharacters.PasswordChar = CType(resources.GetObject("txtCharacters.PasswordChar"), Char)
        Me.txtCharacters.RightToLeft = CType(resources.GetObject("txtCharacters.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCharacters.ScrollBars = CType(resources.GetObject("txtCharacters.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtCharacters.Size = CType(resources.GetObject("txtCharacters.Size"), System.Drawing.Size)
        Me.txtCharacters.TabIndex = CType(resources.GetObject("txtCharacters.TabIndex"), Integer)
        Me.txtCharacters.Text = resources.GetString("txtCharacters.Text")
        Me.txtCharacters.TextAlign = CType(resources.GetObject("txtCharacters.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtCharacters.Visible = CType(resources.GetObject("txtCharacters.Visible"), Boolean)
        Me.txtCharacters.WordWrap = CType(resources.GetObject("txtCharacters.WordWrap"), Boolean)
        '
        'cboPolicyType
        '
        Me.cboPolicyType.AccessibleDescription = resources.GetString("cboPolicyType.AccessibleDescription")
        Me.cboPolicyType.AccessibleName = resources.GetString("cboPolicyType.AccessibleName")
        Me.cboPolicyType.Anchor = CType(resources.GetObject("cboPolicyType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboPolicyType.BackColor = System.Drawing.Color.White
        Me.cboPolicyType.BackgroundImage = CType(resources.GetObject("cboPolicyType.BackgroundImage"), System.Drawing.Image)
        Me.cboPolicyType.Dock = CType(resources.GetObject("cboPolicyType.Dock"), System.Windows.Forms.DockStyle)
        Me.cboPolicyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPolicyType.Enabled = CType(resources.GetObject("cboPolicyType.Enabled"), Boolean)
        Me.cboPolicyType.Font = CType(resources.GetObject("cboPolicyType.Font"), System.Drawing.Font)
        Me.cboPolicyType.ImeMode = CType(resources.GetObject("cboPolicyType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboPolicyType.IntegralHeight = CType(resources.GetObject("cboPolicyType.IntegralHeight"), Boolean)
        Me.cboPolicyType.ItemHeight = CType(resources.GetObject("cboPolicyType.ItemHeight"), Integer)
        Me.cboPolicyType.Location = CType(resources.GetObject("cboPolicyType.Location"), System.Drawing.Point)
        Me.cboPolicyType.MaxDropDownItems = CType(resources.GetObject("cboPolicyType.MaxDropDownItems"), Integer)
        Me.cboPolicyType.MaxLength = CType(resources.GetObject("cboPolicyType.MaxLength"), Integer)
        Me.cboPolicyType.Name = "cboPolicyType"
        Me.cboPolicyType.RightToLeft = CType(resources.GetObject("cboPolicyType.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.cboPolicyType.Size = CType(resources.GetObject("cboPolicyType.Size"), System.Drawing.Size)
        Me.cboPolicyType.TabIndex = CType(resources.GetObject("cboPolicyType.TabIndex"), Integer)
        Me.cboPolicyType.Text = resources.GetString("cboPolicyType.Text")
        Me.cboPolicyType.Visible = CType(resources.GetObject("cboPolicyType.Visible"), Boolean)
        '
        'pbCharacters
        '
        Me.pbCharacters.AccessibleDescription = resources.GetString("pbCharacters.AccessibleDescription")
        Me.pbCharacters.AccessibleName = resources.GetString("pbCharacters.AccessibleName")
        Me.pbCharacters.Anchor = CType(resources.GetObject("pbCharacters.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbCharacters.BackgroundImage = CType(resources.GetObject("pbCharacters.BackgroundImage"), System.Drawing.Image)
        Me.pbCharacters.Dock = CType(resources.GetObject("pbCharacters.Dock"), System.Windows.Forms.DockStyle)
        Me.pbCharacters.Enabled = CType(resources.GetObject("pbCharacters.Enabled"), Boolean)
        Me.pbCharacters.Font = CType(resources.GetObject("pbCharacters.Font"), System.Drawing.Font)
        Me.pbCharacters.Image = CType(resources.GetObject("pbCharacters.Image"), System.Drawing.Image)
        Me.pbCharacters.ImeMode = CType(resources.GetObject("pbCharacters.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbCharacters.Location = CType(resources.GetObject("pbCharacters.Location"), System.Drawing.Point)
        Me.pbCharacters.Name = "pbCharacters"
        Me.pbCharacters.RightToLeft = CType(resources.GetObject("pbCharacters.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbCharacters.Size = CType(resources.GetObject("pbCharacters.Size"), System.Drawing.Size)
        Me.pbCharacters.SizeMode = CType(resources.GetObject("pbCharacters.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbCharacters.TabIndex = CType(resources.GetObject("pbCharacters.TabIndex"), Integer)
        Me.pbCharacters.TabStop = False
        Me.pbCharacters.Text = resources.GetString("pbCharacters.Text")
        Me.pbCharacters.Visible = CType(resources.GetObject("pbCharacters.Visible"), Boolean)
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
        'TabPage2
        '
        Me.TabPage2.AccessibleDescription = resources.GetString("TabPage2.AccessibleDescription")
        Me.TabPage2.AccessibleName = resources.GetString("TabPage2.AccessibleName")
        Me.TabPage2.Anchor = CType(resources.GetObject("TabPage2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage2.AutoScroll = CType(resources.GetObject("TabPage2.AutoScroll"), Boolean)
        Me.TabPage2.AutoScrollMargin = CType(resources.GetObject("TabPage2.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage2.AutoScrollMinSize = CType(resources.GetObject("TabPage2.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.BackgroundImage = CType(resources.GetObject("TabPage2.BackgroundImage"), System.Drawing.Image)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.pbWords)
        Me.TabPage2.Controls.Add(Me.butDeleteWord)
        Me.TabPage2.Controls.Add(Me.butClearWordlist)
        Me.TabPage2.Controls.Add(Me.butAddWord)
        Me.TabPage2.Controls.Add(Me.lblNumWords)
        Me.TabPage2.Controls.Add(Me.txtWord)
        Me.TabPage2.Controls.Add(Me.lblWord)
        Me.TabPage2.Controls.Add(Me.lblWordList)
        Me.TabPage2.Controls.Add(Me.lstWords)
        Me.TabPage2.Controls.Add(Me.butImportWordlist)
        Me.TabPage2.Controls.Add(Me.pbTab2ButtonRow)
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
        'Panel1
        '
        Me.Panel1.AccessibleDescription = resources.GetString("Panel1.AccessibleDescription")
        Me.Panel1.AccessibleName = resources.GetString("Panel1.AccessibleName")
        Me.Panel1.Anchor = CType(resources.GetObject("Panel1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = CType(resources.GetObject("Panel1.AutoScroll"), Boolean)
        Me.Panel1.AutoScrollMargin = CType(resources.GetObject("Panel1.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel1.AutoScrollMinSize = CType(resources.GetObject("Panel1.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Dock = CType(resources.GetObject("Panel1.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel1.Enabled = CType(resources.GetObject("Panel1.Enabled"), Boolean)
        Me.Panel1.Font = CType(resources.GetObject("Panel1.Font"), System.Drawing.Font)
        Me.Panel1.ImeMode = CType(resources.GetObject("Panel1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel1.Location = CType(resources.GetObject("Panel1.Location"), System.Drawing.Point)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = CType(resources.GetObject("Panel1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel1.Size = CType(resources.GetObject("Panel1.Size"), System.Drawing.Size)
        Me.Panel1.TabIndex = CType(resources.GetObject("Panel1.TabIndex"), Integer)
        Me.Panel1.Text = resources.GetString("Panel1.Text")
        Me.Panel1.Visible = CType(resources.GetObject("Panel1.Visible"), Boolean)
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = resources.GetString("Label6.AccessibleDescription")
        Me.Label6.AccessibleName = resources.GetString("Label6.AccessibleName")
        Me.Label6.Anchor = CType(resources.GetObject("Label6.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = CType(resources.GetObject("Label6.AutoSize"), Boolean)
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Dock = CType(resources.GetObject("Label6.Dock"), System.Windows.Forms.DockStyle)
        Me.Label6.Enabled = CType(resources.GetObject("Label6.Enabled"), Boolean)
        Me.Label6.Font = CType(resources.GetObject("Label6.Font"), System.Drawing.Font)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.ImageAlign = CType(resources.GetObject("Label6.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label6.ImageIndex = CType(resources.GetObject("Label6.ImageIndex"), Integer)
        Me.Label6.ImeMode = CType(resources.GetObject("Label6.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.Point)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = CType(resources.GetObject("Label6.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label6.Size = CType(resources.GetObject("Label6.Size"), System.Drawing.Size)
        Me.Label6.TabIndex = CType(resources.GetObject("Label6.TabIndex"), Integer)
        Me.Label6.Text = resources.GetString("Label6.Text")
        Me.Label6.TextAlign = CType(resources.GetObject("Label6.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label6.Visible = CType(resources.GetObject("Label6.Visible"), Boolean)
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
        'Label7
        '
        Me.Label7.AccessibleDescription = resources.GetString("Label7.AccessibleDescription")
        Me.Label7.AccessibleName = resources.GetString("Label7.AccessibleName")
        Me.Label7.Anchor = CType(resources.GetObject("Label7.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = CType(resources.GetObject("Label7.AutoSize"), Boolean)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Dock = CType(resources.GetObject("Label7.Dock"), System.Windows.Forms.DockStyle)
        Me.Label7.Enabled = CType(resources.GetObject("Label7.Enabled"), Boolean)
        Me.Label7.Font = CType(resources.GetObject("Label7.Font"), System.Drawing.Font)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.Label7.Image = CType(resources.GetObject("Label7.Image"), System.Drawing.Image)
        Me.Label7.ImageAlign = CType(resources.GetObject("Label7.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label7.ImageIndex = CType(resources.GetObject("Label7.ImageIndex"), Integer)
        Me.Label7.ImeMode = CType(resources.GetObject("Label7.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.Point)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = CType(resources.GetObject("Label7.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label7.Size = CType(resources.GetObject("Label7.Size"), System.Drawing.Size)
        Me.Label7.TabIndex = CType(resources.GetObject("Label7.TabIndex"), Integer)
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = CType(resources.GetObject("Label7.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label7.Visible = CType(resources.GetObject("Label7.Visible"), Boolean)
        '
        'pbWords
        '
        Me.pbWords.AccessibleDescription = resources.GetString("pbWords.AccessibleDescription")
        Me.pbWords.AccessibleName = resources.GetString("pbWords.AccessibleName")
        Me.pbWords.Anchor = CType(resources.GetObject("pbWords.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbWords.BackgroundImage = CType(resources.GetObject("pbWords.BackgroundImage"), System.Drawing.Image)
        Me.pbWords.Dock = CType(resources.GetObject("pbWords.Dock"), System.Windows.Forms.DockStyle)
        Me.pbWords.Enabled = CType(resources.GetObject("pbWords.Enabled"), Boolean)
        Me.pbWords.Font = CType(resources.GetObject("pbWords.Font"), System.Drawing.Font)
        Me.pbWords.Image = CType(resources.GetObject("pbWords.Image"), System.Drawing.Image)
        Me.pbWords.ImeMode = CType(resources.GetObject("pbWords.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbWords.Location = CType(resources.GetObject("pbWords.Location"), System.Drawing.Point)
        Me.pbWords.Name = "pbWords"
        Me.pbWords.RightToLeft = CType(resources.GetObject("pbWords.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbWords.Size = CType(resources.GetObject("pbWords.Size"), System.Drawing.Size)
        Me.pbWords.SizeMode = CType(resources.GetObject("pbWords.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbWords.TabIndex = CType(resources.GetObject("pbWords.TabIndex"), Integer)
        Me.pbWords.TabStop = False
        Me.pbWords.Text = resources.GetString("pbWords.Text")
        Me.pbWords.Visible = CType(resources.GetObject("pbWords.Visible"), Boolean)
        '
        'butDeleteWord
        '
        Me.butDeleteWord.AccessibleDescription = resources.GetString("butDeleteWord.AccessibleDescription")
        Me.butDeleteWord.AccessibleName = resources.GetString("butDeleteWord.AccessibleName")
        Me.butDeleteWord.Anchor = CType(resources.GetObject("butDeleteWord.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butDeleteWord.BackColor = System.Drawing.SystemColors.Control
        Me.butDeleteWord.BackgroundImage = CType(resources.GetObject("butDeleteWord.BackgroundImage"), System.Drawing.Image)
        Me.butDeleteWord.Dock = CType(resources.GetObject("butDeleteWord.Dock"), System.Windows.Forms.DockStyle)
        Me.butDeleteWord.Enabled = CType(resources.GetObject("butDeleteWord.Enabled"), Boolean)
        Me.butDeleteWord.FlatStyle = CType(resources.GetObject("butDeleteWord.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butDeleteWord.Font = CType(resources.GetObject("butDeleteWord.Font"), System.Drawing.Font)
        Me.butDeleteWord.ForeColor = System.Drawing.Color.White
        Me.butDeleteWord.Image = CType(resources.GetObject("butDeleteWord.Image"), System.Drawing.Image)
        Me.butDeleteWord.ImageAlign = CType(resources.GetObject("butDeleteWord.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butDeleteWord.ImageIndex = CType(resources.GetObject("butDeleteWord.ImageIndex"), Integer)
        Me.butDeleteWord.ImeMode = CType(resources.GetObject("butDeleteWord.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butDeleteWord.Location = CType(resources.GetObject("butDeleteWord.Location"), System.Drawing.Point)
        Me.butDeleteWord.Name = "butDeleteWord"
        Me.butDeleteWord.RightToLeft = CType(resources.GetObject("butDeleteWord.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butDeleteWord.Size = CType(resources.GetObject("butDeleteWord.Size"), System.Drawing.Size)
        Me.butDeleteWord.TabIndex = CType(resources.GetObject("butDeleteWord.TabIndex"), Integer)
        Me.butDeleteWord.Text = resources.GetString("butDeleteWord.Text")
        Me.butDeleteWord.TextAlign = CType(resources.GetObject("butDeleteWord.TextAlign"), System.Drawing.ContentAlignment)
        Me.butDeleteWord.Visible = CType(resources.GetObject("butDeleteWord.Visible"), Boolean)
        '
        'butClearWordlist
        '
        Me.butClearWordlist.AccessibleDescription = resources.GetString("butClearWordlist.AccessibleDescription")
        Me.butClearWordlist.AccessibleName = resources.GetString("butClearWordlist.AccessibleName")
        Me.butClearWordlist.Anchor = CType(resources.GetObject("butClearWordlist.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butClearWordlist.BackColor = System.Drawing.SystemColors.Control
        Me.butClearWordlist.BackgroundImage = CType(resources.GetObject("butClearWordlist.BackgroundImage"), System.Drawing.Image)
        Me.butClearWordlist.Dock = CType(resources.GetObject("butClearWordlist.Dock"), System.Windows.Forms.DockStyle)
        Me.butClearWordlist.Enabled = CType(resources.GetObject("butClearWordlist.Enabled"), Boolean)
        Me.butClearWordlist.FlatStyle = CType(resources.GetObject("butClearWordlist.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butClearWordlist.Font = CType(resources.GetObject("butClearWordlist.Font"), System.Drawing.Font)
        Me.butClearWordlist.ForeColor = System.Drawing.Color.White
        Me.butClearWordlist.Image = CType(resources.GetObject("butClearWordlist.Image"), System.Drawing.Image)
        Me.butClearWordlist.ImageAlign = CType(resources.GetObject("butClearWordlist.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butClearWordlist.ImageIndex = CType(resources.GetObject("butClearWordlist.ImageIndex"), Integer)
        Me.butClearWordlist.ImeMode = CType(resources.GetObject("butClearWordlist.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butClearWordlist.Location = CType(resources.GetObject("butClearWordlist.Location"), System.Drawing.Point)
        Me.butClearWordlist.Name = "butClearWordlist"
        Me.butClearWordlist.RightToLeft = CType(resources.GetObject("butClearWordlist.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butClearWordlist.Size = CType(resources.GetObject("butClearWordlist.Size"), System.Drawing.Size)
        Me.butClearWordlist.TabIndex = CType(resources.GetObject("butClearWordlist.TabIndex"), Integer)
        Me.butClearWordlist.Text = resources.GetString("butClearWordlist.Text")
        Me.butClearWordlist.TextAlign = CType(resources.GetObject("butClearWordlist.TextAlign"), System.Drawing.ContentAlignment)
        Me.butClearWordlist.Visible = CType(resources.GetObject("butClearWordlist.Visible"), Boolean)
        '
        'butAddWord
        '
        Me.butAddWord.AccessibleDescription = resources.GetString("butAddWord.AccessibleDescription")
        Me.butAddWord.AccessibleName = resources.GetString("butAddWord.AccessibleName")
        Me.butAddWord.Anchor = CType(resources.GetObject("butAddWord.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butAddWord.BackColor = System.Drawing.SystemColors.Control
        Me.butAddWord.BackgroundImage = CType(resources.GetObject("butAddWord.BackgroundImage"), System.Drawing.Image)
        Me.butAddWord.Dock = CType(resources.GetObject("butAddWord.Dock"), System.Windows.Forms.DockStyle)
        Me.butAddWord.Enabled = CType(resources.GetObject("butAddWord.Enabled"), Boolean)
        Me.butAddWord.FlatStyle = CType(resources.GetObject("butAddWord.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butAddWord.Font = CType(resources.GetObject("butAddWord.Font"), System.Drawing.Font)
        Me.butAddWord.ForeColor = System.Drawing.Color.White
        Me.butAddWord.Image = CType(resources.GetObject("butAddWord.Image"), System.Drawing.Image)
        Me.butAddWord.ImageAlign = CType(resources.GetObject("butAddWord.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butAddWord.ImageIndex = CType(resources.GetObject("butAddWord.ImageIndex"), Integer)
        Me.butAddWord.ImeMode = CType(resources.GetObject("butAddWord.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butAddWord.Location = CType(resources.GetObject("butAddWord.Location"), System.Drawing.Point)
        Me.butAddWord.Name = "butAddWord"
        Me.butAddWord.RightToLeft = CType(resources.GetObject("butAddWord.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butAddWord.Size = CType(resources.GetObject("butAddWord.Size"), System.Drawing.Size)
        Me.butAddWord.TabIndex = CType(resources.GetObject("butAddWord.TabIndex"), Integer)
        Me.butAddWord.Text = resources.GetString("butAddWord.Text")
        Me.butAddWord.TextAlign = CType(resources.GetObject("butAddWord.TextAlign"), System.Drawing.ContentAlignment)
        Me.butAddWord.Visible = CType(resources.GetObject("butAddWord.Visible"), Boolean)
        '
        'lblNumWords
        '
        Me.lblNumWords.AccessibleDescription = resources.GetString("lblNumWords.AccessibleDescription")
        Me.lblNumWords.AccessibleName = resources.GetString("lblNumWords.AccessibleName")
        Me.lblNumWords.Anchor = CType(resources.GetObject("lblNumWords.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNumWords.AutoSize = CType(resources.GetObject("lblNumWords.AutoSize"), Boolean)
        Me.lblNumWords.BackColor = System.Drawing.Color.Transparent
        Me.lblNumWords.Dock = CType(resources.GetObject("lblNumWords.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNumWords.Enabled = CType(resources.GetObject("lblNumWords.Enabled"), Boolean)
        Me.lblNumWords.Font = CType(resources.GetObject("lblNumWords.Font"), System.Drawing.Font)
        Me.lblNumWords.ForeColor = System.Drawing.Color.Black
        Me.lblNumWords.Image = CType(resources.GetObject("lblNumWords.Image"), System.Drawing.Image)
        Me.lblNumWords.ImageAlign = CType(resources.GetObject("lblNumWords.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNumWords.ImageIndex = CType(resources.GetObject("lblNumWords.ImageIndex"), Integer)
        Me.lblNumWords.ImeMode = CType(resources.GetObject("lblNumWords.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNumWords.Location = CType(resources.GetObject("lblNumWords.Location"), System.Drawing.Point)
        Me.lblNumWords.Name = "lblNumWords"
        Me.lblNumWords.RightToLeft = CType(resources.GetObject("lblNumWords.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNumWords.Size = CType(resources.GetObject("lblNumWords.Size"), System.Drawing.Size)
        Me.lblNumWords.TabIndex = CType(resources.GetObject("lblNumWords.TabIndex"), Integer)
        Me.lblNumWords.Text = resources.GetString("lblNumWords.Text")
        Me.lblNumWords.TextAlign = CType(resources.GetObject("lblNumWords.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNumWords.Visible = CType(resources.GetObject("lblNumWords.Visible"), Boolean)
        '
        'txtWord
        '
        Me.txtWord.AccessibleDescription = resources.GetString("txtWord.AccessibleDescription")
        Me.txtWord.AccessibleName = resources.GetString("txtWord.AccessibleName")
        Me.txtWord.Anchor = CType(resources.GetObject("txtWord.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtWord.AutoSize = CType(resources.GetObject("txtWord.AutoSize"), Boolean)
        Me.txtWord.BackColor = System.Drawing.Color.White
        Me.txtWord.BackgroundImage = CType(resources.GetObject("txtWord.BackgroundImage"), System.Drawing.Image)
        Me.txtWord.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWord.Dock = CType(resources.GetObject("txtWord.Dock"), System.Windows.Forms.DockStyle)
        Me.txtWord.Enabled = CType(resources.GetObject("txtWord.Enabled"), Boolean)
        Me.txtWord.Font = CType(resources.GetObject("txtWord.Font"), System.Drawing.Font)
        Me.txtWord.ForeColor = System.Drawing.Color.Black
        Me.txtWord.ImeMode = CType(resources.GetObject("txtWord.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtWord.Location = CType(resources.GetObject("txtWord.Location"), System.Drawing.Point)
        Me.txtWord.MaxLength = CType(resources.GetObject("txtWord.MaxLength"), Integer)
        Me.txtWord.Multiline = CType(resources.GetObject("txtWord.Multiline"), Boolean)
        Me.txtWord.Name = "txtWord"
        Me.txtWord.PasswordChar = CType(resources.GetObject("txtWord.PasswordChar"), Char)
        Me.txtWord.RightToLeft = CType(resources.GetObject("txtWord.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtWord.ScrollBars = CType(resources.GetObject("txtWord.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtWord.Size = CType(resources.GetObject("txtWord.Size"), System.Drawing.Size)
        Me.txtWord.TabIndex = CType(resources.GetObject("txtWord.TabIndex"), Integer)
        Me.txtWord.Text = resources.GetString("txtWord.Text")
        Me.txtWord.TextAlign = CType(resources.GetObject("txtWord.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtWord.Visible = CType(resources.GetObject("txtWord.Visible"), Boolean)
        Me.txtWord.WordWrap = CType(resources.GetObject("txtWord.WordWrap"), Boolean)
        '
        'lblWord
        '
        Me.lblWord.AccessibleDescription = resources.GetString("lblWord.AccessibleDescription")
        Me.lblWord.AccessibleName = resources.GetString("lblWord.AccessibleName")
        Me.lblWord.Anchor = CType(resources.GetObject("lblWord.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblWord.AutoSize = CType(resources.GetObject("lblWord.AutoSize"), Boolean)
        Me.lblWord.BackColor = System.Drawing.Color.Transparent
        Me.lblWord.Dock = CType(resources.GetObject("lblWord.Dock"), System.Windows.Forms.DockStyle)
        Me.lblWord.Enabled = CType(resources.GetObject("lblWord.Enabled"), Boolean)
        Me.lblWord.Font = CType(resources.GetObject("lblWord.Font"), System.Drawing.Font)
        Me.lblWord.ForeColor = System.Drawing.Color.Black
        Me.lblWord.Image = CType(resources.GetObject("lblWord.Image"), System.Drawing.Image)
        Me.lblWord.ImageAlign = CType(resources.GetObject("lblWord.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblWord.ImageIndex = CType(resources.GetObject("lblWord.ImageIndex"), Integer)
        Me.lblWord.ImeMode = CType(resources.GetObject("lblWord.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblWord.Location = CType(resources.GetObject("lblWord.Location"), System.Drawing.Point)
        Me.lblWord.Name = "lblWord"
        Me.lblWord.RightToLeft = CType(resources.GetObject("lblWord.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblWord.Size = CType(resources.GetObject("lblWord.Size"), System.Drawing.Size)
        Me.lblWord.TabIndex = CType(resources.GetObject("lblWord.TabIndex"), Integer)
        Me.lblWord.Text = resources.GetString("lblWord.Text")
        Me.lblWord.TextAlign = CType(resources.GetObject("lblWord.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblWord.Visible = CType(resources.GetObject("lblWord.Visible"), Boolean)
        '
        'lblWordList
        '
        Me.lblWordList.AccessibleDescription = resources.GetString("lblWordList.AccessibleDescription")
        Me.lblWordList.AccessibleName = resources.GetString("lblWordList.AccessibleName")
        Me.lblWordList.Anchor = CType(resources.GetObject("lblWordList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblWordList.AutoSize = CType(resources.GetObject("lblWordList.AutoSize"), Boolean)
        Me.lblWordList.BackColor = System.Drawing.Color.Transparent
        Me.lblWordList.Dock = CType(resources.GetObject("lblWordList.Dock"), System.Windows.Forms.DockStyle)
        Me.lblWordList.Enabled = CType(resources.GetObject("lblWordList.Enabled"), Boolean)
        Me.lblWordList.Font = CType(resources.GetObject("lblWordList.Font"), System.Drawing.Font)
        Me.lblWordList.ForeColor = System.Drawing.Color.Black
        Me.lblWordList.Image = CType(resources.GetObject("lblWordList.Image"), System.Drawing.Image)
        Me.lblWordList.ImageAlign = CType(resources.GetObject("lblWordList.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblWordList.ImageIndex = CType(resources.GetObject("lblWordList.ImageIndex"), Integer)
        Me.lblWordList.ImeMode = CType(resources.GetObject("lblWordList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblWordList.Location = CType(resources.GetObject("lblWordList.Location"), System.Drawing.Point)
        Me.lblWordList.Name = "lblWordList"
        Me.lblWordList.RightToLeft = CType(resources.GetObject("lblWordList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblWordList.Size = CType(resources.GetObject("lblWordList.Size"), System.Drawing.Size)
        Me.lblWordList.TabIndex = CType(resources.GetObject("lblWordList.TabIndex"), Integer)
        Me.lblWordList.Text = resources.GetString("lblWordList.Text")
        Me.lblWordList.TextAlign = CType(resources.GetObject("lblWordList.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblWordList.Visible = CType(resources.GetObject("lblWordList.Visible"), Boolean)
        '
        'lstWords
        '
        Me.lstWords.AccessibleDescription = resources.GetString("lstWords.AccessibleDescription")
        Me.lstWords.AccessibleName = resources.GetString("lstWords.AccessibleName")
        Me.lstWords.Anchor = CType(resources.GetObject("lstWords.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstWords.BackColor = System.Drawing.Color.White
        Me.lstWords.BackgroundImage = CType(resources.GetObject("lstWords.BackgroundImage"), System.Drawing.Image)
        Me.lstWords.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstWords.ColumnWidth = CType(resources.GetObject("lstWords.ColumnWidth"), Integer)
        Me.lstWords.Dock = CType(resources.GetObject("lstWords.Dock"), System.Windows.Forms.DockStyle)
        Me.lstWords.Enabled = CType(resources.GetObject("lstWords.Enabled"), Boolean)
        Me.lstWords.Font = CType(resources.GetObject("lstWords.Font"), System.Drawing.Font)
        Me.lstWords.ForeColor = System.Drawing.Color.Black
        Me.lstWords.HorizontalExtent = CType(resources.GetObject("lstWords.HorizontalExtent"), Integer)
        Me.lstWords.HorizontalScrollbar = CType(resources.GetObject("lstWords.HorizontalScrollbar"), Boolean)
        Me.lstWords.ImeMode = CType(resources.GetObject("lstWords.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstWords.IntegralHeight = CType(resources.GetObject("lstWords.IntegralHeight"), Boolean)
        Me.lstWords.ItemHeight = CType(resources.GetObject("lstWords.ItemHeight"), Integer)
        Me.lstWords.Location = CType(resources.GetObject("lstWords.Location"), System.Drawing.Point)
        Me.lstWords.Name = "lstWords"
        Me.lstWords.RightToLeft = CType(resources.GetObject("lstWords.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstWords.ScrollAlwaysVisible = CType(resources.GetObject("lstWords.ScrollAlwaysVisible"), Boolean)
        Me.lstWords.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lstWords.Size = CType(resources.GetObject("lstWords.Size"), System.Drawing.Size)
        Me.lstWords.TabIndex = CType(resources.GetObject("lstWords.TabIndex"), Integer)
        Me.lstWords.Visible = CType(resources.GetObject("lstWords.Visible"), Boolean)
        '
        'butImportWordlist
        '
        Me.butImportWordlist.AccessibleDescription = resources.GetString("butImportWordlist.AccessibleDescription")
        Me.butImportWordlist.AccessibleName = resources.GetString("butImportWordlist.AccessibleName")
        Me.butImportWordlist.Anchor = CType(resources.GetObject("butImportWordlist.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butImportWordlist.BackColor = System.Drawing.SystemColors.Control
        Me.butImportWordlist.BackgroundImage = CType(resources.GetObject("butImportWordlist.BackgroundImage"), System.Drawing.Image)
        Me.butImportWordlist.Dock = CType(resources.GetObject("butImportWordlist.Dock"), System.Windows.Forms.DockStyle)
        Me.butImportWordlist.Enabled = CType(resources.GetObject("butImportWordlist.Enabled"), Boolean)
        Me.butImportWordlist.FlatStyle = CType(resources.GetObject("butImportWordlist.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butImportWordlist.Font = CType(resources.GetObject("butImportWordlist.Font"), System.Drawing.Font)
        Me.butImportWordlist.ForeColor = System.Drawing.Color.White
        Me.butImportWordlist.Image = CType(resources.GetObject("butImportWordlist.Image"), System.Drawing.Image)
        Me.butImportWordlist.ImageAlign = CType(resources.GetObject("butImportWordlist.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butImportWordlist.ImageIndex = CType(resources.GetObject("butImportWordlist.ImageIndex"), Integer)
        Me.butImportWordlist.ImeMode = CType(resources.GetObject("butImportWordlist.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butImportWordlist.Location = CType(resources.GetObject("butImportWordlist.Location"), System.Drawing.Point)
        Me.butImportWordlist.Name = "butImportWordlist"
        Me.butImportWordlist.RightToLeft = CType(resources.GetObject("butImportWordlist.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butImportWordlist.Size = CType(resources.GetObject("butImportWordlist.Size"), System.Drawing.Size)
        Me.butImportWordlist.TabIndex = CType(resources.GetObject("butImportWordlist.TabIndex"), Integer)
        Me.butImportWordlist.Text = resources.GetString("butImportWordlist.Text")
        Me.butImportWordlist.TextAlign = CType(resources.GetObject("butImportWordlist.TextAlign"), System.Drawing.ContentAlignment)
        Me.butImportWordlist.Visible = CType(resources.GetObject("butImportWordlist.Visible"), Boolean)
        '
        'pbTab2ButtonRow
        '
        Me.pbTab2ButtonRow.AccessibleDescription = resources.GetString("pbTab2ButtonRow.AccessibleDescription")
        Me.pbTab2ButtonRow.AccessibleName = resources.GetString("pbTab2ButtonRow.AccessibleName")
        Me.pbTab2ButtonRow.Anchor = CType(resources.GetObject("pbTab2ButtonRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbTab2ButtonRow.BackColor = System.Drawing.SystemColors.Control
        Me.pbTab2ButtonRow.BackgroundImage = CType(resources.GetObject("pbTab2ButtonRow.BackgroundImage"), System.Drawing.Image)
        Me.pbTab2ButtonRow.Dock = CType(resources.GetObject("pbTab2ButtonRow.Dock"), System.Windows.Forms.DockStyle)
        Me.pbTab2ButtonRow.Enabled = CType(resources.GetObject("pbTab2ButtonRow.Enabled"), Boolean)
        Me.pbTab2ButtonRow.Font = CType(resources.GetObject("pbTab2ButtonRow.Font"), System.Drawing.Font)
        Me.pbTab2ButtonRow.Image = CType(resources.GetObject("pbTab2ButtonRow.Image"), System.Drawing.Image)
        Me.pbTab2ButtonRow.ImeMode = CType(resources.GetObject("pbTab2ButtonRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbTab2ButtonRow.Location = CType(resources.GetObject("pbTab2ButtonRow.Location"), System.Drawing.Point)
        Me.pbTab2ButtonRow.Name = "pbTab2ButtonRow"
        Me.pbTab2ButtonRow.RightToLeft = CType(resources.GetObject("pbTab2ButtonRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbTab2ButtonRow.Size = CType(resources.GetObject("pbTab2ButtonRow.Size"), System.Drawing.Size)
        Me.pbTab2ButtonRow.SizeMode = CType(resources.GetObject("pbTab2ButtonRow.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbTab2ButtonRow.TabIndex = CType(resources.GetObject("pbTab2ButtonRow.TabIndex"), Integer)
        Me.pbTab2ButtonRow.TabStop = False
        Me.pbTab2ButtonRow.Text = resources.GetString("pbTab2ButtonRow.Text")
        Me.pbTab2ButtonRow.Visible = CType(resources.GetObject("pbTab2ButtonRow.Visible"), Boolean)
        '
        'butCancel
        '
        Me.butCancel.AccessibleDescription = resources.GetString("butCancel.AccessibleDescription")
        Me.butCancel.AccessibleName = resources.GetString("butCancel.AccessibleName")
        Me.butCancel.Anchor = CType(resources.GetObject("butCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butCancel.BackgroundImage = CType(resources.GetObject("butCancel.BackgroundImage"), System.Drawing.Image)
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.Dock = CType(resources.GetObject("butCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.butCancel.Enabled = CType(resources.GetObject("butCancel.Enabled"), Boolean)
        Me.butCancel.FlatStyle = CType(resources.GetObject("butCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butCancel.Font = CType(resources.GetObject("butCancel.Font"), System.Drawing.Font)
        Me.butCancel.ForeColor = System.Drawing.Color.Black
        Me.butCancel.Image = CType(resources.GetObject("butCancel.Image"), System.Drawing.Image)
        Me.butCancel.ImageAlign = CType(resources.GetObject("butCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butCancel.ImageIndex = CType(resources.GetObject("butCancel.ImageIndex"), Integer)
        Me.butCancel.ImeMode = CType(resources.GetObject("butCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butCancel.Location = CType(resources.GetObject("butCancel.Location"), System.Drawing.Point)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.RightToLeft = CType(resources.GetObject("butCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butCancel.Size = CType(resources.GetObject("butCancel.Size"), System.Drawing.Size)
        Me.butCancel.TabIndex = CType(resources.GetObject("butCancel.TabIndex"), Integer)
        Me.butCancel.Text = resources.GetString("butCancel.Text")
        Me.butCancel.TextAlign = CType(resources.GetObject("butCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.butCancel.Visible = CType(resources.GetObject("butCancel.Visible"), Boolean)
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
        'AdvancedPolicies
        '
        Me.AcceptButton = Me.butOk
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.butCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.lblTitlePadding)
        Me.Controls.Add(Me.pbLeft)
        Me.Controls.Add(Me.panTitle)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.tbMain)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.pbButtonRow)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "AdvancedPolicies"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.tbMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.panAddFields.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.panTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
