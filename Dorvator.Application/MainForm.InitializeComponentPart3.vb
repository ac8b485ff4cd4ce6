Partial Public Class MainForm

    Inherits System.Windows.Forms.Form

#Region " Designer Code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))

        '
        'butGo
        '
        HelpProvider1.SetHelpKeyword(butGo, resources.GetString("butGo.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(butGo, CType(resources.GetObject("butGo.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(butGo, resources.GetString("butGo.HelpString"))
        butGo.Image = CType(resources.GetObject("butGo.Image"), System.Drawing.Image)
        butGo.ImageAlign = CType(resources.GetObject("butGo.ImageAlign"), System.Drawing.ContentAlignment)
        butGo.ImageIndex = CType(resources.GetObject("butGo.ImageIndex"), Integer)
        butGo.ImeMode = CType(resources.GetObject("butGo.ImeMode"), System.Windows.Forms.ImeMode)
        butGo.Location = CType(resources.GetObject("butGo.Location"), System.Drawing.Point)
        butGo.Name = "butGo"
        butGo.RightToLeft = CType(resources.GetObject("butGo.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(butGo, CType(resources.GetObject("butGo.ShowHelp"), Boolean))
        butGo.Size = CType(resources.GetObject("butGo.Size"), System.Drawing.Size)
        butGo.TabIndex = CType(resources.GetObject("butGo.TabIndex"), Integer)
        butGo.Text = resources.GetString("butGo.Text")
        butGo.TextAlign = CType(resources.GetObject("butGo.TextAlign"), System.Drawing.ContentAlignment)
        butGo.Visible = CType(resources.GetObject("butGo.Visible"), Boolean)
        '
        'lblPath
        '
        lblPath.AccessibleDescription = resources.GetString("lblPath.AccessibleDescription")
        lblPath.AccessibleName = resources.GetString("lblPath.AccessibleName")
        lblPath.Anchor = CType(resources.GetObject("lblPath.Anchor"), System.Windows.Forms.AnchorStyles)
        lblPath.AutoSize = CType(resources.GetObject("lblPath.AutoSize"), Boolean)
        lblPath.Dock = CType(resources.GetObject("lblPath.Dock"), System.Windows.Forms.DockStyle)
        lblPath.Enabled = CType(resources.GetObject("lblPath.Enabled"), Boolean)
        lblPath.Font = CType(resources.GetObject("lblPath.Font"), System.Drawing.Font)
        HelpProvider1.SetHelpKeyword(lblPath, resources.GetString("lblPath.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(lblPath, CType(resources.GetObject("lblPath.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(lblPath, resources.GetString("lblPath.HelpString"))
        lblPath.Image = CType(resources.GetObject("lblPath.Image"), System.Drawing.Image)
        lblPath.ImageAlign = CType(resources.GetObject("lblPath.ImageAlign"), System.Drawing.ContentAlignment)
        lblPath.ImageIndex = CType(resources.GetObject("lblPath.ImageIndex"), Integer)
        lblPath.ImeMode = CType(resources.GetObject("lblPath.ImeMode"), System.Windows.Forms.ImeMode)
        lblPath.Location = CType(resources.GetObject("lblPath.Location"), System.Drawing.Point)
        lblPath.Name = "lblPath"
        lblPath.RightToLeft = CType(resources.GetObject("lblPath.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(lblPath, CType(resources.GetObject("lblPath.ShowHelp"), Boolean))
        lblPath.Size = CType(resources.GetObject("lblPath.Size"), System.Drawing.Size)
        lblPath.TabIndex = CType(resources.GetObject("lblPath.TabIndex"), Integer)
        lblPath.Text = resources.GetString("lblPath.Text")
        lblPath.TextAlign = CType(resources.GetObject("lblPath.TextAlign"), System.Drawing.ContentAlignment)
        lblPath.Visible = CType(resources.GetObject("lblPath.Visible"), Boolean)
        '
        'panDetails
        '
        panDetails.AccessibleDescription = resources.GetString("panDetails.AccessibleDescription")
        panDetails.AccessibleName = resources.GetString("panDetails.AccessibleName")
        panDetails.Anchor = CType(resources.GetObject("panDetails.Anchor"), System.Windows.Forms.AnchorStyles)
        panDetails.AutoScroll = CType(resources.GetObject("panDetails.AutoScroll"), Boolean)
        panDetails.AutoScrollMargin = CType(resources.GetObject("panDetails.AutoScrollMargin"), System.Drawing.Size)
        panDetails.AutoScrollMinSize = CType(resources.GetObject("panDetails.AutoScrollMinSize"), System.Drawing.Size)
        panDetails.BackgroundImage = CType(resources.GetObject("panDetails.BackgroundImage"), System.Drawing.Image)
        panDetails.Controls.Add(SearchPanel)
        panDetails.Controls.Add(actionPanel)
        panDetails.Controls.Add(detailsPanel)
        panDetails.Controls.Add(infoBackImg)
        panDetails.Dock = CType(resources.GetObject("panDetails.Dock"), System.Windows.Forms.DockStyle)
        panDetails.Enabled = CType(resources.GetObject("panDetails.Enabled"), Boolean)
        panDetails.Font = CType(resources.GetObject("panDetails.Font"), System.Drawing.Font)
        panDetails.ForeColor = System.Drawing.Color.Black
        HelpProvider1.SetHelpKeyword(panDetails, resources.GetString("panDetails.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(panDetails, CType(resources.GetObject("panDetails.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(panDetails, resources.GetString("panDetails.HelpString"))
        panDetails.ImeMode = CType(resources.GetObject("panDetails.ImeMode"), System.Windows.Forms.ImeMode)
        panDetails.Location = CType(resources.GetObject("panDetails.Location"), System.Drawing.Point)
        panDetails.Name = "panDetails"
        panDetails.RightToLeft = CType(resources.GetObject("panDetails.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(panDetails, CType(resources.GetObject("panDetails.ShowHelp"), Boolean))
        panDetails.Size = CType(resources.GetObject("panDetails.Size"), System.Drawing.Size)
        panDetails.TabIndex = CType(resources.GetObject("panDetails.TabIndex"), Integer)
        panDetails.Text = resources.GetString("panDetails.Text")
        panDetails.Visible = CType(resources.GetObject("panDetails.Visible"), Boolean)
        '
        'SearchPanel
        '
        SearchPanel.AccessibleDescription = resources.GetString("SearchPanel.AccessibleDescription")
        SearchPanel.AccessibleName = resources.GetString("SearchPanel.AccessibleName")
        SearchPanel.Anchor = CType(resources.GetObject("SearchPanel.Anchor"), System.Windows.Forms.AnchorStyles)
        SearchPanel.AutoScroll = CType(resources.GetObject("SearchPanel.AutoScroll"), Boolean)
        SearchPanel.AutoScrollMargin = CType(resources.GetObject("SearchPanel.AutoScrollMargin"), System.Drawing.Size)
        SearchPanel.AutoScrollMinSize = CType(resources.GetObject("SearchPanel.AutoScrollMinSize"), System.Drawing.Size)
        SearchPanel.BackColor = System.Drawing.Color.FromArgb(CType(214, Byte), CType(223, Byte), CType(247, Byte))
        SearchPanel.BackgroundImage = CType(resources.GetObject("SearchPanel.BackgroundImage"), System.Drawing.Image)
        SearchPanel.Controls.Add(butSearchButton)
        SearchPanel.Controls.Add(butSearch)
        SearchPanel.Controls.Add(txtSearch)
        SearchPanel.Controls.Add(lblSearchPhrase)
        SearchPanel.Controls.Add(lblSearchBox)
        SearchPanel.Dock = CType(resources.GetObject("SearchPanel.Dock"), System.Windows.Forms.DockStyle)
        SearchPanel.Enabled = CType(resources.GetObject("SearchPanel.Enabled"), Boolean)
        SearchPanel.Font = CType(resources.GetObject("SearchPanel.Font"), System.Drawing.Font)
        HelpProvider1.SetHelpKeyword(SearchPanel, resources.GetString("SearchPanel.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(SearchPanel, CType(resources.GetObject("SearchPanel.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(SearchPanel, resources.GetString("SearchPanel.HelpString"))
        SearchPanel.ImeMode = CType(resources.GetObject("SearchPanel.ImeMode"), System.Windows.Forms.ImeMode)
        SearchPanel.Location = CType(resources.GetObject("SearchPanel.Location"), System.Drawing.Point)
        SearchPanel.Name = "SearchPanel"
        SearchPanel.RightToLeft = CType(resources.GetObject("SearchPanel.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(SearchPanel, CType(resources.GetObject("SearchPanel.ShowHelp"), Boolean))
        SearchPanel.Size = CType(resources.GetObject("SearchPanel.Size"), System.Drawing.Size)
        SearchPanel.TabIndex = CType(resources.GetObject("SearchPanel.TabIndex"), Integer)
        SearchPanel.Text = resources.GetString("SearchPanel.Text")
        SearchPanel.Visible = CType(resources.GetObject("SearchPanel.Visible"), Boolean)
        '
        'butSearchButton
        '
        butSearchButton.AccessibleDescription = resources.GetString("butSearchButton.AccessibleDescription")
        butSearchButton.AccessibleName = resources.GetString("butSearchButton.AccessibleName")
        butSearchButton.Anchor = CType(resources.GetObject("butSearchButton.Anchor"), System.Windows.Forms.AnchorStyles)
        butSearchButton.BackColor = System.Drawing.SystemColors.Control
        butSearchButton.BackgroundImage = CType(resources.GetObject("butSearchButton.BackgroundImage"), System.Drawing.Image)
        butSearchButton.Cursor = System.Windows.Forms.Cursors.Hand
        butSearchButton.Dock = CType(resources.GetObject("butSearchButton.Dock"), System.Windows.Forms.DockStyle)
        butSearchButton.Enabled = CType(resources.GetObject("butSearchButton.Enabled"), Boolean)
        butSearchButton.Font = CType(resources.GetObject("butSearchButton.Font"), System.Drawing.Font)
        HelpProvider1.SetHelpKeyword(butSearchButton, resources.GetString("butSearchButton.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(butSearchButton, CType(resources.GetObject("butSearchButton.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(butSearchButton, resources.GetString("butSearchButton.HelpString"))
        butSearchButton.Image = CType(resources.GetObject("butSearchButton.Image"), System.Drawing.Image)
        butSearchButton.ImeMode = CType(resources.GetObject("butSearchButton.ImeMode"), System.Windows.Forms.ImeMode)
        butSearchButton.Location = CType(resources.GetObject("butSearchButton.Location"), System.Drawing.Point)
        butSearchButton.Name = "butSearchButton"
        butSearchButton.RightToLeft = CType(resources.GetObject("butSearchButton.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(butSearchButton, CType(resources.GetObject("butSearchButton.ShowHelp"), Boolean))
        butSearchButton.Size = CType(resources.GetObject("butSearchButton.Size"), System.Drawing.Size)
        butSearchButton.SizeMode = CType(resources.GetObject("butSearchButton.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        butSearchButton.TabIndex = CType(resources.GetObject("butSearchButton.TabIndex"), Integer)
        butSearchButton.TabStop = False
        butSearchButton.Tag = "NoDelete"
        butSearchButton.Text = resources.GetString("butSearchButton.Text")
        butSearchButton.Visible = CType(resources.GetObject("butSearchButton.Visible"), Boolean)
        '
        'butSearch
        '
        butSearch.AccessibleDescription = resources.GetString("butSearch.AccessibleDescription")
        butSearch.AccessibleName = resources.GetString("butSearch.AccessibleName")
        butSearch.Anchor = CType(resources.GetObject("butSearch.Anchor"), System.Windows.Forms.AnchorStyles)
        butSearch.BackColor = System.Drawing.SystemColors.Control
        butSearch.BackgroundImage = CType(resources.GetObject("butSearch.BackgroundImage"), System.Drawing.Image)
        butSearch.Dock = CType(resources.GetObject("butSearch.Dock"), System.Windows.Forms.DockStyle)
        butSearch.Enabled = CType(resources.GetObject("butSearch.Enabled"), Boolean)
        butSearch.FlatStyle = CType(resources.GetObject("butSearch.FlatStyle"), System.Windows.Forms.FlatStyle)
        butSearch.Font = CType(resources.GetObject("butSearch.Font"), System.Drawing.Font)
        butSearch.ForeColor = System.Drawing.Color.White
        HelpProvider1.SetHelpKeyword(butSearch, resources.GetString("butSearch.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(butSearch, CType(resources.GetObject("butSearch.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(butSearch, resources.GetString("butSearch.HelpString"))
        butSearch.Image = CType(resources.GetObject("butSearch.Image"), System.Drawing.Image)
        butSearch.ImageAlign = CType(resources.GetObject("butSearch.ImageAlign"), System.Drawing.ContentAlignment)
        butSearch.ImageIndex = CType(resources.GetObject("butSearch.ImageIndex"), Integer)
        butSearch.ImeMode = CType(resources.GetObject("butSearch.ImeMode"), System.Windows.Forms.ImeMode)
        butSearch.Location = CType(resources.GetObject("butSearch.Location"), System.Drawing.Point)
        butSearch.Name = "butSearch"
        butSearch.RightToLeft = CType(resources.GetObject("butSearch.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(butSearch, CType(resources.GetObject("butSearch.ShowHelp"), Boolean))
        butSearch.Size = CType(resources.GetObject("butSearch.Size"), System.Drawing.Size)
        butSearch.TabIndex = CType(resources.GetObject("butSearch.TabIndex"), Integer)
        butSearch.Tag = "NoDelete"
        butSearch.Text = resources.GetString("butSearch.Text")
        butSearch.TextAlign = CType(resources.GetObject("butSearch.TextAlign"), System.Drawing.ContentAlignment)
        butSearch.Visible = CType(resources.GetObject("butSearch.Visible"), Boolean)
        '
        'txtSearch
        '
        txtSearch.AccessibleDescription = resources.GetString("txtSearch.AccessibleDescription")
        txtSearch.AccessibleName = resources.GetString("txtSearch.AccessibleName")
        txtSearch.Anchor = CType(resources.GetObject("txtSearch.Anchor"), System.Windows.Forms.AnchorStyles)
        txtSearch.AutoSize = CType(resources.GetObject("txtSearch.AutoSize"), Boolean)
        txtSearch.BackColor = System.Drawing.Color.White
        txtSearch.BackgroundImage = CType(resources.GetObject("txtSearch.BackgroundImage"), System.Drawing.Image)
        txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        txtSearch.Dock = CType(resources.GetObject("txtSearch.Dock"), System.Windows.Forms.DockStyle)
        txtSearch.Enabled = CType(resources.GetObject("txtSearch.Enabled"), Boolean)
        txtSearch.Font = CType(resources.GetObject("txtSearch.Font"), System.Drawing.Font)
        txtSearch.ForeColor = System.Drawing.Color.Black
        HelpProvider1.SetHelpKeyword(txtSearch, resources.GetString("txtSearch.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(txtSearch, CType(resources.GetObject("txtSearch.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(txtSearch, resources.GetString("txtSearch.HelpString"))
        txtSearch.HideSelection = False
        txtSearch.ImeMode = CType(resources.GetObject("txtSearch.ImeMode"), System.Windows.Forms.ImeMode)
        txtSearch.Location = CType(resources.GetObject("txtSearch.Location"), System.Drawing.Point)
        txtSearch.MaxLength = CType(resources.GetObject("txtSearch.MaxLength"), Integer)
        txtSearch.Multiline = CType(resources.GetObject("txtSearch.Multiline"), Boolean)
        txtSearch.Name = "txtSearch"
        txtSearch.PasswordChar = CType(resources.GetObject("txtSearch.PasswordChar"), Char)
        txtSearch.RightToLeft = CType(resources.GetObject("txtSearch.RightToLeft"), System.Windows.Forms.RightToLeft)
        txtSearch.ScrollBars = CType(resources.GetObject("txtSearch.ScrollBars"), System.Windows.Forms.ScrollBars)
        HelpProvider1.SetShowHelp(txtSearch, CType(resources.GetObject("txtSearch.ShowHelp"), Boolean))
        txtSearch.Size = CType(resources.GetObject("txtSearch.Size"), System.Drawing.Size)
        txtSearch.TabIndex = CType(resources.GetObject("txtSearch.TabIndex"), Integer)
        txtSearch.Text = resources.GetString("txtSearch.Text")
        txtSearch.TextAlign = CType(resources.GetObject("txtSearch.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        txtSearch.Visible = CType(resources.GetObject("txtSearch.Visible"), Boolean)
        txtSearch.WordWrap = CType(resources.GetObject("txtSearch.WordWrap"), Boolean)
        '
        'lblSearchPhrase
        '
        lblSearchPhrase.AccessibleDescription = resources.GetString("lblSearchPhrase.AccessibleDescription")
        lblSearchPhrase.AccessibleName = resources.GetString("lblSearchPhrase.AccessibleName")
        lblSearchPhrase.Anchor = CType(resources.GetObject("lblSearchPhrase.Anchor"), System.Windows.Forms.AnchorStyles)
        lblSearchPhrase.AutoSize = CType(resources.GetObject("lblSearchPhrase.AutoSize"), Boolean)
        lblSearchPhrase.Dock = CType(resources.GetObject("lblSearchPhrase.Dock"), System.Windows.Forms.DockStyle)
        lblSearchPhrase.Enabled = CType(resources.GetObject("lblSearchPhrase.Enabled"), Boolean)
        lblSearchPhrase.Font = CType(resources.GetObject("lblSearchPhrase.Font"), System.Drawing.Font)
        HelpProvider1.SetHelpKeyword(lblSearchPhrase, resources.GetString("lblSearchPhrase.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(lblSearchPhrase, CType(resources.GetObject("lblSearchPhrase.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(lblSearchPhrase, resources.GetString("lblSearchPhrase.HelpString"))
        lblSearchPhrase.Image = CType(resources.GetObject("lblSearchPhrase.Image"), System.Drawing.Image)
        lblSearchPhrase.ImageAlign = CType(resources.GetObject("lblSearchPhrase.ImageAlign"), System.Drawing.ContentAlignment)
        lblSearchPhrase.ImageIndex = CType(resources.GetObject("lblSearchPhrase.ImageIndex"), Integer)
        lblSearchPhrase.ImeMode = CType(resources.GetObject("lblSearchPhrase.ImeMode"), System.Windows.Forms.ImeMode)
        lblSearchPhrase.Location = CType(resources.GetObject("lblSearchPhrase.Location"), System.Drawing.Point)
        lblSearchPhrase.Name = "lblSearchPhrase"
        lblSearchPhrase.RightToLeft = CType(resources.GetObject("lblSearchPhrase.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(lblSearchPhrase, CType(resources.GetObject("lblSearchPhrase.ShowHelp"), Boolean))
        lblSearchPhrase.Size = CType(resources.GetObject("lblSearchPhrase.Size"), System.Drawing.Size)
        lblSearchPhrase.TabIndex = CType(resources.GetObject("lblSearchPhrase.TabIndex"), Integer)
        lblSearchPhrase.Text = resources.GetString("lblSearchPhrase.Text")
        lblSearchPhrase.TextAlign = CType(resources.GetObject("lblSearchPhrase.TextAlign"), System.Drawing.ContentAlignment)
        lblSearchPhrase.Visible = CType(resources.GetObject("lblSearchPhrase.Visible"), Boolean)
        '
        'lblSearchBox
        '
        lblSearchBox.AccessibleDescription = resources.GetString("lblSearchBox.AccessibleDescription")
        lblSearchBox.AccessibleName = resources.GetString("lblSearchBox.AccessibleName")
        lblSearchBox.Anchor = CType(resources.GetObject("lblSearchBox.Anchor"), System.Windows.Forms.AnchorStyles)
        lblSearchBox.AutoSize = CType(resources.GetObject("lblSearchBox.AutoSize"), Boolean)
        lblSearchBox.BackColor = System.Drawing.Color.Transparent
        lblSearchBox.Dock = CType(resources.GetObject("lblSearchBox.Dock"), System.Windows.Forms.DockStyle)
        lblSearchBox.Enabled = CType(resources.GetObject("lblSearchBox.Enabled"), Boolean)
        lblSearchBox.Font = CType(resources.GetObject("lblSearchBox.Font"), System.Drawing.Font)
        lblSearchBox.ForeColor = System.Drawing.Color.FromArgb(CType(33, Byte), CType(93, Byte), CType(198, Byte))
        HelpProvider1.SetHelpKeyword(lblSearchBox, resources.GetString("lblSearchBox.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(lblSearchBox, CType(resources.GetObject("lblSearchBox.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(lblSearchBox, resources.GetString("lblSearchBox.HelpString"))
        lblSearchBox.Image = CType(resources.GetObject("lblSearchBox.Image"), System.Drawing.Image)
        lblSearchBox.ImageAlign = CType(resources.GetObject("lblSearchBox.ImageAlign"), System.Drawing.ContentAlignment)
        lblSearchBox.ImageIndex = CType(resources.GetObject("lblSearchBox.ImageIndex"), Integer)
        lblSearchBox.ImeMode = CType(resources.GetObject("lblSearchBox.ImeMode"), System.Windows.Forms.ImeMode)
        lblSearchBox.Location = CType(resources.GetObject("lblSearchBox.Location"), System.Drawing.Point)
        lblSearchBox.Name = "lblSearchBox"
        lblSearchBox.RightToLeft = CType(resources.GetObject("lblSearchBox.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(lblSearchBox, CType(resources.GetObject("lblSearchBox.ShowHelp"), Boolean))
        lblSearchBox.Size = CType(resources.GetObject("lblSearchBox.Size"), System.Drawing.Size)
        lblSearchBox.TabIndex = CType(resources.GetObject("lblSearchBox.TabIndex"), Integer)
        lblSearchBox.Text = resources.GetString("lblSearchBox.Text")
        lblSearchBox.TextAlign = CType(resources.GetObject("lblSearchBox.TextAlign"), System.Drawing.ContentAlignment)
        lblSearchBox.Visible = CType(resources.GetObject("lblSearchBox.Visible"), Boolean)
        '
        'actionPanel
        '
        actionPanel.AccessibleDescription = resources.GetString("actionPanel.AccessibleDescription")
        actionPanel.AccessibleName = resources.GetString("actionPanel.AccessibleName")
        actionPanel.Anchor = CType(resources.GetObject("actionPanel.Anchor"), System.Windows.Forms.AnchorStyles)
        actionPanel.AutoScroll = CType(resources.GetObject("actionPanel.AutoScroll"), Boolean)
        actionPanel.AutoScrollMargin = CType(resources.GetObject("actionPanel.AutoScrollMargin"), System.Drawing.Size)
        actionPanel.AutoScrollMinSize = CType(resources.GetObject("actionPanel.AutoScrollMinSize"), System.Drawing.Size)
        actionPanel.BackColor = System.Drawing.Color.FromArgb(CType(214, Byte), CType(223, Byte), CType(247, Byte))
        actionPanel.BackgroundImage = CType(resources.GetObject("actionPanel.BackgroundImage"), System.Drawing.Image)
        actionPanel.Controls.Add(butActionsButton)
        actionPanel.Controls.Add(PictureBox2)
        actionPanel.Controls.Add(PictureBox1)
        actionPanel.Controls.Add(butPrint)
        actionPanel.Controls.Add(butEmail)
        actionPanel.Controls.Add(lblActionBox)
        actionPanel.Dock = CType(resources.GetObject("actionPanel.Dock"), System.Windows.Forms.DockStyle)
        actionPanel.Enabled = CType(resources.GetObject("actionPanel.Enabled"), Boolean)
        actionPanel.Font = CType(resources.GetObject("actionPanel.Font"), System.Drawing.Font)
        HelpProvider1.SetHelpKeyword(actionPanel, resources.GetString("actionPanel.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(actionPanel, CType(resources.GetObject("actionPanel.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(actionPanel, resources.GetString("actionPanel.HelpString"))
        actionPanel.ImeMode = CType(resources.GetObject("actionPanel.ImeMode"), System.Windows.Forms.ImeMode)
        actionPanel.Location = CType(resources.GetObject("actionPanel.Location"), System.Drawing.Point)
        actionPanel.Name = "actionPanel"
        actionPanel.RightToLeft = CType(resources.GetObject("actionPanel.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(actionPanel, CType(resources.GetObject("actionPanel.ShowHelp"), Boolean))
        actionPanel.Size = CType(resources.GetObject("actionPanel.Size"), System.Drawing.Size)
        actionPanel.TabIndex = CType(resources.GetObject("actionPanel.TabIndex"), Integer)
        actionPanel.Text = resources.GetString("actionPanel.Text")
        actionPanel.Visible = CType(resources.GetObject("actionPanel.Visible"), Boolean)
        '
        'butActionsButton
        '
        butActionsButton.AccessibleDescription = resources.GetString("butActionsButton.AccessibleDescription")
        butActionsButton.AccessibleName = resources.GetString("butActionsButton.AccessibleName")
        butActionsButton.Anchor = CType(resources.GetObject("butActionsButton.Anchor"), System.Windows.Forms.AnchorStyles)
        butActionsButton.BackColor = System.Drawing.SystemColors.Control
        butActionsButton.BackgroundImage = CType(resources.GetObject("butActionsButton.BackgroundImage"), System.Drawing.Image)
        butActionsButton.Cursor = System.Windows.Forms.Cursors.Hand
        butActionsButton.Dock = CType(resources.GetObject("butActionsButton.Dock"), System.Windows.Forms.DockStyle)
        butActionsButton.Enabled = CType(resources.GetObject("butActionsButton.Enabled"), Boolean)
        butActionsButton.Font = CType(resources.GetObject("butActionsButton.Font"), System.Drawing.Font)
        HelpProvider1.SetHelpKeyword(butActionsButton, resources.GetString("butActionsButton.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(butActionsButton, CType(resources.GetObject("butActionsButton.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(butActionsButton, resources.GetString("butActionsButton.HelpString"))
        butActionsButton.Image = CType(resources.GetObject("butActionsButton.Image"), System.Drawing.Image)
        butActionsButton.ImeMode = CType(resources.GetObject("butActionsButton.ImeMode"), System.Windows.Forms.ImeMode)
        butActionsButton.Location = CType(resources.GetObject("butActionsButton.Location"), System.Drawing.Point)
        butActionsButton.Name = "butActionsButton"
        butActionsButton.RightToLeft = CType(resources.GetObject("butActionsButton.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(butActionsButton, CType(resources.GetObject("butActionsButton.ShowHelp"), Boolean))
        butActionsButton.Size = CType(resources.GetObject("butActionsButton.Size"), System.Drawing.Size)
        butActionsButton.SizeMode = CType(resources.GetObject("butActionsButton.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        butActionsButton.TabIndex = CType(resources.GetObject("butActionsButton.TabIndex"), Integer)
        butActionsButton.TabStop = False
        butActionsButton.Tag = "NoDelete"
        butActionsButton.Text = resources.GetString("butActionsButton.Text")
        butActionsButton.Visible = CType(resources.GetObject("butActionsButton.Visible"), Boolean)
        '
        'PictureBox2
        '
        PictureBox2.AccessibleDescription = resources.GetString("PictureBox2.AccessibleDescription")
        PictureBox2.AccessibleName = resources.GetString("PictureBox2.AccessibleName")
        PictureBox2.Anchor = CType(resources.GetObject("PictureBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        PictureBox2.Dock = CType(resources.GetObject("PictureBox2.Dock"), System.Windows.Forms.DockStyle)
        PictureBox2.Enabled = CType(resources.GetObject("PictureBox2.Enabled"), Boolean)
        PictureBox2.Font = CType(resources.GetObject("PictureBox2.Font"), System.Drawing.Font)
        HelpProvider1.SetHelpKeyword(PictureBox2, resources.GetString("PictureBox2.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(PictureBox2, CType(resources.GetObject("PictureBox2.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(PictureBox2, resources.GetString("PictureBox2.HelpString"))
        PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        PictureBox2.ImeMode = CType(resources.GetObject("PictureBox2.ImeMode"), System.Windows.Forms.ImeMode)
        PictureBox2.Location = CType(resources.GetObject("PictureBox2.Location"), System.Drawing.Point)
        PictureBox2.Name = "PictureBox2"
        PictureBox2.RightToLeft = CType(resources.GetObject("PictureBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(PictureBox2, CType(resources.GetObject("PictureBox2.ShowHelp"), Boolean))
        PictureBox2.Size = CType(resources.GetObject("PictureBox2.Size"), System.Drawing.Size)
        PictureBox2.SizeMode = CType(resources.GetObject("PictureBox2.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        PictureBox2.TabIndex = CType(resources.GetObject("PictureBox2.TabIndex"), Integer)
        PictureBox2.TabStop = False
        PictureBox2.Text = resources.GetString("PictureBox2.Text")
        PictureBox2.Visible = CType(resources.GetObject("PictureBox2.Visible"), Boolean)
        '
        'PictureBox1
        '
        PictureBox1.AccessibleDescription = resources.GetString("PictureBox1.AccessibleDescription")
        PictureBox1.AccessibleName = resources.GetString("PictureBox1.AccessibleName")
        PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
        PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        HelpProvider1.SetHelpKeyword(PictureBox1, resources.GetString("PictureBox1.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(PictureBox1, CType(resources.GetObject("PictureBox1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(PictureBox1, resources.GetString("PictureBox1.HelpString"))
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(PictureBox1, CType(resources.GetObject("PictureBox1.ShowHelp"), Boolean))
        PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
        PictureBox1.TabStop = False
        PictureBox1.Text = resources.GetString("PictureBox1.Text")
        PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'butPrint
        '
        butPrint.AccessibleDescription = resources.GetString("butPrint.AccessibleDescription")
        butPrint.AccessibleName = resources.GetString("butPrint.AccessibleName")
        butPrint.Anchor = CType(resources.GetObject("butPrint.Anchor"), System.Windows.Forms.AnchorStyles)
        butPrint.AutoSize = CType(resources.GetObject("butPrint.AutoSize"), Boolean)
        butPrint.Dock = CType(resources.GetObject("butPrint.Dock"), System.Windows.Forms.DockStyle)
        butPrint.Enabled = CType(resources.GetObject("butPrint.Enabled"), Boolean)
        butPrint.Font = CType(resources.GetObject("butPrint.Font"), System.Drawing.Font)
        HelpProvider1.SetHelpKeyword(butPrint, resources.GetString("butPrint.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(butPrint, CType(resources.GetObject("butPrint.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(butPrint, resources.GetString("butPrint.HelpString"))
        butPrint.Image = CType(resources.GetObject("butPrint.Image"), System.Drawing.Image)
        butPrint.ImageAlign = CType(resources.GetObject("butPrint.ImageAlign"), System.Drawing.ContentAlignment)
        butPrint.ImageIndex = CType(resources.GetObject("butPrint.ImageIndex"), Integer)
        butPrint.ImeMode = CType(resources.GetObject("butPrint.ImeMode"), System.Windows.Forms.ImeMode)
        butPrint.LinkArea = CType(resources.GetObject("butPrint.LinkArea"), System.Windows.Forms.LinkArea)
        butPrint.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        butPrint.LinkColor = System.Drawing.Color.FromArgb(CType(33, Byte), CType(93, Byte), CType(198, Byte))
        butPrint.Location = CType(resources.GetObject("butPrint.Location"), System.Drawing.Point)
        butPrint.Name = "butPrint"
        butPrint.RightToLeft = CType(resources.GetObject("butPrint.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(butPrint, CType(resources.GetObject("butPrint.ShowHelp"), Boolean))
        butPrint.Size = CType(resources.GetObject("butPrint.Size"), System.Drawing.Size)
        butPrint.TabIndex = CType(resources.GetObject("butPrint.TabIndex"), Integer)
        butPrint.TabStop = True
        butPrint.Text = resources.GetString("butPrint.Text")
        butPrint.TextAlign = CType(resources.GetObject("butPrint.TextAlign"), System.Drawing.ContentAlignment)
        butPrint.Visible = CType(resources.GetObject("butPrint.Visible"), Boolean)
        '
        'butEmail
        '
        butEmail.AccessibleDescription = resources.GetString("butEmail.AccessibleDescription")
        butEmail.AccessibleName = resources.GetString("butEmail.AccessibleName")
        butEmail.Anchor = CType(resources.GetObject("butEmail.Anchor"), System.Windows.Forms.AnchorStyles)
        butEmail.AutoSize = CType(resources.GetObject("butEmail.AutoSize"), Boolean)
        butEmail.Dock = CType(resources.GetObject("butEmail.Dock"), System.Windows.Forms.DockStyle)
        butEmail.Enabled = CType(resources.GetObject("butEmail.Enabled"), Boolean)
        butEmail.Font = CType(resources.GetObject("butEmail.Font"), System.Drawing.Font)
        HelpProvider1.SetHelpKeyword(butEmail, resources.GetString("butEmail.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(butEmail, CType(resources.GetObject("butEmail.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(butEmail, resources.GetString("butEmail.HelpString"))
        butEmail.Image = CType(resources.GetObject("butEmail.Image"), System.Drawing.Image)
        butEmail.ImageAlign = CType(resources.GetObject("butEmail.ImageAlign"), System.Drawing.ContentAlignment)
        butEmail.ImageIndex = CType(resources.GetObject("butEmail.ImageIndex"), Integer)
        butEmail.ImeMode = CType(resources.GetObject("butEmail.ImeMode"), System.Windows.Forms.ImeMode)
        butEmail.LinkArea = CType(resources.GetObject("butEmail.LinkArea"), System.Windows.Forms.LinkArea)
        butEmail.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        butEmail.LinkColor = System.Drawing.Color.FromArgb(CType(33, Byte), CType(93, Byte), CType(198, Byte))
        butEmail.Location = CType(resources.GetObject("butEmail.Location"), System.Drawing.Point)
        butEmail.Name = "butEmail"
        butEmail.RightToLeft = CType(resources.GetObject("butEmail.RightToLeft"), System.Windows.Forms.RightToLeft)
        HelpProvider1.SetShowHelp(butEmail, CType(resources.GetObject("butEmail.ShowHelp"), Boolean))
        butEmail.Size = CType(resources.GetObject("butEmail.Size"), System.Drawing.Size)
        butEmail.TabIndex = CType(resources.GetObject("butEmail.TabIndex"), Integer)
        butEmail.TabStop = True
        butEmail.Text = resources.GetString("butEmail.Text")
        butEmail.TextAlign = CType(resources.GetObject("butEmail.TextAlign"), System.Drawing.ContentAlignment)
        butEmail.Visible = CType(resources.GetObject("butEmail.Visible"), Boolean)
        '
        'lblActionBox
        '
        lblActionBox.AccessibleDescription = resources.GetString("lblActionBox.AccessibleDescription")
        lblActionBox.AccessibleName = resources.GetString("lblActionBox.AccessibleName")
        lblActionBox.Anchor = CType(resources.GetObject("lblActionBox.Anchor"), System.Windows.Forms.AnchorStyles)
        lblActionBox.AutoSize = CType(resources.GetObject("lblActionBox.AutoSize"), Boolean)
        lblActionBox.BackColor = System.Drawing.Color.Transparent
        lblActionBox.Dock = CType(resources.GetObject("lblActionBox.Dock"), System.Windows.Forms.DockStyle)
        lblActionBox.Enabled = CType(resources.GetObject("lblActionBox.Enabled"), Boolean)
        lblActionBox.Font = CType(resources.GetObject("lblActionBox.Font"), System.Drawing.Font)
        lblActionBox.ForeColor = System.Drawing.Color.FromArgb(CType(33, Byte), CType(93, Byte), CType(198, Byte))
        HelpProvider1.SetHelpKeyword(lblActionBox, resources.GetString("lblActionBox.HelpKeyword"))
        HelpProvider1.SetHelpNavigator(lblActionBox, CType(resources.GetObject("lblActionBox.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        HelpProvider1.SetHelpString(lblActionBox, resources.GetString("lblActionBox.HelpString"))
        lblActionBox.Image = CType(resources.GetObject("lblActionBox.Image"), System.Drawing.Image)
        lblActionBox.ImageAlign = CType(resources.GetObject("lblActionBox.ImageAlign"), System.Drawing.ContentAlignment)
        lblActionBox.ImageIndex = CType(resources.GetObject("lblActionBox.ImageIndex"), Integer)
        lblActionBox.ImeMode = CType(resources.GetObject("lblActionBox.ImeMode"), System.Windows.Forms.ImeMode)
        lblActionBox.Location = CType(resources.GetObject("lblActionBox.Location"), System.Drawing.Point)

    End Sub

#End Region

End Class
