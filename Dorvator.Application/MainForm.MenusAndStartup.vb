' Handles the main window's menu commands together with the startup and automatic-lockdown
' helpers. Settings pass through the shared ClassOptions handler: view toggles write "1"/"0" flags
' into it, GetOptions reads them back to lay out the form, and the Options dialog path rebuilds
' the handler from MainForm.xml and reapplies it. Open databases live in the fixed-size
' WindowsData array indexed by ActiveWindow. NewDatabase fills a free slot and SwitchWindows picks
' one and calls WindowChanged, which builds a fresh TVobj that drives the tree, list and panels.
' FirstTimeUserSetup acts only on the FirstTime flag that InitFilesAndFolders sets, so the folder
' setup has to run first for shortcuts to be made.
Imports System.Resources
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.IO
Imports System.Timers

Imports Dorvator.Data
Imports Dorvator.Data.DataStorage
Imports Dorvator.Data.Option
Imports Dorvator.Error
Imports Dorvator.Utilities
Imports Dorvator.Globalization.Language
Imports Dorvator.Globalization.Language.Resource
Imports Dorvator.UI
Imports Dorvator.UI.Dialog
Imports Dorvator.Data.Registry

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form

#Region " Options "

	''' <summary>
	''' Saves the current settings first so that pending changes, such as view toggles, are on disk
	''' before the Options dialog works on the files.
	''' </summary>
	Private Sub mnuOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
		ClassOptions.Save()
		Dim OptionsList() As String = {"MainForm.xml", "Intro.xml", _
			"TemplateDesigner.xml", "AdvancedPolicies.xml", "TreeView.xml", "ChangePasswordDialog.xml"}
		' Listed in the same order as OptionsList, so index 3 pairs AdvancedPolicies.xml with
		' AdvancedPoliciesCustom; the TreeView entry has no Custom suffix.
		Dim customresources() As Resource = {New Resource(oConsts.RootNamespace, "MainFormCustom"), _
			New Resource(oConsts.RootNamespace, "IntroCustom"), _
			New Resource(oConsts.RootNamespace, "TemplateDesignerCustom"), _
			New Resource(oConsts.RootNamespace, "AdvancedPoliciesCustom"), _
			New Resource(oConsts.RootNamespace, "TreeView"), _
			New Resource(oConsts.RootNamespace, "ChangePasswordDialogCustom")}
		Dim frm As Options
		frm = New Dorvator.UI.Options(AppInfo, OptionsList, customresources)
		If frm.DisplayDialog() = DialogResult.OK Then
			' The old handler is replaced rather than reused, so values the dialog wrote are read
			' back from MainForm.xml before the form and any open tree view reapply them.
			ClassOptions = New OptionHandler(AppInfo, FileSystem.UserOptionsPath & "\MainForm.xml")
			GetOptions()
			If Not TVobj Is Nothing Then
				TVobj.GetOptions()
				TVobj.RefreshTreeview()
				TVobj.RefreshListView()
			End If
		End If
	End Sub

#End Region

