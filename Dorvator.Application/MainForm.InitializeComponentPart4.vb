Imports System.Text
Imports System.Globalization.CultureInfo
Imports System.Threading.Thread
Imports Microsoft.Win32
Imports Dorvator
Imports Dorvator.Utilities
Imports Dorvator.Data.Encoder
Imports Dorvator.UI.Utilities
Imports Dorvator.Globalization
Imports Dorvator.Data.DataStorage
Imports Dorvator.Data.Option
Imports Dorvator.Data.Registry
Imports AesLib
Imports Dorvator.Global.Encoder
Imports Dorvator.Application.Utilities
Imports Dorvator.License
Imports Dorvator.UI.Style
Imports Dorvator.UI.Options
Imports Dorvator.UI.Dialog.AboutDialog
Imports Dorvator.UI.Dialog.Register
Imports Dorvator.UI.Dialog.QuestionDialog
Imports Dorvator.UI.Dialog.BackupReminderDialog
Imports Dorvator.UI.Dialog.CalendarDialog
Imports Dorvator.UI.Dialog.InformationDialog
Imports Dorvator.UI
Imports Dorvator.UI.Utilities.WinApi
Imports Dorvator.UI.Utilities.WinApi.Constants.Keyboard

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim ResourceManager1 As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        '
        'lblActionBox
        '
        Me.lblActionBox.Name = "lblActionBox"
        Me.lblActionBox.RightToLeft = CType(ResourceManager1.GetObject("lblActionBox.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.lblActionBox, CType(ResourceManager1.GetObject("lblActionBox.ShowHelp"), Boolean))
        Me.lblActionBox.Size = CType(ResourceManager1.GetObject("lblActionBox.Size"), System.Drawing.Size)
        Me.lblActionBox.TabIndex = CType(ResourceManager1.GetObject("lblActionBox.TabIndex"), Integer)
        Me.lblActionBox.Text = ResourceManager1.GetString("lblActionBox.Text")
        Me.lblActionBox.TextAlign = CType(ResourceManager1.GetObject("lblActionBox.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblActionBox.Visible = CType(ResourceManager1.GetObject("lblActionBox.Visible"), Boolean)
        '
        'detailsPanel
        '
        Me.detailsPanel.AccessibleDescription = ResourceManager1.GetString("detailsPanel.AccessibleDescription")
        Me.detailsPanel.AccessibleName = ResourceManager1.GetString("detailsPanel.AccessibleName")
        Me.detailsPanel.Anchor = CType(ResourceManager1.GetObject("detailsPanel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.detailsPanel.AutoScroll = CType(ResourceManager1.GetObject("detailsPanel.AutoScroll"), Boolean)
        Me.detailsPanel.AutoScrollMargin = CType(ResourceManager1.GetObject("detailsPanel.AutoScrollMargin"), System.Drawing.Size)
        Me.detailsPanel.AutoScrollMinSize = CType(ResourceManager1.GetObject("detailsPanel.AutoScrollMinSize"), System.Drawing.Size)
        Me.detailsPanel.BackColor = System.Drawing.Color.FromArgb(CType(214, Byte), CType(223, Byte), CType(247, Byte))
        Me.detailsPanel.BackgroundImage = CType(ResourceManager1.GetObject("detailsPanel.BackgroundImage"), System.Drawing.Image)
        Me.detailsPanel.Controls.Add(Me.butShortcut)
        Me.detailsPanel.Controls.Add(Me.butDetailsButton)
        Me.detailsPanel.Controls.Add(Me.butCopyPass)
        Me.detailsPanel.Controls.Add(Me.butCopyText)
        Me.detailsPanel.Controls.Add(Me.butDetailEdit)
        Me.detailsPanel.Controls.Add(Me.lblDetailsBox)
        Me.detailsPanel.Dock = CType(ResourceManager1.GetObject("detailsPanel.Dock"), System.Windows.Forms.DockStyle)
        Me.detailsPanel.Enabled = CType(ResourceManager1.GetObject("detailsPanel.Enabled"), Boolean)
        Me.detailsPanel.Font = CType(ResourceManager1.GetObject("detailsPanel.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.detailsPanel, ResourceManager1.GetString("detailsPanel.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.detailsPanel, CType(ResourceManager1.GetObject("detailsPanel.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.detailsPanel, ResourceManager1.GetString("detailsPanel.HelpString"))
        Me.detailsPanel.ImeMode = CType(ResourceManager1.GetObject("detailsPanel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.detailsPanel.Location = CType(ResourceManager1.GetObject("detailsPanel.Location"), System.Drawing.Point)
        Me.detailsPanel.Name = "detailsPanel"
        Me.detailsPanel.RightToLeft = CType(ResourceManager1.GetObject("detailsPanel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.detailsPanel, CType(ResourceManager1.GetObject("detailsPanel.ShowHelp"), Boolean))
        Me.detailsPanel.Size = CType(ResourceManager1.GetObject("detailsPanel.Size"), System.Drawing.Size)
        Me.detailsPanel.TabIndex = CType(ResourceManager1.GetObject("detailsPanel.TabIndex"), Integer)
        Me.detailsPanel.Text = ResourceManager1.GetString("detailsPanel.Text")
        Me.detailsPanel.Visible = CType(ResourceManager1.GetObject("detailsPanel.Visible"), Boolean)
        '
        'butShortcut
        '
        Me.butShortcut.AccessibleDescription = ResourceManager1.GetString("butShortcut.AccessibleDescription")
        Me.butShortcut.AccessibleName = ResourceManager1.GetString("butShortcut.AccessibleName")
        Me.butShortcut.Anchor = CType(ResourceManager1.GetObject("butShortcut.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butShortcut.BackColor = System.Drawing.SystemColors.Control
        Me.butShortcut.BackgroundImage = CType(ResourceManager1.GetObject("butShortcut.BackgroundImage"), System.Drawing.Image)
        Me.butShortcut.Dock = CType(ResourceManager1.GetObject("butShortcut.Dock"), System.Windows.Forms.DockStyle)
        Me.butShortcut.Enabled = CType(ResourceManager1.GetObject("butShortcut.Enabled"), Boolean)
        Me.butShortcut.FlatStyle = CType(ResourceManager1.GetObject("butShortcut.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butShortcut.Font = CType(ResourceManager1.GetObject("butShortcut.Font"), System.Drawing.Font)
        Me.butShortcut.ForeColor = System.Drawing.Color.White
        Me.HelpProvider1.SetHelpKeyword(Me.butShortcut, ResourceManager1.GetString("butShortcut.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.butShortcut, CType(ResourceManager1.GetObject("butShortcut.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.butShortcut, ResourceManager1.GetString("butShortcut.HelpString"))
        Me.butShortcut.Image = CType(ResourceManager1.GetObject("butShortcut.Image"), System.Drawing.Image)
        Me.butShortcut.ImageAlign = CType(ResourceManager1.GetObject("butShortcut.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butShortcut.ImageIndex = CType(ResourceManager1.GetObject("butShortcut.ImageIndex"), Integer)
        Me.butShortcut.ImeMode = CType(ResourceManager1.GetObject("butShortcut.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butShortcut.Location = CType(ResourceManager1.GetObject("butShortcut.Location"), System.Drawing.Point)
        Me.butShortcut.Name = "butShortcut"
        Me.butShortcut.RightToLeft = CType(ResourceManager1.GetObject("butShortcut.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.butShortcut, CType(ResourceManager1.GetObject("butShortcut.ShowHelp"), Boolean))
        Me.butShortcut.Size = CType(ResourceManager1.GetObject("butShortcut.Size"), System.Drawing.Size)
        Me.butShortcut.TabIndex = CType(ResourceManager1.GetObject("butShortcut.TabIndex"), Integer)
        Me.butShortcut.Tag = "NoDelete"
        Me.butShortcut.Text = ResourceManager1.GetString("butShortcut.Text")
        Me.butShortcut.TextAlign = CType(ResourceManager1.GetObject("butShortcut.TextAlign"), System.Drawing.ContentAlignment)
        Me.butShortcut.Visible = CType(ResourceManager1.GetObject("butShortcut.Visible"), Boolean)
        '
        'butDetailsButton
        '
        Me.butDetailsButton.AccessibleDescription = ResourceManager1.GetString("butDetailsButton.AccessibleDescription")
        Me.butDetailsButton.AccessibleName = ResourceManager1.GetString("butDetailsButton.AccessibleName")
        Me.butDetailsButton.Anchor = CType(ResourceManager1.GetObject("butDetailsButton.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butDetailsButton.BackColor = System.Drawing.SystemColors.Control
        Me.butDetailsButton.BackgroundImage = CType(ResourceManager1.GetObject("butDetailsButton.BackgroundImage"), System.Drawing.Image)
        Me.butDetailsButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.butDetailsButton.Dock = CType(ResourceManager1.GetObject("butDetailsButton.Dock"), System.Windows.Forms.DockStyle)
        Me.butDetailsButton.Enabled = CType(ResourceManager1.GetObject("butDetailsButton.Enabled"), Boolean)
        Me.butDetailsButton.Font = CType(ResourceManager1.GetObject("butDetailsButton.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.butDetailsButton, ResourceManager1.GetString("butDetailsButton.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.butDetailsButton, CType(ResourceManager1.GetObject("butDetailsButton.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.butDetailsButton, ResourceManager1.GetString("butDetailsButton.HelpString"))
        Me.butDetailsButton.Image = CType(ResourceManager1.GetObject("butDetailsButton.Image"), System.Drawing.Image)
        Me.butDetailsButton.ImeMode = CType(ResourceManager1.GetObject("butDetailsButton.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butDetailsButton.Location = CType(ResourceManager1.GetObject("butDetailsButton.Location"), System.Drawing.Point)
        Me.butDetailsButton.Name = "butDetailsButton"
        Me.butDetailsButton.RightToLeft = CType(ResourceManager1.GetObject("butDetailsButton.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.butDetailsButton, CType(ResourceManager1.GetObject("butDetailsButton.ShowHelp"), Boolean))
        Me.butDetailsButton.Size = CType(ResourceManager1.GetObject("butDetailsButton.Size"), System.Drawing.Size)
        Me.butDetailsButton.SizeMode = CType(ResourceManager1.GetObject("butDetailsButton.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.butDetailsButton.TabIndex = CType(ResourceManager1.GetObject("butDetailsButton.TabIndex"), Integer)
        Me.butDetailsButton.TabStop = False
        Me.butDetailsButton.Tag = "NoDelete"
        Me.butDetailsButton.Text = ResourceManager1.GetString("butDetailsButton.Text")
        Me.butDetailsButton.Visible = CType(ResourceManager1.GetObject("butDetailsButton.Visible"), Boolean)
        '
        'butCopyPass
        '
        Me.butCopyPass.AccessibleDescription = ResourceManager1.GetString("butCopyPass.AccessibleDescription")
        Me.butCopyPass.AccessibleName = ResourceManager1.GetString("butCopyPass.AccessibleName")
        Me.butCopyPass.Anchor = CType(ResourceManager1.GetObject("butCopyPass.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butCopyPass.BackgroundImage = CType(ResourceManager1.GetObject("butCopyPass.BackgroundImage"), System.Drawing.Image)
        Me.butCopyPass.Dock = CType(ResourceManager1.GetObject("butCopyPass.Dock"), System.Windows.Forms.DockStyle)
        Me.butCopyPass.Enabled = CType(ResourceManager1.GetObject("butCopyPass.Enabled"), Boolean)
        Me.butCopyPass.FlatStyle = CType(ResourceManager1.GetObject("butCopyPass.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butCopyPass.Font = CType(ResourceManager1.GetObject("butCopyPass.Font"), System.Drawing.Font)
        Me.butCopyPass.ForeColor = System.Drawing.Color.Transparent
        Me.HelpProvider1.SetHelpKeyword(Me.butCopyPass, ResourceManager1.GetString("butCopyPass.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.butCopyPass, CType(ResourceManager1.GetObject("butCopyPass.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.butCopyPass, ResourceManager1.GetString("butCopyPass.HelpString"))
        Me.butCopyPass.Image = CType(ResourceManager1.GetObject("butCopyPass.Image"), System.Drawing.Image)
        Me.butCopyPass.ImageAlign = CType(ResourceManager1.GetObject("butCopyPass.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butCopyPass.ImageIndex = CType(ResourceManager1.GetObject("butCopyPass.ImageIndex"), Integer)
        Me.butCopyPass.ImeMode = CType(ResourceManager1.GetObject("butCopyPass.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butCopyPass.Location = CType(ResourceManager1.GetObject("butCopyPass.Location"), System.Drawing.Point)
        Me.butCopyPass.Name = "butCopyPass"
        Me.butCopyPass.RightToLeft = CType(ResourceManager1.GetObject("butCopyPass.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.butCopyPass, CType(ResourceManager1.GetObject("butCopyPass.ShowHelp"), Boolean))
        Me.butCopyPass.Size = CType(ResourceManager1.GetObject("butCopyPass.Size"), System.Drawing.Size)
        Me.butCopyPass.TabIndex = CType(ResourceManager1.GetObject("butCopyPass.TabIndex"), Integer)
        Me.butCopyPass.Tag = "NoDelete"
        Me.butCopyPass.Text = ResourceManager1.GetString("butCopyPass.Text")
        Me.butCopyPass.TextAlign = CType(ResourceManager1.GetObject("butCopyPass.TextAlign"), System.Drawing.ContentAlignment)
        Me.butCopyPass.Visible = CType(ResourceManager1.GetObject("butCopyPass.Visible"), Boolean)
        '
        'butCopyText
        '
        Me.butCopyText.AccessibleDescription = ResourceManager1.GetString("butCopyText.AccessibleDescription")
        Me.butCopyText.AccessibleName = ResourceManager1.GetString("butCopyText.AccessibleName")
        Me.butCopyText.Anchor = CType(ResourceManager1.GetObject("butCopyText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butCopyText.BackgroundImage = CType(ResourceManager1.GetObject("butCopyText.BackgroundImage"), System.Drawing.Image)
        Me.butCopyText.Dock = CType(ResourceManager1.GetObject("butCopyText.Dock"), System.Windows.Forms.DockStyle)
        Me.butCopyText.Enabled = CType(ResourceManager1.GetObject("butCopyText.Enabled"), Boolean)
        Me.butCopyText.FlatStyle = CType(ResourceManager1.GetObject("butCopyText.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butCopyText.Font = CType(ResourceManager1.GetObject("butCopyText.Font"), System.Drawing.Font)
        Me.butCopyText.ForeColor = System.Drawing.Color.Transparent
        Me.HelpProvider1.SetHelpKeyword(Me.butCopyText, ResourceManager1.GetString("butCopyText.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.butCopyText, CType(ResourceManager1.GetObject("butCopyText.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.butCopyText, ResourceManager1.GetString("butCopyText.HelpString"))
        Me.butCopyText.Image = CType(ResourceManager1.GetObject("butCopyText.Image"), System.Drawing.Image)
        Me.butCopyText.ImageAlign = CType(ResourceManager1.GetObject("butCopyText.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butCopyText.ImageIndex = CType(ResourceManager1.GetObject("butCopyText.ImageIndex"), Integer)
        Me.butCopyText.ImeMode = CType(ResourceManager1.GetObject("butCopyText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butCopyText.Location = CType(ResourceManager1.GetObject("butCopyText.Location"), System.Drawing.Point)
        Me.butCopyText.Name = "butCopyText"
        Me.butCopyText.RightToLeft = CType(ResourceManager1.GetObject("butCopyText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.butCopyText, CType(ResourceManager1.GetObject("butCopyText.ShowHelp"), Boolean))
        Me.butCopyText.Size = CType(ResourceManager1.GetObject("butCopyText.Size"), System.Drawing.Size)
        Me.butCopyText.TabIndex = CType(ResourceManager1.GetObject("butCopyText.TabIndex"), Integer)
        Me.butCopyText.Tag = "NoDelete"
        Me.butCopyText.Text = ResourceManager1.GetString("butCopyText.Text")
        Me.butCopyText.TextAlign = CType(ResourceManager1.GetObject("butCopyText.TextAlign"), System.Drawing.ContentAlignment)
        Me.butCopyText.Visible = CType(ResourceManager1.GetObject("butCopyText.Visible"), Boolean)
        '
        'butDetailEdit
        '
        Me.butDetailEdit.AccessibleDescription = ResourceManager1.GetString("butDetailEdit.AccessibleDescription")
        Me.butDetailEdit.AccessibleName = ResourceManager1.GetString("butDetailEdit.AccessibleName")
        Me.butDetailEdit.Anchor = CType(ResourceManager1.GetObject("butDetailEdit.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butDetailEdit.BackColor = System.Drawing.SystemColors.Control
        Me.butDetailEdit.BackgroundImage = CType(ResourceManager1.GetObject("butDetailEdit.BackgroundImage"), System.Drawing.Image)
        Me.butDetailEdit.Dock = CType(ResourceManager1.GetObject("butDetailEdit.Dock"), System.Windows.Forms.DockStyle)
        Me.butDetailEdit.Enabled = CType(ResourceManager1.GetObject("butDetailEdit.Enabled"), Boolean)
        Me.butDetailEdit.FlatStyle = CType(ResourceManager1.GetObject("butDetailEdit.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butDetailEdit.Font = CType(ResourceManager1.GetObject("butDetailEdit.Font"), System.Drawing.Font)
        Me.butDetailEdit.ForeColor = System.Drawing.Color.White
        Me.HelpProvider1.SetHelpKeyword(Me.butDetailEdit, ResourceManager1.GetString("butDetailEdit.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.butDetailEdit, CType(ResourceManager1.GetObject("butDetailEdit.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.butDetailEdit, ResourceManager1.GetString("butDetailEdit.HelpString"))
        Me.butDetailEdit.Image = CType(ResourceManager1.GetObject("butDetailEdit.Image"), System.Drawing.Image)
        Me.butDetailEdit.ImageAlign = CType(ResourceManager1.GetObject("butDetailEdit.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butDetailEdit.ImageIndex = CType(ResourceManager1.GetObject("butDetailEdit.ImageIndex"), Integer)
        Me.butDetailEdit.ImeMode = CType(ResourceManager1.GetObject("butDetailEdit.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butDetailEdit.Location = CType(ResourceManager1.GetObject("butDetailEdit.Location"), System.Drawing.Point)
        Me.butDetailEdit.Name = "butDetailEdit"
        Me.butDetailEdit.RightToLeft = CType(ResourceManager1.GetObject("butDetailEdit.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.butDetailEdit, CType(ResourceManager1.GetObject("butDetailEdit.ShowHelp"), Boolean))
        Me.butDetailEdit.Size = CType(ResourceManager1.GetObject("butDetailEdit.Size"), System.Drawing.Size)
        Me.butDetailEdit.TabIndex = CType(ResourceManager1.GetObject("butDetailEdit.TabIndex"), Integer)
        Me.butDetailEdit.Tag = "NoDelete"
        Me.butDetailEdit.Text = ResourceManager1.GetString("butDetailEdit.Text")
        Me.butDetailEdit.TextAlign = CType(ResourceManager1.GetObject("butDetailEdit.TextAlign"), System.Drawing.ContentAlignment)
        Me.butDetailEdit.Visible = CType(ResourceManager1.GetObject("butDetailEdit.Visible"), Boolean)
        '
        'lblDetailsBox
        '
        Me.lblDetailsBox.AccessibleDescription = ResourceManager1.GetString("lblDetailsBox.AccessibleDescription")
        Me.lblDetailsBox.AccessibleName = ResourceManager1.GetString("lblDetailsBox.AccessibleName")
        Me.lblDetailsBox.Anchor = CType(ResourceManager1.GetObject("lblDetailsBox.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDetailsBox.AutoSize = CType(ResourceManager1.GetObject("lblDetailsBox.AutoSize"), Boolean)
        Me.lblDetailsBox.BackColor = System.Drawing.Color.Transparent
        Me.lblDetailsBox.Dock = CType(ResourceManager1.GetObject("lblDetailsBox.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDetailsBox.Enabled = CType(ResourceManager1.GetObject("lblDetailsBox.Enabled"), Boolean)
        Me.lblDetailsBox.Font = CType(ResourceManager1.GetObject("lblDetailsBox.Font"), System.Drawing.Font)
        Me.lblDetailsBox.ForeColor = System.Drawing.Color.FromArgb(CType(33, Byte), CType(93, Byte), CType(198, Byte))
        Me.HelpProvider1.SetHelpKeyword(Me.lblDetailsBox, ResourceManager1.GetString("lblDetailsBox.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.lblDetailsBox, CType(ResourceManager1.GetObject("lblDetailsBox.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.lblDetailsBox, ResourceManager1.GetString("lblDetailsBox.HelpString"))
        Me.lblDetailsBox.Image = CType(ResourceManager1.GetObject("lblDetailsBox.Image"), System.Drawing.Image)
        Me.lblDetailsBox.ImageAlign = CType(ResourceManager1.GetObject("lblDetailsBox.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDetailsBox.ImageIndex = CType(ResourceManager1.GetObject("lblDetailsBox.ImageIndex"), Integer)
        Me.lblDetailsBox.ImeMode = CType(ResourceManager1.GetObject("lblDetailsBox.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDetailsBox.Location = CType(ResourceManager1.GetObject("lblDetailsBox.Location"), System.Drawing.Point)
        Me.lblDetailsBox.Name = "lblDetailsBox"
        Me.lblDetailsBox.RightToLeft = CType(ResourceManager1.GetObject("lblDetailsBox.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.lblDetailsBox, CType(ResourceManager1.GetObject("lblDetailsBox.ShowHelp"), Boolean))
        Me.lblDetailsBox.Size = CType(ResourceManager1.GetObject("lblDetailsBox.Size"), System.Drawing.Size)
        Me.lblDetailsBox.TabIndex = CType(ResourceManager1.GetObject("lblDetailsBox.TabIndex"), Integer)
        Me.lblDetailsBox.Tag = "NoDelete"
        Me.lblDetailsBox.Text = ResourceManager1.GetString("lblDetailsBox.Text")
        Me.lblDetailsBox.TextAlign = CType(ResourceManager1.GetObject("lblDetailsBox.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDetailsBox.Visible = CType(ResourceManager1.GetObject("lblDetailsBox.Visible"), Boolean)
        '
        'infoBackImg
        '
        Me.infoBackImg.AccessibleDescription = ResourceManager1.GetString("infoBackImg.AccessibleDescription")
        Me.infoBackImg.AccessibleName = ResourceManager1.GetString("infoBackImg.AccessibleName")
        Me.infoBackImg.Anchor = CType(ResourceManager1.GetObject("infoBackImg.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.infoBackImg.BackgroundImage = CType(ResourceManager1.GetObject("infoBackImg.BackgroundImage"), System.Drawing.Image)
        Me.infoBackImg.Dock = CType(ResourceManager1.GetObject("infoBackImg.Dock"), System.Windows.Forms.DockStyle)
        Me.infoBackImg.Enabled = CType(ResourceManager1.GetObject("infoBackImg.Enabled"), Boolean)
        Me.infoBackImg.Font = CType(ResourceManager1.GetObject("infoBackImg.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.infoBackImg, ResourceManager1.GetString("infoBackImg.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.infoBackImg, CType(ResourceManager1.GetObject("infoBackImg.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.infoBackImg, ResourceManager1.GetString("infoBackImg.HelpString"))
        Me.infoBackImg.Image = CType(ResourceManager1.GetObject("infoBackImg.Image"), System.Drawing.Image)
        Me.infoBackImg.ImeMode = CType(ResourceManager1.GetObject("infoBackImg.ImeMode"), System.Windows.Forms.ImeMode)
        Me.infoBackImg.Location = CType(ResourceManager1.GetObject("infoBackImg.Location"), System.Drawing.Point)
        Me.infoBackImg.Name = "infoBackImg"
        Me.infoBackImg.RightToLeft = CType(ResourceManager1.GetObject("infoBackImg.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.infoBackImg, CType(ResourceManager1.GetObject("infoBackImg.ShowHelp"), Boolean))
        Me.infoBackImg.Size = CType(ResourceManager1.GetObject("infoBackImg.Size"), System.Drawing.Size)
        Me.infoBackImg.SizeMode = CType(ResourceManager1.GetObject("infoBackImg.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.infoBackImg.TabIndex = CType(ResourceManager1.GetObject("infoBackImg.TabIndex"), Integer)
        Me.infoBackImg.TabStop = False
        Me.infoBackImg.Text = ResourceManager1.GetString("infoBackImg.Text")
        Me.infoBackImg.Visible = CType(ResourceManager1.GetObject("infoBackImg.Visible"), Boolean)
        '
        'panTreeAndList
        '
        Me.panTreeAndList.AccessibleDescription = ResourceManager1.GetString("panTreeAndList.AccessibleDescription")
        Me.panTreeAndList.AccessibleName = ResourceManager1.GetString("panTreeAndList.AccessibleName")
        Me.panTreeAndList.Anchor = CType(ResourceManager1.GetObject("panTreeAndList.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panTreeAndList.AutoScroll = CType(ResourceManager1.GetObject("panTreeAndList.AutoScroll"), Boolean)
        Me.panTreeAndList.AutoScrollMargin = CType(ResourceManager1.GetObject("panTreeAndList.AutoScrollMargin"), System.Drawing.Size)
        Me.panTreeAndList.AutoScrollMinSize = CType(ResourceManager1.GetObject("panTreeAndList.AutoScrollMinSize"), System.Drawing.Size)
        Me.panTreeAndList.BackColor = System.Drawing.Color.Transparent
        Me.panTreeAndList.BackgroundImage = CType(ResourceManager1.GetObject("panTreeAndList.BackgroundImage"), System.Drawing.Image)
        Me.panTreeAndList.Controls.Add(Me.Splitter1)
        Me.panTreeAndList.Controls.Add(Me.ListView)
        Me.panTreeAndList.Controls.Add(Me.treeViewGfx)
        Me.panTreeAndList.Dock = CType(ResourceManager1.GetObject("panTreeAndList.Dock"), System.Windows.Forms.DockStyle)
        Me.panTreeAndList.Enabled = CType(ResourceManager1.GetObject("panTreeAndList.Enabled"), Boolean)
        Me.panTreeAndList.Font = CType(ResourceManager1.GetObject("panTreeAndList.Font"), System.Drawing.Font)
        Me.panTreeAndList.ForeColor = System.Drawing.Color.Black
        Me.HelpProvider1.SetHelpKeyword(Me.panTreeAndList, ResourceManager1.GetString("panTreeAndList.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.panTreeAndList, CType(ResourceManager1.GetObject("panTreeAndList.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.panTreeAndList, ResourceManager1.GetString("panTreeAndList.HelpString"))
        Me.panTreeAndList.ImeMode = CType(ResourceManager1.GetObject("panTreeAndList.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panTreeAndList.Location = CType(ResourceManager1.GetObject("panTreeAndList.Location"), System.Drawing.Point)
        Me.panTreeAndList.Name = "panTreeAndList"
        Me.panTreeAndList.RightToLeft = CType(ResourceManager1.GetObject("panTreeAndList.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.panTreeAndList, CType(ResourceManager1.GetObject("panTreeAndList.ShowHelp"), Boolean))
        Me.panTreeAndList.Size = CType(ResourceManager1.GetObject("panTreeAndList.Size"), System.Drawing.Size)
        Me.panTreeAndList.TabIndex = CType(ResourceManager1.GetObject("panTreeAndList.TabIndex"), Integer)
        Me.panTreeAndList.Text = ResourceManager1.GetString("panTreeAndList.Text")
        Me.panTreeAndList.Visible = CType(ResourceManager1.GetObject("panTreeAndList.Visible"), Boolean)
        '
        'Splitter1
        '
        Me.Splitter1.AccessibleDescription = ResourceManager1.GetString("Splitter1.AccessibleDescription")
        Me.Splitter1.AccessibleName = ResourceManager1.GetString("Splitter1.AccessibleName")
        Me.Splitter1.Anchor = CType(ResourceManager1.GetObject("Splitter1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Splitter1.BackColor = System.Drawing.SystemColors.Control
        Me.Splitter1.BackgroundImage = CType(ResourceManager1.GetObject("Splitter1.BackgroundImage"), System.Drawing.Image)
        Me.Splitter1.Dock = CType(ResourceManager1.GetObject("Splitter1.Dock"), System.Windows.Forms.DockStyle)
        Me.Splitter1.Enabled = CType(ResourceManager1.GetObject("Splitter1.Enabled"), Boolean)
        Me.Splitter1.Font = CType(ResourceManager1.GetObject("Splitter1.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.Splitter1, ResourceManager1.GetString("Splitter1.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.Splitter1, CType(ResourceManager1.GetObject("Splitter1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.Splitter1, ResourceManager1.GetString("Splitter1.HelpString"))
        Me.Splitter1.ImeMode = CType(ResourceManager1.GetObject("Splitter1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Splitter1.Location = CType(ResourceManager1.GetObject("Splitter1.Location"), System.Drawing.Point)
        Me.Splitter1.MinExtra = CType(ResourceManager1.GetObject("Splitter1.MinExtra"), Integer)
        Me.Splitter1.MinSize = CType(ResourceManager1.GetObject("Splitter1.MinSize"), Integer)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.RightToLeft = CType(ResourceManager1.GetObject("Splitter1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.Splitter1, CType(ResourceManager1.GetObject("Splitter1.ShowHelp"), Boolean))
        Me.Splitter1.Size = CType(ResourceManager1.GetObject("Splitter1.Size"), System.Drawing.Size)
        Me.Splitter1.TabIndex = CType(ResourceManager1.GetObject("Splitter1.TabIndex"), Integer)
        Me.Splitter1.TabStop = False
        Me.Splitter1.Visible = CType(ResourceManager1.GetObject("Splitter1.Visible"), Boolean)
        '
        'ListView
        '
        Me.ListView.AccessibleDescription = ResourceManager1.GetString("ListView.AccessibleDescription")
        Me.ListView.AccessibleName = ResourceManager1.GetString("ListView.AccessibleName")
        Me.ListView.Alignment = CType(ResourceManager1.GetObject("ListView.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.ListView.AllowColumnReorder = True
        Me.ListView.AllowDrop = True
        Me.ListView.Anchor = CType(ResourceManager1.GetObject("ListView.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ListView.BackColor = System.Drawing.Color.White
        Me.ListView.BackgroundImage = CType(ResourceManager1.GetObject("ListView.BackgroundImage"), System.Drawing.Image)
        Me.ListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmName, Me.clmType, Me.clmDescription, Me.clmCreated, Me.clmModified})
        Me.ListView.ContextMenu = Me.EditContextMenu
        Me.ListView.Dock = CType(ResourceManager1.GetObject("ListView.Dock"), System.Windows.Forms.DockStyle)
        Me.ListView.Enabled = CType(ResourceManager1.GetObject("ListView.Enabled"), Boolean)
        Me.ListView.Font = CType(ResourceManager1.GetObject("ListView.Font"), System.Drawing.Font)
        Me.ListView.ForeColor = System.Drawing.Color.Black
        Me.ListView.GridLines = True
        Me.ListView.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.HelpProvider1.SetHelpKeyword(Me.ListView, ResourceManager1.GetString("ListView.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.ListView, CType(ResourceManager1.GetObject("ListView.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.ListView, ResourceManager1.GetString("ListView.HelpString"))
        Me.ListView.HideSelection = False
        Me.ListView.ImeMode = CType(ResourceManager1.GetObject("ListView.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ListView.LabelEdit = True
        Me.ListView.LabelWrap = CType(ResourceManager1.GetObject("ListView.LabelWrap"), Boolean)
        Me.ListView.LargeImageList = Me.largeTVImages
        Me.ListView.Location = CType(ResourceManager1.GetObject("ListView.Location"), System.Drawing.Point)
        Me.ListView.Name = "ListView"
        Me.ListView.RightToLeft = CType(ResourceManager1.GetObject("ListView.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.ListView, CType(ResourceManager1.GetObject("ListView.ShowHelp"), Boolean))
        Me.ListView.Size = CType(ResourceManager1.GetObject("ListView.Size"), System.Drawing.Size)
        Me.ListView.SmallImageList = Me.TVImages
        Me.ListView.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ListView.TabIndex = CType(ResourceManager1.GetObject("ListView.TabIndex"), Integer)
        Me.ListView.Text = ResourceManager1.GetString("ListView.Text")
        Me.ListView.View = System.Windows.Forms.View.Details
        Me.ListView.Visible = CType(ResourceManager1.GetObject("ListView.Visible"), Boolean)
        '
        'clmName
        '
        Me.clmName.Text = ResourceManager1.GetString("clmName.Text")
        Me.clmName.TextAlign = CType(ResourceManager1.GetObject("clmName.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.clmName.Width = CType(ResourceManager1.GetObject("clmName.Width"), Integer)
        '
        'clmType
        '
        Me.clmType.Text = ResourceManager1.GetString("clmType.Text")
        Me.clmType.TextAlign = CType(ResourceManager1.GetObject("clmType.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.clmType.Width = CType(ResourceManager1.GetObject("clmType.Width"), Integer)
        '
        'clmDescription
        '
        Me.clmDescription.Text = ResourceManager1.GetString("clmDescription.Text")
        Me.clmDescription.TextAlign = CType(ResourceManager1.GetObject("clmDescription.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.clmDescription.Width = CType(ResourceManager1.GetObject("clmDescription.Width"), Integer)
        '
        'clmCreated
        '
        Me.clmCreated.Text = ResourceManager1.GetString("clmCreated.Text")
        Me.clmCreated.TextAlign = CType(ResourceManager1.GetObject("clmCreated.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.clmCreated.Width = CType(ResourceManager1.GetObject("clmCreated.Width"), Integer)
        '
        'clmModified
        '
        Me.clmModified.Text = ResourceManager1.GetString("clmModified.Text")
        Me.clmModified.TextAlign = CType(ResourceManager1.GetObject("clmModified.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.clmModified.Width = CType(ResourceManager1.GetObject("clmModified.Width"), Integer)
        '
        'treeViewGfx
        '
        Me.treeViewGfx.AccessibleDescription = ResourceManager1.GetString("treeViewGfx.AccessibleDescription")
        Me.treeViewGfx.AccessibleName = ResourceManager1.GetString("treeViewGfx.AccessibleName")
        Me.treeViewGfx.AllowDrop = True
        Me.treeViewGfx.Anchor = CType(ResourceManager1.GetObject("treeViewGfx.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.treeViewGfx.BackColor = System.Drawing.Color.White
        Me.treeViewGfx.BackgroundImage = CType(ResourceManager1.GetObject("treeViewGfx.BackgroundImage"), System.Drawing.Image)
        Me.treeViewGfx.Dock = CType(ResourceManager1.GetObject("treeViewGfx.Dock"), System.Windows.Forms.DockStyle)
        Me.treeViewGfx.Enabled = CType(ResourceManager1.GetObject("treeViewGfx.Enabled"), Boolean)
        Me.treeViewGfx.Font = CType(ResourceManager1.GetObject("treeViewGfx.Font"), System.Drawing.Font)
        Me.treeViewGfx.ForeColor = System.Drawing.Color.Black
        Me.HelpProvider1.SetHelpKeyword(Me.treeViewGfx, ResourceManager1.GetString("treeViewGfx.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.treeViewGfx, CType(ResourceManager1.GetObject("treeViewGfx.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.treeViewGfx, ResourceManager1.GetString("treeViewGfx.HelpString"))
        Me.treeViewGfx.HideSelection = False
        Me.treeViewGfx.ImageIndex = CType(ResourceManager1.GetObject("treeViewGfx.ImageIndex"), Integer)
        Me.treeViewGfx.ImageList = Me.TVImages
        Me.treeViewGfx.ImeMode = CType(ResourceManager1.GetObject("treeViewGfx.ImeMode"), System.Windows.Forms.ImeMode)
        Me.treeViewGfx.Indent = CType(ResourceManager1.GetObject("treeViewGfx.Indent"), Integer)
        Me.treeViewGfx.ItemHeight = CType(ResourceManager1.GetObject("treeViewGfx.ItemHeight"), Integer)
        Me.treeViewGfx.LabelEdit = True
        Me.treeViewGfx.Location = CType(ResourceManager1.GetObject("treeViewGfx.Location"), System.Drawing.Point)
        Me.treeViewGfx.Name = "treeViewGfx"
        Me.treeViewGfx.PathSeparator = "/"
        Me.treeViewGfx.RightToLeft = CType(ResourceManager1.GetObject("treeViewGfx.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.treeViewGfx.SelectedImageIndex = CType(ResourceManager1.GetObject("treeViewGfx.SelectedImageIndex"), Integer)
        Me.HelpProvider1.SetShowHelp(Me.treeViewGfx, CType(ResourceManager1.GetObject("treeViewGfx.ShowHelp"), Boolean))
        Me.treeViewGfx.Size = CType(ResourceManager1.GetObject("treeViewGfx.Size"), System.Drawing.Size)
        Me.treeViewGfx.TabIndex = CType(ResourceManager1.GetObject("treeViewGfx.TabIndex"), Integer)
        Me.treeViewGfx.Text = ResourceManager1.GetString("treeViewGfx.Text")
        Me.treeViewGfx.Visible = CType(ResourceManager1.GetObject("treeViewGfx.Visible"), Boolean)
        '
        'UpDownImages
        '
        Me.UpDownImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.UpDownImages.ImageSize = CType(ResourceManager1.GetObject("UpDownImages.ImageSize"), System.Drawing.Size)
        Me.UpDownImages.ImageStream = CType(ResourceManager1.GetObject("UpDownImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.UpDownImages.TransparentColor = System.Drawing.Color.Transparent
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = ResourceManager1.GetString("HelpProvider1.HelpNamespace")
        '
        'MainForm
        '
        Me.AccessibleDescription = ResourceManager1.GetString("$this.AccessibleDescription")
        Me.AccessibleName = ResourceManager1.GetString("$this.AccessibleName")
        Me.AllowDrop = True
        Me.AutoScale = False
        Me.AutoScaleBaseSize = CType(ResourceManager1.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(ResourceManager1.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(ResourceManager1.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(ResourceManager1.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(ResourceManager1.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(ResourceManager1.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.panAll)
        Me.Controls.Add(Me.StatusBar1)
        Me.Enabled = CType(ResourceManager1.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(ResourceManager1.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.Color.Black
        Me.HelpButton = True
        Me.HelpProvider1.SetHelpKeyword(Me, ResourceManager1.GetString("$this.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me, CType(ResourceManager1.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me, ResourceManager1.GetString("$this.HelpString"))
        Me.Icon = CType(ResourceManager1.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(ResourceManager1.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(ResourceManager1.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(ResourceManager1.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = CType(ResourceManager1.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "MainForm"
        Me.RightToLeft = CType(ResourceManager1.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me, CType(ResourceManager1.GetObject("$this.ShowHelp"), Boolean))
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = CType(ResourceManager1.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = ResourceManager1.GetString("$this.Text")
        Me.panAll.ResumeLayout(False)
        Me.panToolbar.ResumeLayout(False)
        Me.panPath.ResumeLayout(False)
        Me.panDetails.ResumeLayout(False)
        Me.SearchPanel.ResumeLayout(False)
        Me.actionPanel.ResumeLayout(False)
        Me.detailsPanel.ResumeLayout(False)
        Me.panTreeAndList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
