Partial Public Class TemplateDesigner

    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TemplateDesigner))
        '
        'butAdvanced
        '
        Me.butAdvanced.Dock = CType(resources.GetObject("butAdvanced.Dock"), System.Windows.Forms.DockStyle)
        Me.butAdvanced.Enabled = CType(resources.GetObject("butAdvanced.Enabled"), Boolean)
        Me.butAdvanced.FlatStyle = CType(resources.GetObject("butAdvanced.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butAdvanced.Font = CType(resources.GetObject("butAdvanced.Font"), System.Drawing.Font)
        Me.butAdvanced.ForeColor = System.Drawing.Color.White
        Me.butAdvanced.Image = CType(resources.GetObject("butAdvanced.Image"), System.Drawing.Image)
        Me.butAdvanced.ImageAlign = CType(resources.GetObject("butAdvanced.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butAdvanced.ImageIndex = CType(resources.GetObject("butAdvanced.ImageIndex"), Integer)
        Me.butAdvanced.ImeMode = CType(resources.GetObject("butAdvanced.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butAdvanced.Location = CType(resources.GetObject("butAdvanced.Location"), System.Drawing.Point)
        Me.butAdvanced.Name = "butAdvanced"
        Me.butAdvanced.RightToLeft = CType(resources.GetObject("butAdvanced.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butAdvanced.Size = CType(resources.GetObject("butAdvanced.Size"), System.Drawing.Size)
        Me.butAdvanced.TabIndex = CType(resources.GetObject("butAdvanced.TabIndex"), Integer)
        Me.butAdvanced.Text = resources.GetString("butAdvanced.Text")
        Me.butAdvanced.TextAlign = CType(resources.GetObject("butAdvanced.TextAlign"), System.Drawing.ContentAlignment)
        Me.butAdvanced.Visible = CType(resources.GetObject("butAdvanced.Visible"), Boolean)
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
        'cboPolicyType
        '
        Me.cboPolicyType.AccessibleDescription = resources.GetString("cboPolicyType.AccessibleDescription")
        Me.cboPolicyType.AccessibleName = resources.GetString("cboPolicyType.AccessibleName")
        Me.cboPolicyType.Anchor = CType(resources.GetObject("cboPolicyType.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboPolicyType.BackgroundImage = CType(resources.GetObject("cboPolicyType.BackgroundImage"), System.Drawing.Image)
        Me.cboPolicyType.Dock = CType(resources.GetObject("cboPolicyType.Dock"), System.Windows.Forms.DockStyle)
        Me.cboPolicyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPolicyType.Enabled = CType(resources.GetObject("cboPolicyType.Enabled"), Boolean)
        Me.cboPolicyType.Font = CType(resources.GetObject("cboPolicyType.Font"), System.Drawing.Font)
        Me.cboPolicyType.ImeMode = CType(resources.GetObject("cboPolicyType.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboPolicyType.IntegralHeight = CType(resources.GetObject("cboPolicyType.IntegralHeight"), Boolean)
        Me.cboPolicyType.ItemHeight = CType(resources.GetObject("cboPolicyType.ItemHeight"), Integer)
        Me.cboPolicyType.Items.AddRange(New Object() {resources.GetString("cboPolicyType.Items"), resources.GetString("cboPolicyType.Items1"), resources.GetString("cboPolicyType.Items2"), resources.GetString("cboPolicyType.Items3"), resources.GetString("cboPolicyType.Items4"), resources.GetString("cboPolicyType.Items5"), resources.GetString("cboPolicyType.Items6"), resources.GetString("cboPolicyType.Items7")})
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
        'panCreatePolicies
        '
        Me.panCreatePolicies.AccessibleDescription = resources.GetString("panCreatePolicies.AccessibleDescription")
        Me.panCreatePolicies.AccessibleName = resources.GetString("panCreatePolicies.AccessibleName")
        Me.panCreatePolicies.Anchor = CType(resources.GetObject("panCreatePolicies.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panCreatePolicies.AutoScroll = CType(resources.GetObject("panCreatePolicies.AutoScroll"), Boolean)
        Me.panCreatePolicies.AutoScrollMargin = CType(resources.GetObject("panCreatePolicies.AutoScrollMargin"), System.Drawing.Size)
        Me.panCreatePolicies.AutoScrollMinSize = CType(resources.GetObject("panCreatePolicies.AutoScrollMinSize"), System.Drawing.Size)
        Me.panCreatePolicies.BackColor = System.Drawing.Color.FromArgb(CType(214, Byte), CType(223, Byte), CType(247, Byte))
        Me.panCreatePolicies.BackgroundImage = CType(resources.GetObject("panCreatePolicies.BackgroundImage"), System.Drawing.Image)
        Me.panCreatePolicies.Controls.Add(Me.PictureBox5)
        Me.panCreatePolicies.Controls.Add(Me.Label13)
        Me.panCreatePolicies.Controls.Add(Me.lblHelp4)
        Me.panCreatePolicies.Dock = CType(resources.GetObject("panCreatePolicies.Dock"), System.Windows.Forms.DockStyle)
        Me.panCreatePolicies.Enabled = CType(resources.GetObject("panCreatePolicies.Enabled"), Boolean)
        Me.panCreatePolicies.Font = CType(resources.GetObject("panCreatePolicies.Font"), System.Drawing.Font)
        Me.panCreatePolicies.ImeMode = CType(resources.GetObject("panCreatePolicies.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panCreatePolicies.Location = CType(resources.GetObject("panCreatePolicies.Location"), System.Drawing.Point)
        Me.panCreatePolicies.Name = "panCreatePolicies"
        Me.panCreatePolicies.RightToLeft = CType(resources.GetObject("panCreatePolicies.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panCreatePolicies.Size = CType(resources.GetObject("panCreatePolicies.Size"), System.Drawing.Size)
        Me.panCreatePolicies.TabIndex = CType(resources.GetObject("panCreatePolicies.TabIndex"), Integer)
        Me.panCreatePolicies.Text = resources.GetString("panCreatePolicies.Text")
        Me.panCreatePolicies.Visible = CType(resources.GetObject("panCreatePolicies.Visible"), Boolean)
        '
        'PictureBox5
        '
        Me.PictureBox5.AccessibleDescription = resources.GetString("PictureBox5.AccessibleDescription")
        Me.PictureBox5.AccessibleName = resources.GetString("PictureBox5.AccessibleName")
        Me.PictureBox5.Anchor = CType(resources.GetObject("PictureBox5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.BackColor = System.Drawing.Color.White
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.Dock = CType(resources.GetObject("PictureBox5.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox5.Enabled = CType(resources.GetObject("PictureBox5.Enabled"), Boolean)
        Me.PictureBox5.Font = CType(resources.GetObject("PictureBox5.Font"), System.Drawing.Font)
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.ImeMode = CType(resources.GetObject("PictureBox5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox5.Location = CType(resources.GetObject("PictureBox5.Location"), System.Drawing.Point)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.RightToLeft = CType(resources.GetObject("PictureBox5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox5.Size = CType(resources.GetObject("PictureBox5.Size"), System.Drawing.Size)
        Me.PictureBox5.SizeMode = CType(resources.GetObject("PictureBox5.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox5.TabIndex = CType(resources.GetObject("PictureBox5.TabIndex"), Integer)
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Text = resources.GetString("PictureBox5.Text")
        Me.PictureBox5.Visible = CType(resources.GetObject("PictureBox5.Visible"), Boolean)
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = resources.GetString("Label13.AccessibleDescription")
        Me.Label13.AccessibleName = resources.GetString("Label13.AccessibleName")
        Me.Label13.Anchor = CType(resources.GetObject("Label13.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = CType(resources.GetObject("Label13.AutoSize"), Boolean)
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = CType(resources.GetObject("Label13.Dock"), System.Windows.Forms.DockStyle)
        Me.Label13.Enabled = CType(resources.GetObject("Label13.Enabled"), Boolean)
        Me.Label13.Font = CType(resources.GetObject("Label13.Font"), System.Drawing.Font)
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(33, Byte), CType(93, Byte), CType(198, Byte))
        Me.Label13.Image = CType(resources.GetObject("Label13.Image"), System.Drawing.Image)
        Me.Label13.ImageAlign = CType(resources.GetObject("Label13.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label13.ImageIndex = CType(resources.GetObject("Label13.ImageIndex"), Integer)
        Me.Label13.ImeMode = CType(resources.GetObject("Label13.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.Point)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = CType(resources.GetObject("Label13.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label13.Size = CType(resources.GetObject("Label13.Size"), System.Drawing.Size)
        Me.Label13.TabIndex = CType(resources.GetObject("Label13.TabIndex"), Integer)
        Me.Label13.Text = resources.GetString("Label13.Text")
        Me.Label13.TextAlign = CType(resources.GetObject("Label13.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label13.Visible = CType(resources.GetObject("Label13.Visible"), Boolean)
        '
        'lblHelp4
        '
        Me.lblHelp4.AccessibleDescription = resources.GetString("lblHelp4.AccessibleDescription")
        Me.lblHelp4.AccessibleName = resources.GetString("lblHelp4.AccessibleName")
        Me.lblHelp4.Anchor = CType(resources.GetObject("lblHelp4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblHelp4.AutoSize = CType(resources.GetObject("lblHelp4.AutoSize"), Boolean)
        Me.lblHelp4.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp4.Dock = CType(resources.GetObject("lblHelp4.Dock"), System.Windows.Forms.DockStyle)
        Me.lblHelp4.Enabled = CType(resources.GetObject("lblHelp4.Enabled"), Boolean)
        Me.lblHelp4.Font = CType(resources.GetObject("lblHelp4.Font"), System.Drawing.Font)
        Me.lblHelp4.ForeColor = System.Drawing.Color.FromArgb(CType(33, Byte), CType(93, Byte), CType(198, Byte))
        Me.lblHelp4.Image = CType(resources.GetObject("lblHelp4.Image"), System.Drawing.Image)
        Me.lblHelp4.ImageAlign = CType(resources.GetObject("lblHelp4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblHelp4.ImageIndex = CType(resources.GetObject("lblHelp4.ImageIndex"), Integer)
        Me.lblHelp4.ImeMode = CType(resources.GetObject("lblHelp4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblHelp4.Location = CType(resources.GetObject("lblHelp4.Location"), System.Drawing.Point)
        Me.lblHelp4.Name = "lblHelp4"
        Me.lblHelp4.RightToLeft = CType(resources.GetObject("lblHelp4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblHelp4.Size = CType(resources.GetObject("lblHelp4.Size"), System.Drawing.Size)
        Me.lblHelp4.TabIndex = CType(resources.GetObject("lblHelp4.TabIndex"), Integer)
        Me.lblHelp4.Text = resources.GetString("lblHelp4.Text")
        Me.lblHelp4.TextAlign = CType(resources.GetObject("lblHelp4.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblHelp4.Visible = CType(resources.GetObject("lblHelp4.Visible"), Boolean)
        '
        'pbPolicies
        '
        Me.pbPolicies.AccessibleDescription = resources.GetString("pbPolicies.AccessibleDescription")
        Me.pbPolicies.AccessibleName = resources.GetString("pbPolicies.AccessibleName")
        Me.pbPolicies.Anchor = CType(resources.GetObject("pbPolicies.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbPolicies.BackgroundImage = CType(resources.GetObject("pbPolicies.BackgroundImage"), System.Drawing.Image)
        Me.pbPolicies.Dock = CType(resources.GetObject("pbPolicies.Dock"), System.Windows.Forms.DockStyle)
        Me.pbPolicies.Enabled = CType(resources.GetObject("pbPolicies.Enabled"), Boolean)
        Me.pbPolicies.Font = CType(resources.GetObject("pbPolicies.Font"), System.Drawing.Font)
        Me.pbPolicies.Image = CType(resources.GetObject("pbPolicies.Image"), System.Drawing.Image)
        Me.pbPolicies.ImeMode = CType(resources.GetObject("pbPolicies.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbPolicies.Location = CType(resources.GetObject("pbPolicies.Location"), System.Drawing.Point)
        Me.pbPolicies.Name = "pbPolicies"
        Me.pbPolicies.RightToLeft = CType(resources.GetObject("pbPolicies.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbPolicies.Size = CType(resources.GetObject("pbPolicies.Size"), System.Drawing.Size)
        Me.pbPolicies.SizeMode = CType(resources.GetObject("pbPolicies.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbPolicies.TabIndex = CType(resources.GetObject("pbPolicies.TabIndex"), Integer)
        Me.pbPolicies.TabStop = False
        Me.pbPolicies.Text = resources.GetString("pbPolicies.Text")
        Me.pbPolicies.Visible = CType(resources.GetObject("pbPolicies.Visible"), Boolean)
        '
        'pbTab4ButtonRow
        '
        Me.pbTab4ButtonRow.AccessibleDescription = resources.GetString("pbTab4ButtonRow.AccessibleDescription")
        Me.pbTab4ButtonRow.AccessibleName = resources.GetString("pbTab4ButtonRow.AccessibleName")
        Me.pbTab4ButtonRow.Anchor = CType(resources.GetObject("pbTab4ButtonRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbTab4ButtonRow.BackColor = System.Drawing.SystemColors.Control
        Me.pbTab4ButtonRow.BackgroundImage = CType(resources.GetObject("pbTab4ButtonRow.BackgroundImage"), System.Drawing.Image)
        Me.pbTab4ButtonRow.Dock = CType(resources.GetObject("pbTab4ButtonRow.Dock"), System.Windows.Forms.DockStyle)
        Me.pbTab4ButtonRow.Enabled = CType(resources.GetObject("pbTab4ButtonRow.Enabled"), Boolean)
        Me.pbTab4ButtonRow.Font = CType(resources.GetObject("pbTab4ButtonRow.Font"), System.Drawing.Font)
        Me.pbTab4ButtonRow.Image = CType(resources.GetObject("pbTab4ButtonRow.Image"), System.Drawing.Image)
        Me.pbTab4ButtonRow.ImeMode = CType(resources.GetObject("pbTab4ButtonRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbTab4ButtonRow.Location = CType(resources.GetObject("pbTab4ButtonRow.Location"), System.Drawing.Point)
        Me.pbTab4ButtonRow.Name = "pbTab4ButtonRow"
        Me.pbTab4ButtonRow.RightToLeft = CType(resources.GetObject("pbTab4ButtonRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbTab4ButtonRow.Size = CType(resources.GetObject("pbTab4ButtonRow.Size"), System.Drawing.Size)
        Me.pbTab4ButtonRow.SizeMode = CType(resources.GetObject("pbTab4ButtonRow.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbTab4ButtonRow.TabIndex = CType(resources.GetObject("pbTab4ButtonRow.TabIndex"), Integer)
        Me.pbTab4ButtonRow.TabStop = False
        Me.pbTab4ButtonRow.Text = resources.GetString("pbTab4ButtonRow.Text")
        Me.pbTab4ButtonRow.Visible = CType(resources.GetObject("pbTab4ButtonRow.Visible"), Boolean)
        '
        'TabPage5
        '
        Me.TabPage5.AccessibleDescription = resources.GetString("TabPage5.AccessibleDescription")
        Me.TabPage5.AccessibleName = resources.GetString("TabPage5.AccessibleName")
        Me.TabPage5.Anchor = CType(resources.GetObject("TabPage5.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TabPage5.AutoScroll = CType(resources.GetObject("TabPage5.AutoScroll"), Boolean)
        Me.TabPage5.AutoScrollMargin = CType(resources.GetObject("TabPage5.AutoScrollMargin"), System.Drawing.Size)
        Me.TabPage5.AutoScrollMinSize = CType(resources.GetObject("TabPage5.AutoScrollMinSize"), System.Drawing.Size)
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.BackgroundImage = CType(resources.GetObject("TabPage5.BackgroundImage"), System.Drawing.Image)
        Me.TabPage5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage5.Controls.Add(Me.txtLinkMacro)
        Me.TabPage5.Controls.Add(Me.lblLinkMacro)
        Me.TabPage5.Controls.Add(Me.PasswordControlDesigner)
        Me.TabPage5.Controls.Add(Me.txtFile)
        Me.TabPage5.Controls.Add(Me.lblFilename)
        Me.TabPage5.Controls.Add(Me.lblDesigner)
        Me.TabPage5.Controls.Add(Me.butTest)
        Me.TabPage5.Controls.Add(Me.butSaveAs)
        Me.TabPage5.Controls.Add(Me.pbTab5ButtonRow)
        Me.TabPage5.Controls.Add(Me.Panel1)
        Me.TabPage5.Controls.Add(Me.pbSave)
        Me.TabPage5.Dock = CType(resources.GetObject("TabPage5.Dock"), System.Windows.Forms.DockStyle)
        Me.TabPage5.Enabled = CType(resources.GetObject("TabPage5.Enabled"), Boolean)
        Me.TabPage5.Font = CType(resources.GetObject("TabPage5.Font"), System.Drawing.Font)
        Me.TabPage5.ImageIndex = CType(resources.GetObject("TabPage5.ImageIndex"), Integer)
        Me.TabPage5.ImeMode = CType(resources.GetObject("TabPage5.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TabPage5.Location = CType(resources.GetObject("TabPage5.Location"), System.Drawing.Point)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.RightToLeft = CType(resources.GetObject("TabPage5.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TabPage5.Size = CType(resources.GetObject("TabPage5.Size"), System.Drawing.Size)
        Me.TabPage5.TabIndex = CType(resources.GetObject("TabPage5.TabIndex"), Integer)
        Me.TabPage5.Text = resources.GetString("TabPage5.Text")
        Me.TabPage5.ToolTipText = resources.GetString("TabPage5.ToolTipText")
        Me.TabPage5.Visible = CType(resources.GetObject("TabPage5.Visible"), Boolean)
        '
        'txtLinkMacro
        '
        Me.txtLinkMacro.AccessibleDescription = resources.GetString("txtLinkMacro.AccessibleDescription")
        Me.txtLinkMacro.AccessibleName = resources.GetString("txtLinkMacro.AccessibleName")
        Me.txtLinkMacro.Anchor = CType(resources.GetObject("txtLinkMacro.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtLinkMacro.AutoSize = CType(resources.GetObject("txtLinkMacro.AutoSize"), Boolean)
        Me.txtLinkMacro.BackgroundImage = CType(resources.GetObject("txtLinkMacro.BackgroundImage"), System.Drawing.Image)
        Me.txtLinkMacro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLinkMacro.Dock = CType(resources.GetObject("txtLinkMacro.Dock"), System.Windows.Forms.DockStyle)
        Me.txtLinkMacro.Enabled = CType(resources.GetObject("txtLinkMacro.Enabled"), Boolean)
        Me.txtLinkMacro.Font = CType(resources.GetObject("txtLinkMacro.Font"), System.Drawing.Font)
        Me.txtLinkMacro.ImeMode = CType(resources.GetObject("txtLinkMacro.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtLinkMacro.Location = CType(resources.GetObject("txtLinkMacro.Location"), System.Drawing.Point)
        Me.txtLinkMacro.MaxLength = CType(resources.GetObject("txtLinkMacro.MaxLength"), Integer)
        Me.txtLinkMacro.Multiline = CType(resources.GetObject("txtLinkMacro.Multiline"), Boolean)
        Me.txtLinkMacro.Name = "txtLinkMacro"
        Me.txtLinkMacro.PasswordChar = CType(resources.GetObject("txtLinkMacro.PasswordChar"), Char)
        Me.txtLinkMacro.RightToLeft = CType(resources.GetObject("txtLinkMacro.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtLinkMacro.ScrollBars = CType(resources.GetObject("txtLinkMacro.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtLinkMacro.Size = CType(resources.GetObject("txtLinkMacro.Size"), System.Drawing.Size)
        Me.txtLinkMacro.TabIndex = CType(resources.GetObject("txtLinkMacro.TabIndex"), Integer)
        Me.txtLinkMacro.Text = resources.GetString("txtLinkMacro.Text")
        Me.txtLinkMacro.TextAlign = CType(resources.GetObject("txtLinkMacro.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtLinkMacro.Visible = CType(resources.GetObject("txtLinkMacro.Visible"), Boolean)
        Me.txtLinkMacro.WordWrap = CType(resources.GetObject("txtLinkMacro.WordWrap"), Boolean)
        '
        'lblLinkMacro
        '
        Me.lblLinkMacro.AccessibleDescription = resources.GetString("lblLinkMacro.AccessibleDescription")
        Me.lblLinkMacro.AccessibleName = resources.GetString("lblLinkMacro.AccessibleName")
        Me.lblLinkMacro.Anchor = CType(resources.GetObject("lblLinkMacro.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblLinkMacro.AutoSize = CType(resources.GetObject("lblLinkMacro.AutoSize"), Boolean)
        Me.lblLinkMacro.BackColor = System.Drawing.Color.Transparent
        Me.lblLinkMacro.Dock = CType(resources.GetObject("lblLinkMacro.Dock"), System.Windows.Forms.DockStyle)
        Me.lblLinkMacro.Enabled = CType(resources.GetObject("lblLinkMacro.Enabled"), Boolean)
        Me.lblLinkMacro.Font = CType(resources.GetObject("lblLinkMacro.Font"), System.Drawing.Font)
        Me.lblLinkMacro.Image = CType(resources.GetObject("lblLinkMacro.Image"), System.Drawing.Image)
        Me.lblLinkMacro.ImageAlign = CType(resources.GetObject("lblLinkMacro.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblLinkMacro.ImageIndex = CType(resources.GetObject("lblLinkMacro.ImageIndex"), Integer)
        Me.lblLinkMacro.ImeMode = CType(resources.GetObject("lblLinkMacro.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblLinkMacro.Location = CType(resources.GetObject("lblLinkMacro.Location"), System.Drawing.Point)
        Me.lblLinkMacro.Name = "lblLinkMacro"
        Me.lblLinkMacro.RightToLeft = CType(resources.GetObject("lblLinkMacro.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblLinkMacro.Size = CType(resources.GetObject("lblLinkMacro.Size"), System.Drawing.Size)
        Me.lblLinkMacro.TabIndex = CType(resources.GetObject("lblLinkMacro.TabIndex"), Integer)
        Me.lblLinkMacro.Text = resources.GetString("lblLinkMacro.Text")
        Me.lblLinkMacro.TextAlign = CType(resources.GetObject("lblLinkMacro.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblLinkMacro.Visible = CType(resources.GetObject("lblLinkMacro.Visible"), Boolean)
        '
        'PasswordControlDesigner
        '
        Me.PasswordControlDesigner.AccessibleDescription = resources.GetString("PasswordControlDesigner.AccessibleDescription")
        Me.PasswordControlDesigner.AccessibleName = resources.GetString("PasswordControlDesigner.AccessibleName")
        Me.PasswordControlDesigner.Anchor = CType(resources.GetObject("PasswordControlDesigner.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PasswordControlDesigner.AutoScroll = CType(resources.GetObject("PasswordControlDesigner.AutoScroll"), Boolean)
        Me.PasswordControlDesigner.AutoScrollMargin = CType(resources.GetObject("PasswordControlDesigner.AutoScrollMargin"), System.Drawing.Size)
        Me.PasswordControlDesigner.AutoScrollMinSize = CType(resources.GetObject("PasswordControlDesigner.AutoScrollMinSize"), System.Drawing.Size)
        Me.PasswordControlDesigner.BackColor = System.Drawing.SystemColors.Control
        Me.PasswordControlDesigner.BackgroundImage = CType(resources.GetObject("PasswordControlDesigner.BackgroundImage"), System.Drawing.Image)
        Me.PasswordControlDesigner.Cursor = System.Windows.Forms.Cursors.Default
        Me.PasswordControlDesigner.Dock = CType(resources.GetObject("PasswordControlDesigner.Dock"), System.Windows.Forms.DockStyle)
        Me.PasswordControlDesigner.Enabled = CType(resources.GetObject("PasswordControlDesigner.Enabled"), Boolean)
        Me.PasswordControlDesigner.Font = CType(resources.GetObject("PasswordControlDesigner.Font"), System.Drawing.Font)
        Me.PasswordControlDesigner.ImeMode = CType(resources.GetObject("PasswordControlDesigner.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PasswordControlDesigner.Location = CType(resources.GetObject("PasswordControlDesigner.Location"), System.Drawing.Point)
        Me.PasswordControlDesigner.Name = "PasswordControlDesigner"
        Me.PasswordControlDesigner.RightToLeft = CType(resources.GetObject("PasswordControlDesigner.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PasswordControlDesigner.Size = CType(resources.GetObject("PasswordControlDesigner.Size"), System.Drawing.Size)
        Me.PasswordControlDesigner.TabIndex = CType(resources.GetObject("PasswordControlDesigner.TabIndex"), Integer)
        Me.PasswordControlDesigner.Visible = CType(resources.GetObject("PasswordControlDesigner.Visible"), Boolean)
        '
        'txtFile
        '
        Me.txtFile.AccessibleDescription = resources.GetString("txtFile.AccessibleDescription")
        Me.txtFile.AccessibleName = resources.GetString("txtFile.AccessibleName")
        Me.txtFile.Anchor = CType(resources.GetObject("txtFile.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtFile.AutoSize = CType(resources.GetObject("txtFile.AutoSize"), Boolean)
        Me.txtFile.BackgroundImage = CType(resources.GetObject("txtFile.BackgroundImage"), System.Drawing.Image)
        Me.txtFile.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFile.Dock = CType(resources.GetObject("txtFile.Dock"), System.Windows.Forms.DockStyle)
        Me.txtFile.Enabled = CType(resources.GetObject("txtFile.Enabled"), Boolean)
        Me.txtFile.Font = CType(resources.GetObject("txtFile.Font"), System.Drawing.Font)
        Me.txtFile.ImeMode = CType(resources.GetObject("txtFile.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtFile.Location = CType(resources.GetObject("txtFile.Location"), System.Drawing.Point)
        Me.txtFile.MaxLength = CType(resources.GetObject("txtFile.MaxLength"), Integer)
        Me.txtFile.Multiline = CType(resources.GetObject("txtFile.Multiline"), Boolean)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.PasswordChar = CType(resources.GetObject("txtFile.PasswordChar"), Char)
        Me.txtFile.RightToLeft = CType(resources.GetObject("txtFile.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtFile.ScrollBars = CType(resources.GetObject("txtFile.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtFile.Size = CType(resources.GetObject("txtFile.Size"), System.Drawing.Size)
        Me.txtFile.TabIndex = CType(resources.GetObject("txtFile.TabIndex"), Integer)
        Me.txtFile.Text = resources.GetString("txtFile.Text")
        Me.txtFile.TextAlign = CType(resources.GetObject("txtFile.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtFile.Visible = CType(resources.GetObject("txtFile.Visible"), Boolean)
        Me.txtFile.WordWrap = CType(resources.GetObject("txtFile.WordWrap"), Boolean)
        '
        'lblFilename
        '
        Me.lblFilename.AccessibleDescription = resources.GetString("lblFilename.AccessibleDescription")
        Me.lblFilename.AccessibleName = resources.GetString("lblFilename.AccessibleName")
        Me.lblFilename.Anchor = CType(resources.GetObject("lblFilename.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFilename.AutoSize = CType(resources.GetObject("lblFilename.AutoSize"), Boolean)
        Me.lblFilename.BackColor = System.Drawing.Color.Transparent
        Me.lblFilename.Dock = CType(resources.GetObject("lblFilename.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFilename.Enabled = CType(resources.GetObject("lblFilename.Enabled"), Boolean)
        Me.lblFilename.Font = CType(resources.GetObject("lblFilename.Font"), System.Drawing.Font)
        Me.lblFilename.Image = CType(resources.GetObject("lblFilename.Image"), System.Drawing.Image)
        Me.lblFilename.ImageAlign = CType(resources.GetObject("lblFilename.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFilename.ImageIndex = CType(resources.GetObject("lblFilename.ImageIndex"), Integer)
        Me.lblFilename.ImeMode = CType(resources.GetObject("lblFilename.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFilename.Location = CType(resources.GetObject("lblFilename.Location"), System.Drawing.Point)
        Me.lblFilename.Name = "lblFilename"
        Me.lblFilename.RightToLeft = CType(resources.GetObject("lblFilename.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFilename.Size = CType(resources.GetObject("lblFilename.Size"), System.Drawing.Size)
        Me.lblFilename.TabIndex = CType(resources.GetObject("lblFilename.TabIndex"), Integer)
        Me.lblFilename.Text = resources.GetString("lblFilename.Text")
        Me.lblFilename.TextAlign = CType(resources.GetObject("lblFilename.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFilename.Visible = CType(resources.GetObject("lblFilename.Visible"), Boolean)
        '
        'lblDesigner
        '
        Me.lblDesigner.AccessibleDescription = resources.GetString("lblDesigner.AccessibleDescription")
        Me.lblDesigner.AccessibleName = resources.GetString("lblDesigner.AccessibleName")
        Me.lblDesigner.Anchor = CType(resources.GetObject("lblDesigner.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDesigner.AutoSize = CType(resources.GetObject("lblDesigner.AutoSize"), Boolean)
        Me.lblDesigner.BackColor = System.Drawing.Color.Transparent
        Me.lblDesigner.Dock = CType(resources.GetObject("lblDesigner.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDesigner.Enabled = CType(resources.GetObject("lblDesigner.Enabled"), Boolean)
        Me.lblDesigner.Font = CType(resources.GetObject("lblDesigner.Font"), System.Drawing.Font)
        Me.lblDesigner.Image = CType(resources.GetObject("lblDesigner.Image"), System.Drawing.Image)
        Me.lblDesigner.ImageAlign = CType(resources.GetObject("lblDesigner.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDesigner.ImageIndex = CType(resources.GetObject("lblDesigner.ImageIndex"), Integer)
        Me.lblDesigner.ImeMode = CType(resources.GetObject("lblDesigner.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDesigner.Location = CType(resources.GetObject("lblDesigner.Location"), System.Drawing.Point)
        Me.lblDesigner.Name = "lblDesigner"
        Me.lblDesigner.RightToLeft = CType(resources.GetObject("lblDesigner.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDesigner.Size = CType(resources.GetObject("lblDesigner.Size"), System.Drawing.Size)
        Me.lblDesigner.TabIndex = CType(resources.GetObject("lblDesigner.TabIndex"), Integer)
        Me.lblDesigner.Text = resources.GetString("lblDesigner.Text")
        Me.lblDesigner.TextAlign = CType(resources.GetObject("lblDesigner.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDesigner.Visible = CType(resources.GetObject("lblDesigner.Visible"), Boolean)
        '
        'butTest
        '
        Me.butTest.AccessibleDescription = resources.GetString("butTest.AccessibleDescription")
        Me.butTest.AccessibleName = resources.GetString("butTest.AccessibleName")
        Me.butTest.Anchor = CType(resources.GetObject("butTest.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butTest.BackColor = System.Drawing.SystemColors.Control
        Me.butTest.BackgroundImage = CType(resources.GetObject("butTest.BackgroundImage"), System.Drawing.Image)
        Me.butTest.Dock = CType(resources.GetObject("butTest.Dock"), System.Windows.Forms.DockStyle)
        Me.butTest.Enabled = CType(resources.GetObject("butTest.Enabled"), Boolean)
        Me.butTest.FlatStyle = CType(resources.GetObject("butTest.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butTest.Font = CType(resources.GetObject("butTest.Font"), System.Drawing.Font)
        Me.butTest.ForeColor = System.Drawing.Color.White
        Me.butTest.Image = CType(resources.GetObject("butTest.Image"), System.Drawing.Image)
        Me.butTest.ImageAlign = CType(resources.GetObject("butTest.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butTest.ImageIndex = CType(resources.GetObject("butTest.ImageIndex"), Integer)
        Me.butTest.ImeMode = CType(resources.GetObject("butTest.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butTest.Location = CType(resources.GetObject("butTest.Location"), System.Drawing.Point)
        Me.butTest.Name = "butTest"
        Me.butTest.RightToLeft = CType(resources.GetObject("butTest.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butTest.Size = CType(resources.GetObject("butTest.Size"), System.Drawing.Size)
        Me.butTest.TabIndex = CType(resources.GetObject("butTest.TabIndex"), Integer)
        Me.butTest.Text = resources.GetString("butTest.Text")
        Me.butTest.TextAlign = CType(resources.GetObject("butTest.TextAlign"), System.Drawing.ContentAlignment)
        Me.butTest.Visible = CType(resources.GetObject("butTest.Visible"), Boolean)
        '
        'butSaveAs
        '
        Me.butSaveAs.AccessibleDescription = resources.GetString("butSaveAs.AccessibleDescription")
        Me.butSaveAs.AccessibleName = resources.GetString("butSaveAs.AccessibleName")
        Me.butSaveAs.Anchor = CType(resources.GetObject("butSaveAs.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butSaveAs.BackColor = System.Drawing.SystemColors.Control
        Me.butSaveAs.BackgroundImage = CType(resources.GetObject("butSaveAs.BackgroundImage"), System.Drawing.Image)
        Me.butSaveAs.Dock = CType(resources.GetObject("butSaveAs.Dock"), System.Windows.Forms.DockStyle)
        Me.butSaveAs.Enabled = CType(resources.GetObject("butSaveAs.Enabled"), Boolean)
        Me.butSaveAs.FlatStyle = CType(resources.GetObject("butSaveAs.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butSaveAs.Font = CType(resources.GetObject("butSaveAs.Font"), System.Drawing.Font)
        Me.butSaveAs.ForeColor = System.Drawing.Color.White
        Me.butSaveAs.Image = CType(resources.GetObject("butSaveAs.Image"), System.Drawing.Image)
        Me.butSaveAs.ImageAlign = CType(resources.GetObject("butSaveAs.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butSaveAs.ImageIndex = CType(resources.GetObject("butSaveAs.ImageIndex"), Integer)
        Me.butSaveAs.ImeMode = CType(resources.GetObject("butSaveAs.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butSaveAs.Location = CType(resources.GetObject("butSaveAs.Location"), System.Drawing.Point)
        Me.butSaveAs.Name = "butSaveAs"
        Me.butSaveAs.RightToLeft = CType(resources.GetObject("butSaveAs.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butSaveAs.Size = CType(resources.GetObject("butSaveAs.Size"), System.Drawing.Size)
        Me.butSaveAs.TabIndex = CType(resources.GetObject("butSaveAs.TabIndex"), Integer)
        Me.butSaveAs.Text = resources.GetString("butSaveAs.Text")
        Me.butSaveAs.TextAlign = CType(resources.GetObject("butSaveAs.TextAlign"), System.Drawing.ContentAlignment)
        Me.butSaveAs.Visible = CType(resources.GetObject("butSaveAs.Visible"), Boolean)
        '
        'pbTab5ButtonRow
        '
        Me.pbTab5ButtonRow.AccessibleDescription = resources.GetString("pbTab5ButtonRow.AccessibleDescription")
        Me.pbTab5ButtonRow.AccessibleName = resources.GetString("pbTab5ButtonRow.AccessibleName")
        Me.pbTab5ButtonRow.Anchor = CType(resources.GetObject("pbTab5ButtonRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbTab5ButtonRow.BackColor = System.Drawing.SystemColors.Control
        Me.pbTab5ButtonRow.BackgroundImage = CType(resources.GetObject("pbTab5ButtonRow.BackgroundImage"), System.Drawing.Image)
        Me.pbTab5ButtonRow.Dock = CType(resources.GetObject("pbTab5ButtonRow.Dock"), System.Windows.Forms.DockStyle)
        Me.pbTab5ButtonRow.Enabled = CType(resources.GetObject("pbTab5ButtonRow.Enabled"), Boolean)
        Me.pbTab5ButtonRow.Font = CType(resources.GetObject("pbTab5ButtonRow.Font"), System.Drawing.Font)
        Me.pbTab5ButtonRow.Image = CType(resources.GetObject("pbTab5ButtonRow.Image"), System.Drawing.Image)
        Me.pbTab5ButtonRow.ImeMode = CType(resources.GetObject("pbTab5ButtonRow.ImeMode"), System.Windows.Forms.ImeMode)

    End Sub
#End Region

End Class