#Region " View Menu "

	''' <summary>
	''' Flips the check mark and the panel visibility together and stores the choice under
	''' ShowToolbar for GetOptions. It then reruns the resize handler so the other controls take up
	''' or give back the space; storing is skipped while no options handler exists.
	''' </summary>
	Private Sub mnuToolbar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuToolbar.Click
		mnuToolbar.Checked = Not mnuToolbar.Checked
		panToolbar.Visible = mnuToolbar.Checked
		If Not ClassOptions Is Nothing Then
			ClassOptions.SetOption("ShowToolbar", If(mnuToolbar.Checked, "1", "0"))
		End If
		MainForm_Resize(Nothing, Nothing)
	End Sub

	''' <summary>
	''' Same pattern as the toolbar toggle, stored under ShowFullPath.
	''' </summary>
	Private Sub mnuFullPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFullPath.Click
		mnuFullPath.Checked = Not mnuFullPath.Checked
		panPath.Visible = mnuFullPath.Checked
		If Not ClassOptions Is Nothing Then
			ClassOptions.SetOption("ShowFullPath", If(mnuFullPath.Checked, "1", "0"))
		End If
		MainForm_Resize(Nothing, Nothing)
	End Sub

	''' <summary>
	''' Same pattern again, stored under ShowStatusBar.
	''' </summary>
	Private Sub mnuViewStatusBar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewStatusBar.Click
		mnuViewStatusBar.Checked = Not mnuViewStatusBar.Checked
		StatusBar1.Visible = mnuViewStatusBar.Checked
		If Not ClassOptions Is Nothing Then
			ClassOptions.SetOption("ShowStatusBar", If(mnuViewStatusBar.Checked, "1", "0"))
		End If
		MainForm_Resize(Nothing, Nothing)
	End Sub

#End Region

#Region " Database Menu "

	' Show a dialog to get the Location and a Name for the new database.
	Private Sub NewDatabase()
		Dim i As Integer
		Try
			' Finds the first empty slot. If the loop ends without Exit For, i equals
			' MaxNumberOfDatabases, for example 10 with a 10-slot limit, and the thrown message
			' goes through the error dialog before returning.
			For i = 0 To MaxNumberOfDatabases - 1
				If WindowsData(i) Is Nothing Then Exit For
			Next
			If i = MaxNumberOfDatabases Then Throw New Exception(Res.GetString("OutOfDatabaseStorageSpace"))
		Catch ex As Exception
			ErrorHandler.ShowDialog()
			Exit Sub
		End Try

		' The new slot starts with a localized placeholder name in the configured database folder;
		' SwitchWindows then activates it, which builds its TVobj.
		WindowsData(i) = New WindowData(Res.GetString("NewDatabase"), False, _
			ClassOptions.GetOption("PasswordDatabaseFolder"), Res, AppInfo)

		SwitchWindows(i)
	End Sub

	' Switches to a new window
	' Will try to switch to the SuggestedNewActiveWindow, otherwise will go up
	' Otherwise will move on!
	Private Function SwitchWindows(ByVal SuggestedNewActiveWindow As Integer) As Boolean
		Try
			Dim i, NewActiveWindow, LastActiveWindow As Integer

			' Get New Value for Active
			NewActiveWindow = -1

			' Searches upward from the suggested index, then wraps to the slots below it. Example:
			' if slots 0 and 2 are filled, 3 is suggested and nothing from 3 up is filled, the
			' first loop finds nothing and the second picks 0.
			For i = SuggestedNewActiveWindow To UBound(WindowsData)
				If WindowsData(i) Is Nothing = False Then
					NewActiveWindow = i
					Exit For
				End If
			Next

			If NewActiveWindow = -1 Then
				For i = 0 To SuggestedNewActiveWindow - 1
					If WindowsData(i) Is Nothing = False Then
						NewActiveWindow = i
						Exit For
					End If
				Next
			End If

			' With no open window, the function leaves ActiveWindow unchanged and returns the
			' default False.
			If NewActiveWindow = -1 Then Exit Function

			' change the active window
			LastActiveWindow = ActiveWindow
			ActiveWindow = NewActiveWindow
			If WindowChanged(True) = False Then
				ActiveWindow = LastActiveWindow
				WindowChanged(True)
				Return False
			Else
				Return True
			End If
		Catch ex As Exception
			ErrorHandler.ShowDialog()
			Return False
		End Try
	End Function

	Private Sub CloseDatabase(ByVal Index As Integer)
		Dim Text As String

		' The prompt substitutes %1 with the file name without extension for a new database, or
		' with the full File value for an existing one.
		If WindowsData(Index).IsNew Then
			Text = Res.GetString("ReallyExit").Replace("%1", Path.GetFileNameWithoutExtension(WindowsData(Index).File))
		Else
			Text = Res.GetString("ReallyExit").Replace("%1", WindowsData(Index).File)
		End If
		Dim Result As DialogResult
		Dim Question As New QuestionDialog(AppInfo, "MainForm.xml", "ShowExitDialog", Text)
		' "Do not show again" goes into this form's handler of MainForm.xml, which exit writes.
		Question.ClassOptions = ClassOptions
		' Only a Yes answer saves. The slot is cleared after either answer, so No drops unsaved
		' changes. If Save throws, the slot is left as it was.
		Result = Question.DisplayDialog(DialogResult.Yes)
		If DialogResult.Yes = Result Then
			WindowsData(Index).Save()
		End If

		WindowsData(Index) = Nothing
	End Sub

#End Region

#Region " Options Menu (Options, Override) "

	''' <summary>
	''' Lets the user pick a template from the template folder and opens it in the designer, which
	''' also gets the descriptions built by InitCustomResources; Cancel does nothing.
	''' </summary>
	Private Sub mnuOpenTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOpenTemplate.Click
		Dim frmTemplateList As New TemplateList(AppInfo, largeTVImages, TVImages, _
			ClassOptions.GetOption("PasswordTemplateFolder"))
		If frmTemplateList.ShowDialog() = Windows.Forms.DialogResult.OK Then
			Dim frmDesigner As New TemplateDesigner(AppInfo)
			frmDesigner.EditTemplate(largeTVImages, TVImages, TVImagesDescription, _
				ClassOptions.GetOption("PasswordTemplateFolder"), frmTemplateList.Filename)
			frmDesigner.ShowDialog()
		End If
	End Sub

#End Region

#Region " Action Menu (Lockdown, Clear data, Override mode, New Data Sheet)"

	Private Sub mnuViewNewDataSheet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewNewDataSheet.Click
		NewDataSheet()
	End Sub

	Private Sub mnuActionNewFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuActionNewFolder.Click
		If TVobj Is Nothing Then Exit Sub

		' InputBox returns an empty string both on Cancel and on an empty entry, so neither case
		' creates a folder.
		Dim NewFolderName As String = InputBox(Res.GetString("NewFolderPrompt") & ":", _
			Res.GetString("NewFolderPromptTitle"), Res.GetString("NewFolder"))
		If NewFolderName <> "" Then TVobj.NewFolder(NewFolderName)
	End Sub

	Private Sub mnyActionEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnyActionEdit.Click
		' Reuses the detail panel's Edit button, so the menu item and the button behave the same.
		butDetailEdit.PerformClick()
	End Sub

	Private Sub NewDataSheet()
		If TVobj Is Nothing Then Exit Sub

		Try
			Dim NewRowGuid As Guid
			Dim frmTemplateList As New TemplateList(AppInfo, largeTVImages, TVImages, _
				ClassOptions.GetOption("PasswordTemplateFolder"))
			If frmTemplateList.ShowDialog() = Windows.Forms.DialogResult.OK Then
				' Add template
				Dim NewTemplateRow As Guid
				' The chosen template is added to the active database first, which gives the GUID
				' that the new row refers to.
				NewTemplateRow = WindowsData(ActiveWindow).DataStorage.AddTemplate(frmTemplateList.Filename)

				' Get template Row type
				Dim NewRowParent As System.Xml.XmlNode
				NewRowParent = WindowsData(ActiveWindow).DataStorage.GetRowNode(TVobj.selectedNode)
				' When the selection is itself a data sheet, the new row goes beside it under that
				' sheet's parent; otherwise it goes under the selected node.
				If WindowsData(ActiveWindow).DataStorage.GetRowType(TVobj.selectedNode) = PasswordStorage.RowType.DataSheet Then
					NewRowParent = NewRowParent.ParentNode
				End If

				' Add New dataSheet row
				NewRowGuid = WindowsData(ActiveWindow).DataStorage.AddPasswordRow(Res.GetString("NewDataSheet"), _
				 NewTemplateRow, True, NewRowParent)
				TVobj.SelectNode(NewRowGuid)

				'Edit new node
				If EditCurrent(NewRowGuid) <> DialogResult.OK Then
					WindowsData(ActiveWindow).DataStorage.DeleteNode(NewRowGuid, True)
					TVobj.RefreshTreeview()
					TVobj.RefreshListView()
				Else
					WindowsData(ActiveWindow).DataStorage.Name(CurrentCultureName, NewRowGuid) = _
						WindowsData(ActiveWindow).DataStorage.Name(CurrentCultureName, NewRowGuid)
					TVobj.DataChanged()
				End If
			End If
		Catch ex As Exception
			ErrorHandler.ShowDialog()
		End Try
	End Sub

	' Formats the content of a specific GUID as text
	Private Function FormatText(ByVal cultureName As String, ByVal InGuid As Guid)
		Try
			' Puts an upper-cased localized Confidential banner and a blank line in front of the
			' formatted sheet. On error the dialog is shown and callers receive Nothing.
			Dim s As String = "*** " & Res.GetString("Confidential").ToUpper & " ***" & vbCrLf & vbCrLf
			s &= WindowsData(ActiveWindow).DataStorage.GetFormattedDataSheet(cultureName, InGuid)
			Return s
		Catch ex As Exception
			ErrorHandler.ShowDialog()
		End Try
	End Function

#End Region

#Region " Auxillary Functions "

	' Copies the view menu items to popup menu
	Private Sub CopyViewMenu()
		' Only copies the check states, so the context menu stays in step with the View menu only
		' if this runs again after each view change.
		ctxMnuTreeview.Checked = mnuViewTreeview.Checked
		ctxMnuList.Checked = mnuViewList.Checked
		ctxMnuDetails.Checked = mnuViewDetails.Checked
		ctxMnuSmallIcons.Checked = mnuViewSmallIcons.Checked
		ctxMnuLargeIcons.Checked = mnuViewLargeIcons.Checked
	End Sub

	' Resets the title when TVObject = nothing
	Private Sub ResetTitle()
		Text = "Dorvator " & AppInfo.Name
	End Sub

	' When changing windows
	Private Function WindowChanged(Optional ByVal Initialize As Boolean = False) As Boolean
		' With Initialize, a locked database has to unlock first. A failed unlock returns False
		' before TVobj is replaced, which leaves the previous view objects for SwitchWindows to
		' restore.
		If Initialize Then

			If WindowsData(ActiveWindow).IsLocked Then
				If WindowsData(ActiveWindow).Unlock = False Then Return False
			End If

			' A new TVClass replaces the previous one and binds the active database to the shared
			' controls, panels and this form.
			TVobj = New TVClass(AppInfo, treeViewGfx, WindowsData(ActiveWindow).DataStorage, _
				ToolBar1, detailsPanel, StatusBar1, actionPanel, ListView, cboFullPath, Me, _
				WindowsData(ActiveWindow), SearchPanel)
		End If

		' Update database menu
		mnuDatabases_Popup(Nothing, Nothing)

		' Stuff the treeview class needs to do initially and each time we change windows
		If Not TVobj Is Nothing Then
			TVobj.FolderButtonPressed = Not mnuViewTreeview.Checked

			' Refresh title...
			TVobj.RefreshTitle()
		Else
			ResetTitle()
		End If

		' Refresh screen
		If Not TVobj Is Nothing Then
			TVobj.RefreshTreeview()
			TVobj.RefreshListView()
			TVobj.RefreshActions()
		Else
			' With no database open, the views are emptied and the detail, action and search
			' panels are hidden.
			treeViewGfx.Nodes.Clear() 'Clean screen
			ListView.Items.Clear()
			detailsPanel.Visible = False
			actionPanel.Visible = False
			SearchPanel.Visible = False
		End If

		Return True
	End Function

	Private Sub FolderAction(ByVal isVisible As Boolean)
		Dim tbtn As ToolBarButton
		' The button is found by its "folder" tag rather than by a fixed index; the same lookup is
		' used in GetOptions.
		tbtn = ToolBar1.Buttons(miscUtils.getToolbarButtonByTag(ToolBar1, "folder"))
		mnuViewFolders.Checked = isVisible
		tbtn.Pushed = isVisible
		treeViewGfx.Visible = isVisible
		If Not ClassOptions Is Nothing Then
			ClassOptions.SetOption("ShowFolders", If(isVisible, "1", "0"))
		End If
	End Sub

#End Region

#Region " Startup Functions "

	Private Sub GetOptions()
		' Layout stays suspended while bounds and visibility change. ResumeLayout sits after the
		' Try, so it runs even when reading options fails.
		Me.SuspendLayout()

		Dim ShowFolders As Boolean
		Dim ShowToolbar As Boolean
		Dim ShowStatusBar As Boolean
		Dim ShowFullPath As Boolean
		Dim ScreenHeight As Integer
		Dim ScreenWidth As Integer
		Dim ScreenLeft As Integer
		Dim ScreenTop As Integer
		Dim ScreenState As Integer
		Dim TreeViewGfxWidth As Integer

		Try
			' A missing or non-numeric value makes CInt throw, which skips every later setting in
			' this method and shows the error dialog.
			ScreenWidth = CInt(ClassOptions.GetOption("Width"))
			ScreenHeight = CInt(ClassOptions.GetOption("Height"))
			ScreenLeft = CInt(ClassOptions.GetOption("Left"))
			ScreenTop = CInt(ClassOptions.GetOption("Top"))
			ScreenState = CInt(ClassOptions.GetOption("WindowState"))

			' The stored position is fitted to the primary screen's working area. For example,
			' Left 2000 on a 1920-wide area becomes 0. Width 2100 with Left 100 gives 2200, which
			' is more than 1920, so the width becomes 1820.
			If ScreenLeft >= Screen.PrimaryScreen.WorkingArea.Width Then ScreenLeft = 0
			If ScreenTop >= Screen.PrimaryScreen.WorkingArea.Height Then ScreenTop = 0
			If ScreenWidth + ScreenLeft > Screen.PrimaryScreen.WorkingArea.Width Then
				ScreenWidth = Screen.PrimaryScreen.WorkingArea.Width - ScreenLeft
			End If
			If ScreenHeight + ScreenTop > Screen.PrimaryScreen.WorkingArea.Height Then
				ScreenHeight = Screen.PrimaryScreen.WorkingArea.Height - ScreenTop
			End If

			Me.Width = ScreenWidth
			Me.Height = ScreenHeight
			Me.Left = ScreenLeft
			Me.Top = ScreenTop
			WindowState = ScreenState

			TreeViewGfxWidth = CInt(ClassOptions.GetOption("TreeViewGfxWidth"))
			ShowFolders = IIf(CBool(ClassOptions.GetOption("ShowFolders")), "1", "0")
			treeViewGfx.Width = TreeViewGfxWidth
			treeViewGfx.Visible = ShowFolders
			mnuViewFolders.Checked = ShowFolders
			ShowToolbar = IIf(CBool(ClassOptions.GetOption("ShowToolbar")), "1", "0")
			panToolbar.Visible = ShowToolbar
			mnuToolbar.Checked = ShowToolbar
			ToolBar1.Buttons(miscUtils.getToolbarButtonByTag(ToolBar1, "folder")).Pushed = ShowFolders
			ShowFullPath = IIf(CBool(ClassOptions.GetOption("ShowFullPath")), "1", "0")
			panPath.Visible = ShowFullPath
			mnuFullPath.Checked = ShowFullPath
			ShowStatusBar = IIf(CBool(ClassOptions.GetOption("ShowStatusBar")), "1", "0")
			StatusBar1.Visible = ShowStatusBar
			mnuViewStatusBar.Checked = ShowStatusBar

			' ShowMode
			Select Case CInt(ClassOptions.GetOption("ViewMode"))
				Case TVClass.ViewMode.TreeViewMode
					mnuViewTreeview_Click(Nothing, Nothing)
				Case TVClass.ViewMode.ListViewMode
					mnuViewList_Click(Nothing, Nothing)
				Case TVClass.ViewMode.IconViewMode
					mnuViewSmallIcons_Click(Nothing, Nothing)
				Case TVClass.ViewMode.LargeIconMode
					mnuViewLargeIcons_Click(Nothing, Nothing)
				Case TVClass.ViewMode.DetailViewMode
					mnuViewDetails_Click(Nothing, Nothing)
				Case Else
					ErrorHandler.Raise(-2147221499)
			End Select

			' Only an exact "0" closes a panel; any other value, including empty, opens it. The
			' Tag records the state and UpDownImages image 1 or 0 shows it on the button.
			If ClassOptions.GetOption("DetailPanelOpen") = "0" Then
				detailsPanel.Tag = "Closed"
				butDetailsButton.Image = UpDownImages.Images(1)
			Else
				detailsPanel.Tag = "Open"
				butDetailsButton.Image = UpDownImages.Images(0)
			End If

			If ClassOptions.GetOption("ActionsPanelOpen") = "0" Then
				actionPanel.Tag = "Closed"
				butActionsButton.Image = UpDownImages.Images(1)
			Else
				actionPanel.Tag = "Open"
				butActionsButton.Image = UpDownImages.Images(0)
			End If

			If ClassOptions.GetOption("SearchPanelOpen") = "0" Then
				SearchPanel.Tag = "Closed"
				butSearchButton.Image = UpDownImages.Images(1)
			Else
				SearchPanel.Tag = "Open"
				butSearchButton.Image = UpDownImages.Images(0)
			End If

			FillFullPath()

			'Check if default values for databases and templates folder
			' An empty value signifies first time run of program
			Dim PasswordDatabaseFolder As String
			PasswordDatabaseFolder = ClassOptions.GetOption("PasswordDatabaseFolder")
			' The defaults are built under the user product path with the same localized folder
			' names that InitFilesAndFolders creates.
			If PasswordDatabaseFolder = "" Then
				ClassOptions.SetOption("PasswordDatabaseFolder", FileSystem.UserAppProductPath & "\" & Res.GetString("MyPasswords"))
			End If

			Dim PasswordTemplateFolder As String
			PasswordTemplateFolder = ClassOptions.GetOption("PasswordTemplateFolder")
			If PasswordTemplateFolder = "" Then
				ClassOptions.SetOption("PasswordTemplateFolder", FileSystem.UserAppProductPath & "\" & Res.GetString("MyPasswordTemplates"))
			End If
		Catch ex As Exception
			ErrorHandler.ShowDialog()
		End Try
		Me.ResumeLayout(True)
	End Sub

	'Override res file initialising routine
	Private Sub InitCustomResources()
		Dim NameString As String, s As String
		Dim i As Integer
		Dim treeRes As Resource

		Try
			' Builds one description per TVImages image from resource keys
			' TVImagesDescription.img0, img1 and so on. The VB Collection is 1-based, so image 0
			' ends up at position 1.
			treeRes = New Resource(oConsts.RootNamespace, "TreeView")
			' Initialising Custom Treeview Image Descriptions using res files
			TVImagesDescription = New Collection
			For i = 0 To TVImages.Images.Count - 1
				s = "TVImagesDescription.img" & CStr(i)
				NameString = treeRes.GetString(s)
				TVImagesDescription.Add(NameString, Nothing, Nothing, Nothing)
			Next
		Catch ex As Exception
			ErrorHandler.ShowDialog(Err)
		End Try
	End Sub

	Private Sub FirstTimeUserSetup()
		Try
			' Each step has its own Try that clears errors silently, so one failure does not stop
			' the rest. The next backup date is set only when empty, to now plus BackupNumDays,
			' for example a week ahead for 7.
			If ClassOptions.GetOption("NextBackupDate").Length = 0 Then
				ClassOptions.SetOption("NextBackupDate", Utilities.Date.ConvertToStandard(Now.AddDays(CDbl(ClassOptions.GetOption("BackupNumDays")))))
			End If
		Catch ex As Exception
			Err.Clear()
		End Try

		Try
			' Web shortcuts are created in the user product folder, and only on a first run.
			If FirstTime Then
				Dorvator.Data.File.Shortcut.CreateWebLink("http://www.vendor.example/", Res.GetString("VisitDorvator"), FileSystem.UserAppProductPath)
				Dorvator.Data.File.Shortcut.CreateWebLink("http://www.product.example/", Res.GetString("PasswrdMgrHomepage"), FileSystem.UserAppProductPath)
				Dorvator.Data.File.Shortcut.CreateWebLink("http://www.vendor.example/FAQ/?a=AE901E26-8298-4CD5-A508-8EE5D5257FB4", Res.GetString("PasswrdMgrFAQ"), FileSystem.UserAppProductPath)
			End If
		Catch ex As Exception
			Err.Clear()
		End Try

		Try
			If FirstTime Then
				' For a trial license, the purchase link is created twice: once without a folder
				' argument and once in the user product folder.
				If Me.License.IsTrialLicense(Me.License.LicenseKey) Then
					Dorvator.Data.File.Shortcut.CreateWebLink("https://www.vendor.example/Shop/?guid=C5767A16-09AC-4D85-88EA-8DE36B03D8B0", Res.GetString("BuyPasswrdMgr"))
					Dorvator.Data.File.Shortcut.CreateWebLink("https://www.vendor.example/Shop/?guid=C5767A16-09AC-4D85-88EA-8DE36B03D8B0", Res.GetString("BuyPasswrdMgr"), FileSystem.UserAppProductPath)
				End If
			End If
		Catch ex As Exception
			Err.Clear()
		End Try

		Try
			If FirstTime Then
				Dorvator.Data.File.Shortcut.CreateFileLink(FileSystem.UserAppProductPath, Res.GetString("MyPasswordManager"))
				' The second link points to the executable and is placed in the folder read from
				' the TargetDir registry value.
				Dorvator.Data.File.Shortcut.CreateFileLink(AppInfo.ExecutablePath, AppInfo.Name, Registry.GetValue("TargetDir"))
			End If
		Catch ex As Exception
			Err.Clear()
		End Try
	End Sub

	Private Function InitFilesAndFolders()
		Try
			' Any creation call that returns True sets FirstTime, and nothing here resets it, so
			' one newly created folder is enough. Each block has its own Try, so a failure still
			' lets the later blocks run.
			If FileSystem.CreateDefaultApplicationFolders() = True Then
				FirstTime = True
			End If
		Catch ex As Exception
			ErrorHandler.ShowDialog()
		End Try

		' Determine if First time running...
		Try
			If FileSystem.CreateFolder(FileSystem.UserAppProductPath & "\" & Res.GetString("MyPasswords")) = True Then
				FirstTime = True
			End If
		Catch ex As Exception
			ErrorHandler.ShowDialog()
		End Try

		' Copy all default installed Password Databases to user folder
		Dim SourceFolder As String
		Dim DestFolder As String
		Dim SourceString As String
		Dim DestString As String
		Try
			SourceFolder = FileSystem.InstalledFolder & "\Databases"
			DestFolder = FileSystem.UserAppProductPath & "\" & Res.GetString("MyPasswords")
			' Installed .pdb databases are copied into the user's passwords folder, and files that
			' already exist there are left untouched.
			For Each File As String In Directory.GetFiles(SourceFolder, "*.pdb")
				SourceString = File
				DestString = DestFolder & "\" & Path.GetFileName(File)
				If Not System.IO.File.Exists(DestString) Then
					System.IO.File.Copy(SourceString, DestString)
				End If
			Next
		Catch ex As Exception
			ErrorHandler.ShowDialog()
		End Try

		' Determine if First PasswordTemplates folder...
		Try
			If FileSystem.CreateFolder(FileSystem.UserAppProductPath & "\" & Res.GetString("MyPasswordTemplates")) = True Then
				FirstTime = True
			End If
		Catch ex As Exception
			ErrorHandler.ShowDialog()
		End Try

		' Copy all default installed Templates to user folder
		Try
			SourceFolder = FileSystem.InstalledFolder & "\Templates"
			DestFolder = FileSystem.UserAppProductPath & "\" & Res.GetString("MyPasswordTemplates")
			' Installed .pmt templates are copied the same way, without replacing files that
			' already exist.
			For Each File As String In Directory.GetFiles(SourceFolder, "*.pmt")
				SourceString = File
				DestString = DestFolder & "\" & Path.GetFileName(File)
				If Not System.IO.File.Exists(DestString) Then System.IO.File.Copy(SourceString, DestString)
			Next
		Catch ex As Exception
			ErrorHandler.ShowDialog()
		End Try

		' Determine if First Options folder...
		Try
			If FileSystem.CreateFolder(FileSystem.UserAppProductPath & "\Options") = True Then
				FirstTime = True
			End If
		Catch ex As Exception
			ErrorHandler.ShowDialog()
		End Try

		' Default option XML files are copied only on a first run, and then only where no file of
		' that name exists yet.
		If FirstTime Then
			' Copy all default Options to user folder
			Try
				SourceFolder = FileSystem.InstalledFolder & "\Options"
				DestFolder = FileSystem.UserOptionsPath
				For Each File As String In Directory.GetFiles(SourceFolder, "*.xml")
					SourceString = File
					DestString = DestFolder & "\" & Path.GetFileName(File)
					If Not System.IO.File.Exists(DestString) Then
						System.IO.File.Copy(SourceString, DestString)
					End If
				Next
			Catch ex As Exception
				ErrorHandler.ShowDialog()
			End Try
		End If
	End Function

#End Region

#Region " Security "

	''' <summary>
	''' Timer handler that treats any change of mouse position as activity. A move pushes the
	''' deadline AutomaticLockdownInterval minutes ahead, for example 5 gives now plus 5 minutes. If
	''' the position is still unchanged once the deadline has passed, the lockdown menu handler
	''' runs.
	''' </summary>
	Private Sub AutomaticLockdown(ByVal source As Object, ByVal e As ElapsedEventArgs)
		Dim NewString As String
		NewString = MousePosition.X.ToString & "," & MousePosition.Y.ToString
		If LockDownLastData <> NewString Then
			LockDownLastData = NewString
			LockDownDate = DateAdd(DateInterval.Minute, CDbl(ClassOptions.GetOption("AutomaticLockdownInterval")), Now)
		Else
			If LockDownDate <= Now Then mnuActionLockdown_Click(Nothing, Nothing)
		End If
	End Sub

#End Region

End Class
