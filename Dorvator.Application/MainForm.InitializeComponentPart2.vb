Imports Dorvator.UI.Style
Imports Dorvator.Application.Information
Imports Dorvator.Data.Registry
Imports Dorvator.UI.Dialog.Register
Imports Dorvator.Data.Encrypt
Imports Dorvator.Data.File
Imports Dorvator.Data.Common
Imports Dorvator.Data.Password
Imports Dorvator.UI.Dialog
Imports Dorvator.Globalization.Language
Imports Dorvator.Globalization.Language.Resource
Imports Dorvator.Error
Imports Dorvator.Error.ErrorHandler
Imports Dorvator.UI.Dialog.AboutDialog
Imports Dorvator.Utilities
Imports Dorvator.UI.Dialog.InformationDialog
Imports Dorvator.Data.Option
Imports Dorvator.UI.Dialog.QuestionDialog
Imports Dorvator.UI.Options
Imports Dorvator.Data.DataStorage
Imports Dorvator.UI
Imports Dorvator.License
Imports Dorvator.UI.Dialog.CalendarDialog
Imports Dorvator.Application.Privacy.History
Imports System.Security.Permissions
Imports AesLib
Imports System.Environment
Imports System.IO.IsolatedStorage
Imports Dorvator.UI.Dialog.BackupReminderDialog

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MainForm))
        Me.MenuItem18.Enabled = CType(resources.GetObject("MenuItem18.Enabled"), Boolean)
        Me.MenuItem18.Index = 1
        Me.MenuItem18.Shortcut = CType(resources.GetObject("MenuItem18.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem18.ShowShortcut = CType(resources.GetObject("MenuItem18.ShowShortcut"), Boolean)
        Me.MenuItem18.Text = resources.GetString("MenuItem18.Text")
        Me.MenuItem18.Visible = CType(resources.GetObject("MenuItem18.Visible"), Boolean)
        Me.mnuViewSupportTickets.Enabled = CType(resources.GetObject("mnuViewSupportTickets.Enabled"), Boolean)
        Me.mnuViewSupportTickets.Index = 2
        Me.mnuViewSupportTickets.Shortcut = CType(resources.GetObject("mnuViewSupportTickets.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuViewSupportTickets.ShowShortcut = CType(resources.GetObject("mnuViewSupportTickets.ShowShortcut"), Boolean)
        Me.mnuViewSupportTickets.Text = resources.GetString("mnuViewSupportTickets.Text")
        Me.mnuViewSupportTickets.Visible = CType(resources.GetObject("mnuViewSupportTickets.Visible"), Boolean)
        Me.mnuSendSupportTicket.Enabled = CType(resources.GetObject("mnuSendSupportTicket.Enabled"), Boolean)
        Me.mnuSendSupportTicket.Index = 3
        Me.mnuSendSupportTicket.Shortcut = CType(resources.GetObject("mnuSendSupportTicket.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuSendSupportTicket.ShowShortcut = CType(resources.GetObject("mnuSendSupportTicket.ShowShortcut"), Boolean)
        Me.mnuSendSupportTicket.Text = resources.GetString("mnuSendSupportTicket.Text")
        Me.mnuSendSupportTicket.Visible = CType(resources.GetObject("mnuSendSupportTicket.Visible"), Boolean)
        Me.MenuItem16.Enabled = CType(resources.GetObject("MenuItem16.Enabled"), Boolean)
        Me.MenuItem16.Index = 4
        Me.MenuItem16.Shortcut = CType(resources.GetObject("MenuItem16.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem16.ShowShortcut = CType(resources.GetObject("MenuItem16.ShowShortcut"), Boolean)
        Me.MenuItem16.Text = resources.GetString("MenuItem16.Text")
        Me.MenuItem16.Visible = CType(resources.GetObject("MenuItem16.Visible"), Boolean)
        Me.mnuUnregister.Enabled = CType(resources.GetObject("mnuUnregister.Enabled"), Boolean)
        Me.mnuUnregister.Index = 5
        Me.mnuUnregister.Shortcut = CType(resources.GetObject("mnuUnregister.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuUnregister.ShowShortcut = CType(resources.GetObject("mnuUnregister.ShowShortcut"), Boolean)
        Me.mnuUnregister.Text = resources.GetString("mnuUnregister.Text")
        Me.mnuUnregister.Visible = CType(resources.GetObject("mnuUnregister.Visible"), Boolean)
        Me.MenuItem8.Enabled = CType(resources.GetObject("MenuItem8.Enabled"), Boolean)
        Me.MenuItem8.Index = 6
        Me.MenuItem8.Shortcut = CType(resources.GetObject("MenuItem8.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem8.ShowShortcut = CType(resources.GetObject("MenuItem8.ShowShortcut"), Boolean)
        Me.MenuItem8.Text = resources.GetString("MenuItem8.Text")
        Me.MenuItem8.Visible = CType(resources.GetObject("MenuItem8.Visible"), Boolean)
        Me.mnuVisitDorvaTor.Enabled = CType(resources.GetObject("mnuVisitDorvaTor.Enabled"), Boolean)
        Me.mnuVisitDorvaTor.Index = 7
        Me.mnuVisitDorvaTor.Shortcut = CType(resources.GetObject("mnuVisitDorvaTor.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuVisitDorvaTor.ShowShortcut = CType(resources.GetObject("mnuVisitDorvaTor.ShowShortcut"), Boolean)
        Me.mnuVisitDorvaTor.Text = resources.GetString("mnuVisitDorvaTor.Text")
        Me.mnuVisitDorvaTor.Visible = CType(resources.GetObject("mnuVisitDorvaTor.Visible"), Boolean)
        Me.mnuGotoHomePage.Enabled = CType(resources.GetObject("mnuGotoHomePage.Enabled"), Boolean)
        Me.mnuGotoHomePage.Index = 8
        Me.mnuGotoHomePage.Shortcut = CType(resources.GetObject("mnuGotoHomePage.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuGotoHomePage.ShowShortcut = CType(resources.GetObject("mnuGotoHomePage.ShowShortcut"), Boolean)
        Me.mnuGotoHomePage.Text = resources.GetString("mnuGotoHomePage.Text")
        Me.mnuGotoHomePage.Visible = CType(resources.GetObject("mnuGotoHomePage.Visible"), Boolean)
        Me.MenuItem14.Enabled = CType(resources.GetObject("MenuItem14.Enabled"), Boolean)
        Me.MenuItem14.Index = 9
        Me.MenuItem14.Shortcut = CType(resources.GetObject("MenuItem14.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem14.ShowShortcut = CType(resources.GetObject("MenuItem14.ShowShortcut"), Boolean)
        Me.MenuItem14.Text = resources.GetString("MenuItem14.Text")
        Me.MenuItem14.Visible = CType(resources.GetObject("MenuItem14.Visible"), Boolean)
        Me.mnuAbout.Enabled = CType(resources.GetObject("mnuAbout.Enabled"), Boolean)
        Me.mnuAbout.Index = 10
        Me.mnuAbout.Shortcut = CType(resources.GetObject("mnuAbout.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuAbout.ShowShortcut = CType(resources.GetObject("mnuAbout.ShowShortcut"), Boolean)
        Me.mnuAbout.Text = resources.GetString("mnuAbout.Text")
        Me.mnuAbout.Visible = CType(resources.GetObject("mnuAbout.Visible"), Boolean)
        Me.mnuRegisterSoftware.Enabled = CType(resources.GetObject("mnuRegisterSoftware.Enabled"), Boolean)
        Me.mnuRegisterSoftware.Index = 7
        Me.mnuRegisterSoftware.Shortcut = CType(resources.GetObject("mnuRegisterSoftware.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuRegisterSoftware.ShowShortcut = CType(resources.GetObject("mnuRegisterSoftware.ShowShortcut"), Boolean)
        Me.mnuRegisterSoftware.Text = resources.GetString("mnuRegisterSoftware.Text")
        Me.mnuRegisterSoftware.Visible = CType(resources.GetObject("mnuRegisterSoftware.Visible"), Boolean)
        Me.viewsContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ctxMnuTreeview, Me.ctxMnuList, Me.ctxMnuSmallIcons, Me.ctxMnuLargeIcons, Me.ctxMnuDetails})
        Me.viewsContextMenu.RightToLeft = CType(resources.GetObject("viewsContextMenu.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ctxMnuTreeview.Enabled = CType(resources.GetObject("ctxMnuTreeview.Enabled"), Boolean)
        Me.ctxMnuTreeview.Index = 0
        Me.ctxMnuTreeview.RadioCheck = True
        Me.ctxMnuTreeview.Shortcut = CType(resources.GetObject("ctxMnuTreeview.Shortcut"), System.Windows.Forms.Shortcut)
        Me.ctxMnuTreeview.ShowShortcut = CType(resources.GetObject("ctxMnuTreeview.ShowShortcut"), Boolean)
        Me.ctxMnuTreeview.Text = resources.GetString("ctxMnuTreeview.Text")
        Me.ctxMnuTreeview.Visible = CType(resources.GetObject("ctxMnuTreeview.Visible"), Boolean)
        Me.ctxMnuList.Enabled = CType(resources.GetObject("ctxMnuList.Enabled"), Boolean)
        Me.ctxMnuList.Index = 1
        Me.ctxMnuList.RadioCheck = True
        Me.ctxMnuList.Shortcut = CType(resources.GetObject("ctxMnuList.Shortcut"), System.Windows.Forms.Shortcut)
        Me.ctxMnuList.ShowShortcut = CType(resources.GetObject("ctxMnuList.ShowShortcut"), Boolean)
        Me.ctxMnuList.Text = resources.GetString("ctxMnuList.Text")
        Me.ctxMnuList.Visible = CType(resources.GetObject("ctxMnuList.Visible"), Boolean)
        Me.ctxMnuSmallIcons.Enabled = CType(resources.GetObject("ctxMnuSmallIcons.Enabled"), Boolean)
        Me.ctxMnuSmallIcons.Index = 2
        Me.ctxMnuSmallIcons.RadioCheck = True
        Me.ctxMnuSmallIcons.Shortcut = CType(resources.GetObject("ctxMnuSmallIcons.Shortcut"), System.Windows.Forms.Shortcut)
        Me.ctxMnuSmallIcons.ShowShortcut = CType(resources.GetObject("ctxMnuSmallIcons.ShowShortcut"), Boolean)
        Me.ctxMnuSmallIcons.Text = resources.GetString("ctxMnuSmallIcons.Text")
        Me.ctxMnuSmallIcons.Visible = CType(resources.GetObject("ctxMnuSmallIcons.Visible"), Boolean)
        Me.ctxMnuLargeIcons.Enabled = CType(resources.GetObject("ctxMnuLargeIcons.Enabled"), Boolean)
        Me.ctxMnuLargeIcons.Index = 3
        Me.ctxMnuLargeIcons.RadioCheck = True
        Me.ctxMnuLargeIcons.Shortcut = CType(resources.GetObject("ctxMnuLargeIcons.Shortcut"), System.Windows.Forms.Shortcut)
        Me.ctxMnuLargeIcons.ShowShortcut = CType(resources.GetObject("ctxMnuLargeIcons.ShowShortcut"), Boolean)
        Me.ctxMnuLargeIcons.Text = resources.GetString("ctxMnuLargeIcons.Text")
        Me.ctxMnuLargeIcons.Visible = CType(resources.GetObject("ctxMnuLargeIcons.Visible"), Boolean)
        Me.ctxMnuDetails.Enabled = CType(resources.GetObject("ctxMnuDetails.Enabled"), Boolean)
        Me.ctxMnuDetails.Index = 4
        Me.ctxMnuDetails.RadioCheck = True
        Me.ctxMnuDetails.Shortcut = CType(resources.GetObject("ctxMnuDetails.Shortcut"), System.Windows.Forms.Shortcut)
        Me.ctxMnuDetails.ShowShortcut = CType(resources.GetObject("ctxMnuDetails.ShowShortcut"), Boolean)
        Me.ctxMnuDetails.Text = resources.GetString("ctxMnuDetails.Text")
        Me.ctxMnuDetails.Visible = CType(resources.GetObject("ctxMnuDetails.Visible"), Boolean)
        Me.toolbarI.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.toolbarI.ImageSize = CType(resources.GetObject("toolbarI.ImageSize"), System.Drawing.Size)
        Me.toolbarI.ImageStream = CType(resources.GetObject("toolbarI.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.toolbarI.TransparentColor = System.Drawing.Color.Transparent
        Me.StatusBar1.AccessibleDescription = resources.GetString("StatusBar1.AccessibleDescription")
        Me.StatusBar1.AccessibleName = resources.GetString("StatusBar1.AccessibleName")
        Me.StatusBar1.Anchor = CType(resources.GetObject("StatusBar1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.StatusBar1.BackgroundImage = CType(resources.GetObject("StatusBar1.BackgroundImage"), System.Drawing.Image)
        Me.StatusBar1.Dock = CType(resources.GetObject("StatusBar1.Dock"), System.Windows.Forms.DockStyle)
        Me.StatusBar1.Enabled = CType(resources.GetObject("StatusBar1.Enabled"), Boolean)
        Me.StatusBar1.Font = CType(resources.GetObject("StatusBar1.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.StatusBar1, resources.GetString("StatusBar1.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.StatusBar1, CType(resources.GetObject("StatusBar1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.StatusBar1, resources.GetString("StatusBar1.HelpString"))
        Me.StatusBar1.ImeMode = CType(resources.GetObject("StatusBar1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.StatusBar1.Location = CType(resources.GetObject("StatusBar1.Location"), System.Drawing.Point)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.RightToLeft = CType(resources.GetObject("StatusBar1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.StatusBar1, CType(resources.GetObject("StatusBar1.ShowHelp"), Boolean))
        Me.StatusBar1.Size = CType(resources.GetObject("StatusBar1.Size"), System.Drawing.Size)
        Me.StatusBar1.TabIndex = CType(resources.GetObject("StatusBar1.TabIndex"), Integer)
        Me.StatusBar1.Text = resources.GetString("StatusBar1.Text")
        Me.StatusBar1.Visible = CType(resources.GetObject("StatusBar1.Visible"), Boolean)
        Me.largeTVImages.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.largeTVImages.ImageSize = CType(resources.GetObject("largeTVImages.ImageSize"), System.Drawing.Size)
        Me.largeTVImages.ImageStream = CType(resources.GetObject("largeTVImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.largeTVImages.TransparentColor = System.Drawing.Color.Transparent
        Me.EditContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditCtxCut, Me.mnuEditCtxCopy, Me.mnuEditCtxPaste, Me.mnuEditCtxDelete, Me.MenuItem11, Me.mnuEditCtxRename})
        Me.EditContextMenu.RightToLeft = CType(resources.GetObject("EditContextMenu.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.mnuEditCtxCut.Enabled = CType(resources.GetObject("mnuEditCtxCut.Enabled"), Boolean)
        Me.mnuEditCtxCut.Index = 0
        Me.mnuEditCtxCut.Shortcut = CType(resources.GetObject("mnuEditCtxCut.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditCtxCut.ShowShortcut = CType(resources.GetObject("mnuEditCtxCut.ShowShortcut"), Boolean)
        Me.mnuEditCtxCut.Text = resources.GetString("mnuEditCtxCut.Text")
        Me.mnuEditCtxCut.Visible = CType(resources.GetObject("mnuEditCtxCut.Visible"), Boolean)
        Me.mnuEditCtxCopy.Enabled = CType(resources.GetObject("mnuEditCtxCopy.Enabled"), Boolean)
        Me.mnuEditCtxCopy.Index = 1
        Me.mnuEditCtxCopy.Shortcut = CType(resources.GetObject("mnuEditCtxCopy.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditCtxCopy.ShowShortcut = CType(resources.GetObject("mnuEditCtxCopy.ShowShortcut"), Boolean)
        Me.mnuEditCtxCopy.Text = resources.GetString("mnuEditCtxCopy.Text")
        Me.mnuEditCtxCopy.Visible = CType(resources.GetObject("mnuEditCtxCopy.Visible"), Boolean)
        Me.mnuEditCtxPaste.Enabled = CType(resources.GetObject("mnuEditCtxPaste.Enabled"), Boolean)
        Me.mnuEditCtxPaste.Index = 2
        Me.mnuEditCtxPaste.Shortcut = CType(resources.GetObject("mnuEditCtxPaste.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditCtxPaste.ShowShortcut = CType(resources.GetObject("mnuEditCtxPaste.ShowShortcut"), Boolean)
        Me.mnuEditCtxPaste.Text = resources.GetString("mnuEditCtxPaste.Text")
        Me.mnuEditCtxPaste.Visible = CType(resources.GetObject("mnuEditCtxPaste.Visible"), Boolean)
        Me.mnuEditCtxDelete.Enabled = CType(resources.GetObject("mnuEditCtxDelete.Enabled"), Boolean)
        Me.mnuEditCtxDelete.Index = 3
        Me.mnuEditCtxDelete.Shortcut = CType(resources.GetObject("mnuEditCtxDelete.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditCtxDelete.ShowShortcut = CType(resources.GetObject("mnuEditCtxDelete.ShowShortcut"), Boolean)
        Me.mnuEditCtxDelete.Text = resources.GetString("mnuEditCtxDelete.Text")
        Me.mnuEditCtxDelete.Visible = CType(resources.GetObject("mnuEditCtxDelete.Visible"), Boolean)
        Me.MenuItem11.Enabled = CType(resources.GetObject("MenuItem11.Enabled"), Boolean)
        Me.MenuItem11.Index = 4
        Me.MenuItem11.Shortcut = CType(resources.GetObject("MenuItem11.Shortcut"), System.Windows.Forms.Shortcut)
        Me.MenuItem11.ShowShortcut = CType(resources.GetObject("MenuItem11.ShowShortcut"), Boolean)
        Me.MenuItem11.Text = resources.GetString("MenuItem11.Text")
        Me.MenuItem11.Visible = CType(resources.GetObject("MenuItem11.Visible"), Boolean)
        Me.mnuEditCtxRename.Enabled = CType(resources.GetObject("mnuEditCtxRename.Enabled"), Boolean)
        Me.mnuEditCtxRename.Index = 5
        Me.mnuEditCtxRename.Shortcut = CType(resources.GetObject("mnuEditCtxRename.Shortcut"), System.Windows.Forms.Shortcut)
        Me.mnuEditCtxRename.ShowShortcut = CType(resources.GetObject("mnuEditCtxRename.ShowShortcut"), Boolean)
        Me.mnuEditCtxRename.Text = resources.GetString("mnuEditCtxRename.Text")
        Me.mnuEditCtxRename.Visible = CType(resources.GetObject("mnuEditCtxRename.Visible"), Boolean)
        Me.panAll.AccessibleDescription = resources.GetString("panAll.AccessibleDescription")
        Me.panAll.AccessibleName = resources.GetString("panAll.AccessibleName")
        Me.panAll.Anchor = CType(resources.GetObject("panAll.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panAll.AutoScroll = CType(resources.GetObject("panAll.AutoScroll"), Boolean)
        Me.panAll.AutoScrollMargin = CType(resources.GetObject("panAll.AutoScrollMargin"), System.Drawing.Size)
        Me.panAll.AutoScrollMinSize = CType(resources.GetObject("panAll.AutoScrollMinSize"), System.Drawing.Size)
        Me.panAll.BackColor = System.Drawing.Color.Transparent
        Me.panAll.BackgroundImage = CType(resources.GetObject("panAll.BackgroundImage"), System.Drawing.Image)
        Me.panAll.Controls.Add(Me.panToolbar)
        Me.panAll.Controls.Add(Me.panPath)
        Me.panAll.Controls.Add(Me.panDetails)
        Me.panAll.Controls.Add(Me.panTreeAndList)
        Me.panAll.Dock = CType(resources.GetObject("panAll.Dock"), System.Windows.Forms.DockStyle)
        Me.panAll.Enabled = CType(resources.GetObject("panAll.Enabled"), Boolean)
        Me.panAll.Font = CType(resources.GetObject("panAll.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.panAll, resources.GetString("panAll.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.panAll, CType(resources.GetObject("panAll.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.panAll, resources.GetString("panAll.HelpString"))
        Me.panAll.ImeMode = CType(resources.GetObject("panAll.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panAll.Location = CType(resources.GetObject("panAll.Location"), System.Drawing.Point)
        Me.panAll.Name = "panAll"
        Me.panAll.RightToLeft = CType(resources.GetObject("panAll.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.panAll, CType(resources.GetObject("panAll.ShowHelp"), Boolean))
        Me.panAll.Size = CType(resources.GetObject("panAll.Size"), System.Drawing.Size)
        Me.panAll.TabIndex = CType(resources.GetObject("panAll.TabIndex"), Integer)
        Me.panAll.Text = resources.GetString("panAll.Text")
        Me.panAll.Visible = CType(resources.GetObject("panAll.Visible"), Boolean)
        Me.panToolbar.AccessibleDescription = resources.GetString("panToolbar.AccessibleDescription")
        Me.panToolbar.AccessibleName = resources.GetString("panToolbar.AccessibleName")
        Me.panToolbar.Anchor = CType(resources.GetObject("panToolbar.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panToolbar.AutoScroll = CType(resources.GetObject("panToolbar.AutoScroll"), Boolean)
        Me.panToolbar.AutoScrollMargin = CType(resources.GetObject("panToolbar.AutoScrollMargin"), System.Drawing.Size)
        Me.panToolbar.AutoScrollMinSize = CType(resources.GetObject("panToolbar.AutoScrollMinSize"), System.Drawing.Size)
        Me.panToolbar.BackgroundImage = CType(resources.GetObject("panToolbar.BackgroundImage"), System.Drawing.Image)
        Me.panToolbar.Controls.Add(Me.gbToolbarBottom)
        Me.panToolbar.Controls.Add(Me.pbBanner)
        Me.panToolbar.Controls.Add(Me.ToolBar1)
        Me.panToolbar.Dock = CType(resources.GetObject("panToolbar.Dock"), System.Windows.Forms.DockStyle)
        Me.panToolbar.Enabled = CType(resources.GetObject("panToolbar.Enabled"), Boolean)
        Me.panToolbar.Font = CType(resources.GetObject("panToolbar.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.panToolbar, resources.GetString("panToolbar.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.panToolbar, CType(resources.GetObject("panToolbar.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.panToolbar, resources.GetString("panToolbar.HelpString"))
        Me.panToolbar.ImeMode = CType(resources.GetObject("panToolbar.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panToolbar.Location = CType(resources.GetObject("panToolbar.Location"), System.Drawing.Point)
        Me.panToolbar.Name = "panToolbar"
        Me.panToolbar.RightToLeft = CType(resources.GetObject("panToolbar.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.panToolbar, CType(resources.GetObject("panToolbar.ShowHelp"), Boolean))
        Me.panToolbar.Size = CType(resources.GetObject("panToolbar.Size"), System.Drawing.Size)
        Me.panToolbar.TabIndex = CType(resources.GetObject("panToolbar.TabIndex"), Integer)
        Me.panToolbar.Text = resources.GetString("panToolbar.Text")
        Me.panToolbar.Visible = CType(resources.GetObject("panToolbar.Visible"), Boolean)
        Me.gbToolbarBottom.AccessibleDescription = resources.GetString("gbToolbarBottom.AccessibleDescription")
        Me.gbToolbarBottom.AccessibleName = resources.GetString("gbToolbarBottom.AccessibleName")
        Me.gbToolbarBottom.Anchor = CType(resources.GetObject("gbToolbarBottom.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbToolbarBottom.BackgroundImage = CType(resources.GetObject("gbToolbarBottom.BackgroundImage"), System.Drawing.Image)
        Me.gbToolbarBottom.Dock = CType(resources.GetObject("gbToolbarBottom.Dock"), System.Windows.Forms.DockStyle)
        Me.gbToolbarBottom.Enabled = CType(resources.GetObject("gbToolbarBottom.Enabled"), Boolean)
        Me.gbToolbarBottom.Font = CType(resources.GetObject("gbToolbarBottom.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.gbToolbarBottom, resources.GetString("gbToolbarBottom.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.gbToolbarBottom, CType(resources.GetObject("gbToolbarBottom.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.gbToolbarBottom, resources.GetString("gbToolbarBottom.HelpString"))
        Me.gbToolbarBottom.ImeMode = CType(resources.GetObject("gbToolbarBottom.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbToolbarBottom.Location = CType(resources.GetObject("gbToolbarBottom.Location"), System.Drawing.Point)
        Me.gbToolbarBottom.Name = "gbToolbarBottom"
        Me.gbToolbarBottom.RightToLeft = CType(resources.GetObject("gbToolbarBottom.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.gbToolbarBottom, CType(resources.GetObject("gbToolbarBottom.ShowHelp"), Boolean))
        Me.gbToolbarBottom.Size = CType(resources.GetObject("gbToolbarBottom.Size"), System.Drawing.Size)
        Me.gbToolbarBottom.TabIndex = CType(resources.GetObject("gbToolbarBottom.TabIndex"), Integer)
        Me.gbToolbarBottom.TabStop = False
        Me.gbToolbarBottom.Text = resources.GetString("gbToolbarBottom.Text")
        Me.gbToolbarBottom.Visible = CType(resources.GetObject("gbToolbarBottom.Visible"), Boolean)
        Me.pbBanner.AccessibleDescription = resources.GetString("pbBanner.AccessibleDescription")
        Me.pbBanner.AccessibleName = resources.GetString("pbBanner.AccessibleName")
        Me.pbBanner.Anchor = CType(resources.GetObject("pbBanner.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbBanner.BackgroundImage = CType(resources.GetObject("pbBanner.BackgroundImage"), System.Drawing.Image)
        Me.pbBanner.Dock = CType(resources.GetObject("pbBanner.Dock"), System.Windows.Forms.DockStyle)
        Me.pbBanner.Enabled = CType(resources.GetObject("pbBanner.Enabled"), Boolean)
        Me.pbBanner.Font = CType(resources.GetObject("pbBanner.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.pbBanner, resources.GetString("pbBanner.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.pbBanner, CType(resources.GetObject("pbBanner.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.pbBanner, resources.GetString("pbBanner.HelpString"))
        Me.pbBanner.Image = CType(resources.GetObject("pbBanner.Image"), System.Drawing.Image)
        Me.pbBanner.ImeMode = CType(resources.GetObject("pbBanner.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbBanner.Location = CType(resources.GetObject("pbBanner.Location"), System.Drawing.Point)
        Me.pbBanner.Name = "pbBanner"
        Me.pbBanner.RightToLeft = CType(resources.GetObject("pbBanner.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.pbBanner, CType(resources.GetObject("pbBanner.ShowHelp"), Boolean))
        Me.pbBanner.Size = CType(resources.GetObject("pbBanner.Size"), System.Drawing.Size)
        Me.pbBanner.SizeMode = CType(resources.GetObject("pbBanner.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbBanner.TabIndex = CType(resources.GetObject("pbBanner.TabIndex"), Integer)
        Me.pbBanner.TabStop = False
        Me.pbBanner.Text = resources.GetString("pbBanner.Text")
        Me.pbBanner.Visible = CType(resources.GetObject("pbBanner.Visible"), Boolean)
        Me.ToolBar1.AccessibleDescription = resources.GetString("ToolBar1.AccessibleDescription")
        Me.ToolBar1.AccessibleName = resources.GetString("ToolBar1.AccessibleName")
        Me.ToolBar1.Anchor = CType(resources.GetObject("ToolBar1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ToolBar1.Appearance = CType(resources.GetObject("ToolBar1.Appearance"), System.Windows.Forms.ToolBarAppearance)
        Me.ToolBar1.AutoSize = CType(resources.GetObject("ToolBar1.AutoSize"), Boolean)
        Me.ToolBar1.BackgroundImage = CType(resources.GetObject("ToolBar1.BackgroundImage"), System.Drawing.Image)
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.butSave, Me.s0, Me.butParentFolder, Me.s1, Me.butNewPass, Me.butNewFolder, Me.butDelete, Me.s2, Me.butDetails, Me.s3, Me.butFolder, Me.butViews, Me.butLockdown})
        Me.ToolBar1.ButtonSize = CType(resources.GetObject("ToolBar1.ButtonSize"), System.Drawing.Size)
        Me.ToolBar1.Dock = CType(resources.GetObject("ToolBar1.Dock"), System.Windows.Forms.DockStyle)
        Me.ToolBar1.DropDownArrows = CType(resources.GetObject("ToolBar1.DropDownArrows"), Boolean)
        Me.ToolBar1.Enabled = CType(resources.GetObject("ToolBar1.Enabled"), Boolean)
        Me.ToolBar1.Font = CType(resources.GetObject("ToolBar1.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.ToolBar1, resources.GetString("ToolBar1.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.ToolBar1, CType(resources.GetObject("ToolBar1.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.ToolBar1, resources.GetString("ToolBar1.HelpString"))
        Me.ToolBar1.ImageList = Me.toolbarI
        Me.ToolBar1.ImeMode = CType(resources.GetObject("ToolBar1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ToolBar1.Location = CType(resources.GetObject("ToolBar1.Location"), System.Drawing.Point)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.RightToLeft = CType(resources.GetObject("ToolBar1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.ToolBar1, CType(resources.GetObject("ToolBar1.ShowHelp"), Boolean))
        Me.ToolBar1.ShowToolTips = CType(resources.GetObject("ToolBar1.ShowToolTips"), Boolean)
        Me.ToolBar1.Size = CType(resources.GetObject("ToolBar1.Size"), System.Drawing.Size)
        Me.ToolBar1.TabIndex = CType(resources.GetObject("ToolBar1.TabIndex"), Integer)
        Me.ToolBar1.TextAlign = CType(resources.GetObject("ToolBar1.TextAlign"), System.Windows.Forms.ToolBarTextAlign)
        Me.ToolBar1.Visible = CType(resources.GetObject("ToolBar1.Visible"), Boolean)
        Me.ToolBar1.Wrappable = CType(resources.GetObject("ToolBar1.Wrappable"), Boolean)
        Me.butSave.Enabled = CType(resources.GetObject("butSave.Enabled"), Boolean)
        Me.butSave.ImageIndex = CType(resources.GetObject("butSave.ImageIndex"), Integer)
        Me.butSave.Tag = "save"
        Me.butSave.Text = resources.GetString("butSave.Text")
        Me.butSave.ToolTipText = resources.GetString("butSave.ToolTipText")
        Me.butSave.Visible = CType(resources.GetObject("butSave.Visible"), Boolean)
        Me.s0.Enabled = CType(resources.GetObject("s0.Enabled"), Boolean)
        Me.s0.ImageIndex = CType(resources.GetObject("s0.ImageIndex"), Integer)
        Me.s0.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.s0.Text = resources.GetString("s0.Text")
        Me.s0.ToolTipText = resources.GetString("s0.ToolTipText")
        Me.s0.Visible = CType(resources.GetObject("s0.Visible"), Boolean)
        Me.butParentFolder.Enabled = CType(resources.GetObject("butParentFolder.Enabled"), Boolean)
        Me.butParentFolder.ImageIndex = CType(resources.GetObject("butParentFolder.ImageIndex"), Integer)
        Me.butParentFolder.Tag = "parent"
        Me.butParentFolder.Text = resources.GetString("butParentFolder.Text")
        Me.butParentFolder.ToolTipText = resources.GetString("butParentFolder.ToolTipText")
        Me.butParentFolder.Visible = CType(resources.GetObject("butParentFolder.Visible"), Boolean)
        Me.s1.Enabled = CType(resources.GetObject("s1.Enabled"), Boolean)
        Me.s1.ImageIndex = CType(resources.GetObject("s1.ImageIndex"), Integer)
        Me.s1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.s1.Text = resources.GetString("s1.Text")
        Me.s1.ToolTipText = resources.GetString("s1.ToolTipText")
        Me.s1.Visible = CType(resources.GetObject("s1.Visible"), Boolean)
        Me.butNewPass.Enabled = CType(resources.GetObject("butNewPass.Enabled"), Boolean)
        Me.butNewPass.ImageIndex = CType(resources.GetObject("butNewPass.ImageIndex"), Integer)
        Me.butNewPass.Tag = "new"
        Me.butNewPass.Text = resources.GetString("butNewPass.Text")
        Me.butNewPass.ToolTipText = resources.GetString("butNewPass.ToolTipText")
        Me.butNewPass.Visible = CType(resources.GetObject("butNewPass.Visible"), Boolean)
        Me.butNewFolder.Enabled = CType(resources.GetObject("butNewFolder.Enabled"), Boolean)
        Me.butNewFolder.ImageIndex = CType(resources.GetObject("butNewFolder.ImageIndex"), Integer)
        Me.butNewFolder.Tag = "newfolder"
        Me.butNewFolder.Text = resources.GetString("butNewFolder.Text")
        Me.butNewFolder.ToolTipText = resources.GetString("butNewFolder.ToolTipText")
        Me.butNewFolder.Visible = CType(resources.GetObject("butNewFolder.Visible"), Boolean)
        Me.butDelete.Enabled = CType(resources.GetObject("butDelete.Enabled"), Boolean)
        Me.butDelete.ImageIndex = CType(resources.GetObject("butDelete.ImageIndex"), Integer)
        Me.butDelete.Tag = "delete"
        Me.butDelete.Text = resources.GetString("butDelete.Text")
        Me.butDelete.ToolTipText = resources.GetString("butDelete.ToolTipText")
        Me.butDelete.Visible = CType(resources.GetObject("butDelete.Visible"), Boolean)
        Me.s2.Enabled = CType(resources.GetObject("s2.Enabled"), Boolean)
        Me.s2.ImageIndex = CType(resources.GetObject("s2.ImageIndex"), Integer)
        Me.s2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.s2.Text = resources.GetString("s2.Text")
        Me.s2.ToolTipText = resources.GetString("s2.ToolTipText")
        Me.s2.Visible = CType(resources.GetObject("s2.Visible"), Boolean)
        Me.butDetails.Enabled = CType(resources.GetObject("butDetails.Enabled"), Boolean)
        Me.butDetails.ImageIndex = CType(resources.GetObject("butDetails.ImageIndex"), Integer)
        Me.butDetails.Tag = "details"
        Me.butDetails.Text = resources.GetString("butDetails.Text")
        Me.butDetails.ToolTipText = resources.GetString("butDetails.ToolTipText")
        Me.butDetails.Visible = CType(resources.GetObject("butDetails.Visible"), Boolean)
        Me.s3.Enabled = CType(resources.GetObject("s3.Enabled"), Boolean)
        Me.s3.ImageIndex = CType(resources.GetObject("s3.ImageIndex"), Integer)
        Me.s3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        Me.s3.Text = resources.GetString("s3.Text")
        Me.s3.ToolTipText = resources.GetString("s3.ToolTipText")
        Me.s3.Visible = CType(resources.GetObject("s3.Visible"), Boolean)
        Me.butFolder.Enabled = CType(resources.GetObject("butFolder.Enabled"), Boolean)
        Me.butFolder.ImageIndex = CType(resources.GetObject("butFolder.ImageIndex"), Integer)
        Me.butFolder.Tag = "folder"
        Me.butFolder.Text = resources.GetString("butFolder.Text")
        Me.butFolder.ToolTipText = resources.GetString("butFolder.ToolTipText")
        Me.butFolder.Visible = CType(resources.GetObject("butFolder.Visible"), Boolean)
        Me.butViews.DropDownMenu = Me.viewsContextMenu
        Me.butViews.Enabled = CType(resources.GetObject("butViews.Enabled"), Boolean)
        Me.butViews.ImageIndex = CType(resources.GetObject("butViews.ImageIndex"), Integer)
        Me.butViews.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton
        Me.butViews.Tag = "views"
        Me.butViews.Text = resources.GetString("butViews.Text")
        Me.butViews.ToolTipText = resources.GetString("butViews.ToolTipText")
        Me.butViews.Visible = CType(resources.GetObject("butViews.Visible"), Boolean)
        Me.butLockdown.Enabled = CType(resources.GetObject("butLockdown.Enabled"), Boolean)
        Me.butLockdown.ImageIndex = CType(resources.GetObject("butLockdown.ImageIndex"), Integer)
        Me.butLockdown.Tag = "lockdown"
        Me.butLockdown.Text = resources.GetString("butLockdown.Text")
        Me.butLockdown.ToolTipText = resources.GetString("butLockdown.ToolTipText")
        Me.butLockdown.Visible = CType(resources.GetObject("butLockdown.Visible"), Boolean)
        Me.panPath.AccessibleDescription = resources.GetString("panPath.AccessibleDescription")
        Me.panPath.AccessibleName = resources.GetString("panPath.AccessibleName")
        Me.panPath.Anchor = CType(resources.GetObject("panPath.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panPath.AutoScroll = CType(resources.GetObject("panPath.AutoScroll"), Boolean)
        Me.panPath.AutoScrollMargin = CType(resources.GetObject("panPath.AutoScrollMargin"), System.Drawing.Size)
        Me.panPath.AutoScrollMinSize = CType(resources.GetObject("panPath.AutoScrollMinSize"), System.Drawing.Size)
        Me.panPath.BackgroundImage = CType(resources.GetObject("panPath.BackgroundImage"), System.Drawing.Image)
        Me.panPath.Controls.Add(Me.cboFullPath)
        Me.panPath.Controls.Add(Me.lblGo)
        Me.panPath.Controls.Add(Me.butGo)
        Me.panPath.Controls.Add(Me.lblPath)
        Me.panPath.Dock = CType(resources.GetObject("panPath.Dock"), System.Windows.Forms.DockStyle)
        Me.panPath.Enabled = CType(resources.GetObject("panPath.Enabled"), Boolean)
        Me.panPath.Font = CType(resources.GetObject("panPath.Font"), System.Drawing.Font)
        Me.panPath.ForeColor = System.Drawing.Color.Black
        Me.HelpProvider1.SetHelpKeyword(Me.panPath, resources.GetString("panPath.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.panPath, CType(resources.GetObject("panPath.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.panPath, resources.GetString("panPath.HelpString"))
        Me.panPath.ImeMode = CType(resources.GetObject("panPath.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panPath.Location = CType(resources.GetObject("panPath.Location"), System.Drawing.Point)
        Me.panPath.Name = "panPath"
        Me.panPath.RightToLeft = CType(resources.GetObject("panPath.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.panPath, CType(resources.GetObject("panPath.ShowHelp"), Boolean))
        Me.panPath.Size = CType(resources.GetObject("panPath.Size"), System.Drawing.Size)
        Me.panPath.TabIndex = CType(resources.GetObject("panPath.TabIndex"), Integer)
        Me.panPath.Text = resources.GetString("panPath.Text")
        Me.panPath.Visible = CType(resources.GetObject("panPath.Visible"), Boolean)
        Me.cboFullPath.AccessibleDescription = resources.GetString("cboFullPath.AccessibleDescription")
        Me.cboFullPath.AccessibleName = resources.GetString("cboFullPath.AccessibleName")
        Me.cboFullPath.Anchor = CType(resources.GetObject("cboFullPath.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.cboFullPath.BackColor = System.Drawing.Color.White
        Me.cboFullPath.BackgroundImage = CType(resources.GetObject("cboFullPath.BackgroundImage"), System.Drawing.Image)
        Me.cboFullPath.Dock = CType(resources.GetObject("cboFullPath.Dock"), System.Windows.Forms.DockStyle)
        Me.cboFullPath.Enabled = CType(resources.GetObject("cboFullPath.Enabled"), Boolean)
        Me.cboFullPath.Font = CType(resources.GetObject("cboFullPath.Font"), System.Drawing.Font)
        Me.cboFullPath.ForeColor = System.Drawing.Color.Black
        Me.HelpProvider1.SetHelpKeyword(Me.cboFullPath, resources.GetString("cboFullPath.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.cboFullPath, CType(resources.GetObject("cboFullPath.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.cboFullPath, resources.GetString("cboFullPath.HelpString"))
        Me.cboFullPath.ImeMode = CType(resources.GetObject("cboFullPath.ImeMode"), System.Windows.Forms.ImeMode)
        Me.cboFullPath.IntegralHeight = CType(resources.GetObject("cboFullPath.IntegralHeight"), Boolean)
        Me.cboFullPath.ItemHeight = CType(resources.GetObject("cboFullPath.ItemHeight"), Integer)
        Me.cboFullPath.Location = CType(resources.GetObject("cboFullPath.Location"), System.Drawing.Point)
        Me.cboFullPath.MaxDropDownItems = CType(resources.GetObject("cboFullPath.MaxDropDownItems"), Integer)
        Me.cboFullPath.MaxLength = CType(resources.GetObject("cboFullPath.MaxLength"), Integer)
        Me.cboFullPath.Name = "cboFullPath"
        Me.cboFullPath.RightToLeft = CType(resources.GetObject("cboFullPath.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.cboFullPath, CType(resources.GetObject("cboFullPath.ShowHelp"), Boolean))
        Me.cboFullPath.Size = CType(resources.GetObject("cboFullPath.Size"), System.Drawing.Size)
        Me.cboFullPath.TabIndex = CType(resources.GetObject("cboFullPath.TabIndex"), Integer)
        Me.cboFullPath.Text = resources.GetString("cboFullPath.Text")
        Me.cboFullPath.Visible = CType(resources.GetObject("cboFullPath.Visible"), Boolean)
        Me.lblGo.AccessibleDescription = resources.GetString("lblGo.AccessibleDescription")
        Me.lblGo.AccessibleName = resources.GetString("lblGo.AccessibleName")
        Me.lblGo.Anchor = CType(resources.GetObject("lblGo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblGo.AutoSize = CType(resources.GetObject("lblGo.AutoSize"), Boolean)
        Me.lblGo.Dock = CType(resources.GetObject("lblGo.Dock"), System.Windows.Forms.DockStyle)
        Me.lblGo.Enabled = CType(resources.GetObject("lblGo.Enabled"), Boolean)
        Me.lblGo.Font = CType(resources.GetObject("lblGo.Font"), System.Drawing.Font)
        Me.HelpProvider1.SetHelpKeyword(Me.lblGo, resources.GetString("lblGo.HelpKeyword"))
        Me.HelpProvider1.SetHelpNavigator(Me.lblGo, CType(resources.GetObject("lblGo.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.HelpProvider1.SetHelpString(Me.lblGo, resources.GetString("lblGo.HelpString"))
        Me.lblGo.Image = CType(resources.GetObject("lblGo.Image"), System.Drawing.Image)
        Me.lblGo.ImageAlign = CType(resources.GetObject("lblGo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblGo.ImageIndex = CType(resources.GetObject("lblGo.ImageIndex"), Integer)
        Me.lblGo.ImeMode = CType(resources.GetObject("lblGo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblGo.Location = CType(resources.GetObject("lblGo.Location"), System.Drawing.Point)
        Me.lblGo.Name = "lblGo"
        Me.lblGo.RightToLeft = CType(resources.GetObject("lblGo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.HelpProvider1.SetShowHelp(Me.lblGo, CType(resources.GetObject("lblGo.ShowHelp"), Boolean))
        Me.lblGo.Size = CType(resources.GetObject("lblGo.Size"), System.Drawing.Size)
        Me.lblGo.TabIndex = CType(resources.GetObject("lblGo.TabIndex"), Integer)
        Me.lblGo.Text = resources.GetString("lblGo.Text")
        Me.lblGo.TextAlign = CType(resources.GetObject("lblGo.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblGo.Visible = CType(resources.GetObject("lblGo.Visible"), Boolean)
        Me.butGo.AccessibleDescription = resources.GetString("butGo.AccessibleDescription")
        Me.butGo.AccessibleName = resources.GetString("butGo.AccessibleName")
        Me.butGo.Anchor = CType(resources.GetObject("butGo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butGo.BackgroundImage = CType(resources.GetObject("butGo.BackgroundImage"), System.Drawing.Image)
        Me.butGo.Dock = CType(resources.GetObject("butGo.Dock"), System.Windows.Forms.DockStyle)
        Me.butGo.Enabled = CType(resources.GetObject("butGo.Enabled"), Boolean)
        Me.butGo.FlatStyle = CType(resources.GetObject("butGo.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butGo.Font = CType(resources.GetObject("butGo.Font"), System.Drawing.Font)
        Me.butGo.ForeColor = System.Drawing.Color.White
    End Sub

End Class
