Imports Dorvator.Data.DataStorage.PasswordStorage
Imports Dorvator.Data.Option
Imports Dorvator.Data.Registry
Imports Dorvator.Error
Imports Dorvator.Globalization.Language.Resource
Imports Dorvator.License
Imports Dorvator.UI.Dialog
Imports Dorvator.UI.Dialog.AboutDialog
Imports Dorvator.UI.Dialog.CalendarDialog
Imports Dorvator.UI.Dialog.InformationDialog
Imports Dorvator.UI.Dialog.QuestionDialog
Imports Dorvator.UI.Dialog.Register
Imports Dorvator.UI.Options
Imports Dorvator.UI
Imports Microsoft.VisualBasic.FileIO
Imports Main = Dorvator.Data.DataStorage.PasswordStorage.PasswordStorage
Imports System.ComponentModel
Imports System.Guid
Imports System.Threading

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Private Sub MainForm_Load ( sender, e ) "
    'Handle the form load event
    Private Sub MainForm_Load(ByVal sender As System.Object,
                              ByVal e As System.EventArgs) _
                        Handles MyBase.Load

        ' The key is copied into AppInfo before the intro, register dialog and registry object are
        ' created with AppInfo.
        License = New Dorvator.License(AppInfo)
        AppInfo.LicenseKey = License.LicenseKey

        Dim formIntro As New Intro(AppInfo)

        formIntro.DisplayDialog()

        Registry = New Dorvator.Data.Registry(AppInfo)

        InitCustomResources()
        StatusBar1.Text = Res.GetString("Init")

        'Verify the license and if it's a valid trial or not
        If License.IsTrialLicense(License.LicenseKey) Then
            Dim registerDialog As New Register(AppInfo)
            Dim regResult As DialogResult = registerDialog.ShowDialog()
            ' Checked again because the register dialog can install a full key. Only a key that is
            ' still a trial leads to trial mode or to closing.
            If License.IsTrialLicense(License.LicenseKey) Then
                ' OK with a key that is still a trial means continuing as a trial; any other
                ' result closes the application.
                If regResult = DialogResult.OK Then
                    Text &= " (" & Res.GetString("TrialVersion") & ")"
                    mnuRegisterSoftware.Visible = True
                    mnuUnregister.Enabled = False

                Else
                    ' Close does not stop this handler, so Exit Sub is needed to skip the rest of
                    ' the startup.
                    Close()
                    Exit Sub
                End If
            Else
                ' The software was registered in the dialog, so AppInfo takes the new key from
                ' License.
                AppInfo.LicenseKey = License.LicenseKey
            End If

        End If

        ' Runs before Show, so the main window stays hidden until first-time setup is done.
        FirstTimeUserSetup()

        Show()
        WindowsData = Array.CreateInstance(GetType(WindowData), MaxNumberOfDatabases)
        ' Every slot starts as Nothing; the resize handler treats a Nothing slot as holding no
        ' database.
        Array.Clear(WindowsData, 0, WindowsData.Length)

        'Options
        GetOptions()

        Try
            'Start support center code if the option is set
            If ClassOptions.GetOption("AutomaticConnection") = "1" Then
                'Timer that will handle the support center calls
                SupportCenterTimer = New System.Timers.Timer
                ' Ticks run on the form's own thread, which owns the controls they touch.
                SupportCenterTimer.SynchronizingObject = Me
                ' With no SynchronizingObject set, System.Timers.Timer raises Elapsed on a
                ' thread-pool thread, not the UI thread.
                AddHandler SupportCenterTimer.Elapsed, AddressOf CallSupportCenter
                ' The option is in hours and the timer expects milliseconds: 24 gives 24 × 60 × 60
                ' × 1000 = 86,400,000. A value CDbl can't convert throws into the error dialog
                ' below, leaving the timer disabled and the thread unstarted.
                SupportCenterTimer.Interval = CDbl(ClassOptions.GetOption("ConnectionInterval")) * 60 * 60 * 1000
                SupportCenterTimer.Enabled = True

                'A thread will be created that will call the support center
                Dim tr As New Thread(AddressOf CallSupportCenterThreadWrapper)

                ' The thread makes the first support-centre call at startup instead of after a
                ' full interval.
                With tr
                    'make sure the culture of the original thread is transfered
                    .CurrentCulture = Thread.CurrentThread.CurrentCulture
                    .CurrentUICulture = Thread.CurrentThread.CurrentUICulture
                    .Start()
                End With

            End If
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try

        Try
            If ClassOptions.GetOption("UseAutomaticLockdown") = "1" Then
                AutomaticLockdownTimer = New System.Timers.Timer
                ' Ticks run on the form's own thread, which owns the controls they touch.
                AutomaticLockdownTimer.SynchronizingObject = Me
                AddHandler AutomaticLockdownTimer.Elapsed, AddressOf AutomaticLockdown
                ' AutomaticLockdown runs once a second while the option is on.
                AutomaticLockdownTimer.Interval = 1000
                AutomaticLockdownTimer.Enabled = True
            End If

        Catch ex As Exception
            ErrorHandler.ShowDialog()

        End Try

        ' Set only once options and timers exist; the resize, move and tree-resize handlers do
        ' nothing before this, so layout events raised during startup write nothing to the
        ' options.
        HasLoaded = True

        ' Forces one full layout now, since the resize events raised during startup were ignored.
        MainForm_Resize(Nothing, Nothing)

        'Start timer that will remember to backup
        BackupReminderTimer = New System.Timers.Timer
        ' Ticks run on the form's own thread, which owns the controls they touch.
        BackupReminderTimer.SynchronizingObject = Me
        AddHandler BackupReminderTimer.Elapsed, AddressOf OnTimerBackupReminder
        BackupReminderTimer.Interval = 60000
        BackupReminderTimer.Enabled = True
        ' Runs the reminder check once at startup instead of waiting for the first 60-second tick.
        OnTimerBackupReminder(Nothing, Nothing)

        StatusBar1.Text = Res.GetString("Welcome")
    End Sub
#End Region

    ' The start page opens over the main window once the window is on screen.
    Private Sub MainForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        mnuStartPage_Click(Nothing, Nothing)
    End Sub


#Region " Procedure Handlers "
#Region " Private Sub MainForm_Resize( sender, e ) "
    'Handle form resize event
    Private Sub MainForm_Resize(ByVal sender As Object,
                                ByVal e As System.EventArgs) _
                   Handles Me.Resize


        If HasLoaded = False Then Exit Sub

        'This piece of code will ensure the system will not show the data secured
        'when the user has selected a folder and minimizes the application
        If TVobj Is Nothing And WindowState <> FormWindowState.Minimized Then
            ' ActiveWindow below 0 means no database is active, so there is nothing to unlock.
            ' When the unlock is refused, the window is minimised again and the layout below is
            ' skipped, keeping the data hidden.
            If ActiveWindow >= 0 Then
                If Not WindowsData(ActiveWindow) Is Nothing Then
                    If WindowsData(ActiveWindow).IsLocked Then
                        If WindowsData(ActiveWindow).Unlock() = False Then
                            WindowState = FormWindowState.Minimized
                            Exit Sub
                        Else
                            Try
                                WindowChanged(True)
                            Catch ex As Exception
                                ErrorHandler.ShowDialog()
                            End Try
                        End If
                    End If
                End If
            End If
        End If

        panAll.Width = Width - 8
        If StatusBar1.Visible Then
            panAll.Height = Height - StatusBar1.Height - 56
        Else
            panAll.Height = Height - 56
        End If
        Dim newTop As Integer = 0
        panToolbar.Top = 0
        ' Panels stack down from the toolbar; a hidden toolbar or path panel adds no height, so
        ' the panels below move up.
        If panToolbar.Visible Then
            newTop += panToolbar.Height
        End If

        panPath.Top = newTop
        If panPath.Visible Then
            newTop += panPath.Height
        End If

        panDetails.Top = newTop
        panTreeAndList.Top = panDetails.Top

        'Resize all controls that needs to fit inside the form
        panToolbar.Width = panAll.Width
        panPath.Width = panAll.Width
        panDetails.Height = panAll.Height - panDetails.Top
        panTreeAndList.Width = panAll.Width - panTreeAndList.Left
        panTreeAndList.Height = panDetails.Height
        gbToolbarBottom.Width = panAll.Width


        Dim newWidth As Integer = panAll.Width - cboFullPath.Left - butGo.Width - lblGo.Width
        ' The path box keeps at least 40 pixels. With panAll 300 wide, the box at 100, butGo 30
        ' and lblGo 200, the raw width is -30 and 40 is used; the Go button and label are placed
        ' after it.
        If newWidth < 40 Then newWidth = 40
        cboFullPath.Width = newWidth
        butGo.Left = cboFullPath.Left + cboFullPath.Width
        lblGo.Left = butGo.Left + butGo.Width

        Dim totalWidth As Integer = 0
        For Each button As ToolBarButton In ToolBar1.Buttons
            If button.Visible Then
                totalWidth += button.Rectangle.Width
            End If
        Next

        newWidth = Width - pbBanner.Width - 8
        ' The banner sits against the right edge but never further left than the summed width of
        ' the visible toolbar buttons, so it can't cover them.
        If newWidth < totalWidth Then newWidth = totalWidth
        pbBanner.Left = newWidth

        If ListView.Enabled Then
            'Resize the treeview only when the list view is disabled
        Else
            ' The tree only fills the whole width while the list view is disabled.
            treeViewGfx.Width = panTreeAndList.Width
        End If

        If Not ClassOptions Is Nothing Then
            ' Size is stored only in the normal state, so a maximised or minimised window can't
            ' overwrite the size restored on the next run; the state itself is always stored.
            If WindowState = FormWindowState.Normal Then
                ClassOptions.SetOption("Width", Width)
                ClassOptions.SetOption("Height", Height)
            End If

            ClassOptions.SetOption("WindowState", WindowState)

        End If
    End Sub
#End Region
#Region " Private Sub MainForm_Move( sender, e ) "
    'Handle move event
    Private Sub MainForm_Move(ByVal sender As Object,
                              ByVal e As System.EventArgs) _
                  Handles Me.Move

        If HasLoaded = False Then Exit Sub
        ' Position follows the same rule and is kept only in the normal state.
        If Not ClassOptions Is Nothing And WindowState = FormWindowState.Normal Then
            ClassOptions.SetOption("Left", Left)
            ClassOptions.SetOption("Top", Top)
        End If

    End Sub
#End Region
#Region " Private Sub MainForm_Closing( sender, e ) "
    'Handle the closing event of the form
    Private Sub MainForm_Closing(ByVal sender As Object,
                                 ByVal e As System.ComponentModel.CancelEventArgs) _
                 Handles Me.Closing

        ' Options are saved before the databases are closed.
        ClassOptions.Save()

        'Check for unsaved databases
        mnuCloseAllDatabases_Click(Nothing, Nothing)

    End Sub
#End Region
#End Region

#Region " mnuEditCtx_ for cutting, copying and pasting items... "

#Region " Private Sub mnuEditCtxCut_Click( sender, e ) "
    'Handles the cut menu item
    Private Sub mnuEditCtxCut_Click(ByVal sender As System.Object,
                                ByVal e As System.EventArgs) _
                Handles mnuEditCtxCut.Click
        mnuEditCut_Click(Nothing, Nothing)
    End Sub
#End Region
#Region " Private Sub mnuEditCtxCopy_Click( sender, e ) "
    'Handles the copy menuitem
    Private Sub mnuEditCtxCopy_Click(ByVal sender As System.Object,
                                  ByVal e As System.EventArgs) _
                  Handles mnuEditCtxCopy.Click
        mnuEditCopy_Click(Nothing, Nothing)
    End Sub
#End Region
#Region " Private Sub mnuEditCtxPaste_Click( sender, e ) "
    'Handles the paste menuitem
    Private Sub mnuEditCtxPaste_Click(ByVal sender As System.Object,
                                    ByVal e As System.EventArgs) _
                    Handles mnuEditCtxPaste.Click
        mnuEditPaste_Click(Nothing, Nothing)
    End Sub
#End Region

#Region " Private Sub mnuEditCtxDelete_Click( sender, e ) "
    'Handles the delete context menuitem
    Private Sub mnuEditCtxDelete_Click(ByVal sender As System.Object,
                                     ByVal e As System.EventArgs) _
                     Handles mnuEditCtxDelete.Click
        mnuDelete_Click(Nothing, Nothing)
    End Sub
#End Region

#Region " Private Sub mnuEditCtxRename_Click( sender, e ) "
    'Handles the context rename menu item
    Private Sub mnuEditCtxRename_Click(ByVal sender As System.Object,
                                     ByVal e As System.EventArgs) _
                     Handles mnuEditCtxRename.Click
        mnuEditRename_Click(Nothing, Nothing)
    End Sub
#End Region
#End Region


#Region " butDetailsButton_Click"
    'Handles expanding and collapsing the Details Panel
    Private Sub butDetailsButton_Click(ByVal sender As System.Object,
                                     ByVal e As System.EventArgs) _
                     Handles butDetailsButton.Click


        ' Panel state is the Tag string "Open" or "Closed", with image 0 of UpDownImages for open
        ' and 1 for closed; the actions and search panels use the same scheme, and the saved
        ' option is "1" or "0".
        If TVobj Is Nothing Then Exit Sub

        'Expand or collapse the details pane?
        If detailsPanel.Tag = "Closed" Then
            'Expand the details window

            'Set the tag of the panel
            detailsPanel.Tag = "Open"

            'Set the image of the button
            butDetailsButton.Image = UpDownImages.Images.Item(0)

            'Store the state of the panel so it can be reopened during the next program run
            ClassOptions.SetOption("DetailPanelOpen", "1")
        Else
            'Collapse the details panel

            'Set the tag of the panel
            detailsPanel.Tag = "Closed"

            'Set the image of the button
            butDetailsButton.Image = UpDownImages.Images.Item(1)

            'Store the state of the panel so it won't be reopend during the next program run
            ClassOptions.SetOption("DetailPanelOpen", "0")
        End If

        'Refresh 
        TVobj.RefreshDetails(TVobj.selectedNode, True)
        ' The details are redrawn for the selected node so the pane shows its new open or closed
        ' state.
        TVobj.RefreshActions()
    End Sub

#End Region

#Region " butShortcut_Click "
    'Handles visiting webpages, when user clicks on certain cell
    Private Sub butShortcut_Click(ByVal sender As System.Object,
                                 ByVal e As System.EventArgs) _
                         Handles butShortcut.Click

        If TVobj Is Nothing Then Exit Sub

        If TVobj.Type <> RowType.DataSheet Then
            Exit Sub
        End If

        Try
            ' Only entries have a shortcut macro, and it is looked up through the entry's
            ' template, so every entry built from one template shares the same macro.
            Dim templateGuid As System.Guid = WindowsData(ActiveWindow).DataStorage.TemplateGUID(TVobj.selectedNode)
            Dim macro As String = WindowsData(ActiveWindow).DataStorage.ShortcutMacro(templateGuid)
            Dim macros As String()

            Dim macroCommand As String

            Dim lastMacroCommand As String

            Dim de As DictionaryEntry

            Dim env As IDictionary

            If macro.Length > 0 Then

                ' Each piece between semicolons is expanded and started on its own, in order;
                ' empty pieces such as after a trailing ";" are skipped.
                macros = macro.Split(";")

                Dim rtfText As New RichTextBox

                For Each macroCommand In macros
                    If macroCommand.Length > 0 Then
                        lastMacroCommand = ""
                        ' Expansion repeats until a whole pass changes nothing, so a placeholder
                        ' that only appears after a substitution (for example an environment
                        ' variable inside a field value) is resolved too.
                        While lastMacroCommand <> macroCommand
                            lastMacroCommand = macroCommand
                            ' Environment variables are re-read on every pass and replaced before
                            ' the entry fields, so a field named like an environment variable
                            ' never gets its own value inserted.
                            env = System.Environment.GetEnvironmentVariables()
                            For Each de In env
                                macroCommand = macroCommand.Replace("%" & de.Key & "%", de.Value)
                            Next

                            For fieldCounter As Integer = 0 To WindowsData(ActiveWindow).DataStorage.Fields.Count(TVobj.selectedNode) - 1
                                Dim currentFieldGuid As Guid = _
                                                WindowsData(ActiveWindow).DataStorage.Fields.GetFieldGuid(TVobj.selectedNode,
                                                                                                          fieldCounter)

                                Dim templateFieldGuid As Guid = WindowsData(ActiveWindow).DataStorage.TemplateFieldGUID(currentFieldGuid)
                                Dim fieldName As String = WindowsData(ActiveWindow).DataStorage.FieldName(templateFieldGuid)
                                ' The placeholder is the template field's name, and the inserted
                                ' text is the entry field's value for the current culture.
                                Dim fieldValue As String = WindowsData(ActiveWindow).DataStorage.Name(CurrentCultureName,
                                                                                                      currentFieldGuid)
                                If WindowsData(ActiveWindow).DataStorage.Fields.GetFieldType(templateFieldGuid) =
                                    Dorvator.Data.DataStorage.PasswordStorage.FieldType.TextBox Then
                                    ' RTF fields hold RTF markup; loading it into the hidden
                                    ' RichTextBox and reading Text yields the plain text that goes
                                    ' into the command.
                                    rtfText.Rtf = fieldValue
                                    fieldValue = rtfText.Text
                                End If
                                macroCommand = macroCommand.Replace("%" & fieldName & "%", fieldValue)

                            Next
                        End While

                        If macroCommand.StartsWith("""") Then

                            'Find the next quote
                            Dim pos As Integer = InStr(2, macroCommand, """")
                            If pos > 0 Then
                                Dim substrings As String()
                                substrings = macroCommand.Split("""")
                                ' A leading quote marks a quoted program: the text between the
                                ' first two quotes is the program, and everything after the
                                ' closing quote, with leading spaces trimmed, is the argument
                                ' string. For "a b.exe" -x the program is a b.exe and the
                                ' arguments are -x; the +2 skips both quote characters.
                                Process.Start(substrings(1), macroCommand.Substring(substrings(1).Length + 2).TrimStart())
                            Else
                                ' Without a closing quote the whole command, opening quote
                                ' included, is handed to Process.Start.
                                Process.Start(macroCommand)
                            End If
                        Else

                            'Find whitespace
                            Dim pos As Integer = InStr(macroCommand, " ")
                            If pos > 0 Then
                                Dim substrings As String()
                                substrings = macroCommand.Split(" ")
                                ' The text before the first space is the program and the rest,
                                ' after that single space, is passed unchanged as arguments:
                                ' "notepad a.txt" starts notepad with a.txt.
                                Process.Start(substrings(0), macroCommand.Substring(substrings(0).Length + 1))
                            Else
                                ' A command without a space is started as it is, so a URL or
                                ' document opens in its registered handler.
                                Process.Start(macroCommand)
                            End If

                        End If

                    End If
                Next
            End If


        Catch ex As Exception
            ' A failure while expanding or starting any command ends the whole macro; later
            ' commands are not run.
            ErrorHandler.ShowDialog()
        End Try

    End Sub

#End Region

#Region " butActionsButton_Click "
    'Handles expanding and collapsing the Actions Panel
    Private Sub butActionsButton_Click(ByVal sender As System.Object,
                                     ByVal e As System.EventArgs) _
                     Handles butActionsButton.Click


        If TVobj Is Nothing Then Exit Sub

        'Expand or collapse the actions pane?
        If actionPanel.Tag = "Closed" Then
            'Expand the actions window

            'Set the tag of the panel
            actionPanel.Tag = "Open"

            'Set the image of the button
            butActionsButton.Image = UpDownImages.Images.Item(0)

            'Store the state of the panel so it can be reopened during the next program run
            ClassOptions.SetOption("ActionsPanelOpen", "1")
        Else
            'Collapse the actions panel

            'Set the tag of the panel
            actionPanel.Tag = "Closed"

            'Set the image of the button
            butActionsButton.Image = UpDownImages.Images.Item(1)

            'Store the state of the panel so it won't be reopend during the next program run
            ClassOptions.SetOption("ActionsPanelOpen", "0")
        End If

        'Refresh the actions
        TVobj.RefreshActions()

    End Sub

#End Region

#Region " butEmail_LinkClicked "
    Private Sub butEmail_LinkClicked(ByVal sender As System.Object,
                                    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                  Handles butEmail.LinkClicked
        ' The body is escaped by hand: "&" becomes %26 so it can't end the body parameter, each CR
        ' LF pair becomes %0d and spaces become %20; other characters pass unchanged.
        If TVobj Is Nothing = False Then

            'Start email application
            System.Diagnostics.Process.Start("xdg-open",
                    "mailto:?body=" &
                    Replace(
                            Replace(
                                    Replace(FormatText(CurrentCultureName, (TVobj.selectedNode)), "&", "%26"), vbCrLf,
                                    "%0d"),
                            " ", "%20"))
        End If

    End Sub

#End Region

#Region " butPrint_LinkClicked "
    'Handle the print button
    Private Sub butPrint_LinkClicked(ByVal sender As System.Object,
                                    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
                  Handles butPrint.LinkClicked

        mnuPrint_Click(Nothing, Nothing)
    End Sub
#End Region
#Region " Private Sub mnuPrint_Click( sender, e ) "
    'Handles printing

    Private Sub mnuPrint_Click(ByVal sender As System.Object,
                              ByVal e As System.EventArgs) _
               Handles mnuPrint.Click

        If TVobj Is Nothing Then Exit Sub


        'Only entries can be printed
        If TVobj.Type <> RowType.DataSheet Then

            Exit Sub
        End If

        ' This is the same formatted text the e-mail link sends.
        Dim s As String = FormatText(CurrentCultureName, (TVobj.selectedNode))

        Dim pd As New PrintData(s)

        pd.Print(sender, e)
    End Sub
#End Region

#Region " Private Sub mnuPageSetup_Click( sender, e ) "
    'Shows the pagesetup dialog
    Private Sub mnuPageSetup_Click(ByVal sender As System.Object,
                                  ByVal e As System.EventArgs)

        Dim pSetup As New PageSetupDialog
        pSetup.Document = PrintDoc
        ' Colour is switched off on PrintDoc's default page settings before the dialog opens, so
        ' the dialog starts on black and white and the setting stays on PrintDoc.
        pSetup.Document.DefaultPageSettings.Color = False

        pSetup.ShowDialog()

    End Sub
#End Region

#Region " butDetailEdit_Click "
    'Handles clicks on the edit link
    Private Sub butDetailEdit_Click(ByVal sender As System.Object,
                                  ByVal e As System.EventArgs) _
                   Handles butDetailEdit.Click

        If TVobj Is Nothing Then Exit Sub
        EditCurrent(TVobj.selectedNode)
    End Sub
#End Region

#Region " Private Function EditCurrent(ByVal InGUID ) "
    ''' <summary>
    ''' A folder is renamed in place and reports OK, ignoring InGUID; an entry opens in PasswordForm
    ''' and returns that dialog's result. Any other row type, or no tree object, returns
    ''' DialogResult.None. The views are refreshed whatever the outcome, including a cancelled edit.
    ''' </summary>
    Private Function EditCurrent(ByVal InGUID As Guid) As DialogResult
        Dim result As DialogResult

        If Not TVobj Is Nothing Then

            Select Case TVobj.Type
                Case RowType.Folder
                    TVobj.RenameFolder()
                    result = DialogResult.OK
                Case RowType.DataSheet
                    Dim pw As New PasswordForm(AppInfo, WindowsData(ActiveWindow).DataStorage, InGUID, False)
                    result = pw.ShowDialog()

                    'Perform treeview refresh actions
                    TVobj.DataChanged()

            End Select

            TVobj.RefreshDetails(TVobj.selectedNode, True)
            TVobj.RefreshTreeview()
            TVobj.RefreshListView()
            TVobj.SelectParentInTreeView()

        End If

        'Return result
        Return result
    End Function
#End Region


#Region " Private Sub butSearchButton_Click( sender, e ) "
    'User clicked on find button
    Private Sub butSearchButton_Click(ByVal sender As System.Object,
                                      ByVal e As System.EventArgs) _
                       Handles butSearchButton.Click

        If TVobj Is Nothing Then Exit Sub

        'Expand or collapse the search panel?
        If SearchPanel.Tag = "Closed" Then
            'Expand the search panel

            'Set the tag of the panel
            SearchPanel.Tag = "Open"

            'Set the image of the button
            butSearchButton.Image = UpDownImages.Images.Item(0)

            'Store the state of the panel so it can be reopened during the next program run
            ClassOptions.SetOption("SearchPanelOpen", "1")
        Else
            'Collapse the search panel

            'Set the tag of the panel
            SearchPanel.Tag = "Closed"

            'Set the image of the button
            butSearchButton.Image = UpDownImages.Images.Item(1)

            'Store the state of the panel so it won't be reopend during the next program run
            ClassOptions.SetOption("SearchPanelOpen", "0")
        End If

        'Refresh the actions
        TVobj.RefreshActions()
    End Sub
#End Region

#Region " Private Sub butSearch_Click( sender, e ) "
    'Handle the search button


    Private Sub butSearch_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs) _
                Handles butSearch.Click

        Try

            If txtSearch.Left > 0 Then


                ' The search starts from the selected node and returns Guid.Empty when nothing
                ' matches; "%1" in the NoResult text is replaced with the search text.
                Dim foundGuid As Guid =
                        WindowsData(ActiveWindow).DataStorage.Search(TVobj.selectedNode, txtSearch.Text,
                                                                     CurrentCultureName)

                If foundGuid.Equals(Guid.Empty) Then

                    'Show message box
                    MsgBox(Res.GetString("NoResult").Replace("%1", txtSearch.Text), vbInformation,
                           Res.GetString("NoResultTitle"))

                Else

                    'Select the returned node and show it

                    TVobj.SelectNode(foundGuid)

                    TVobj.RefreshTreeview()
                    TVobj.RefreshListView()


                End If
            Else
                Beep()
            End If

        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try
    End Sub
#End Region

#Region " Private Sub txtSearch_TextChanged( sender, e ) "
    'Handles the changes of the search field
    Private Sub txtSearch_TextChanged(ByVal sender As Object,
                                        ByVal e As System.EventArgs) _
            Handles txtSearch.TextChanged

        If txtSearch.Text.Length = 0 Then
            butSearch.Enabled = False
        Else
            butSearch.Enabled = True
        End If

    End Sub
#End Region

#Region " Private Sub txtSearch_KeyPress( sender, e ) "
    'Handles search by using the return button
    Private Sub txtSearch_KeyPress(ByVal sender As Object,
                                 ByVal e As Windows.Forms.KeyPressEventArgs) _
                Handles txtSearch.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            butSearch.PerformClick()
            ' Marking the key handled stops the text box from handling Enter itself.
            e.Handled = True
        End If

    End Sub
#End Region

#Region " Private Sub mnuEditFind_Click( sender, e ) "
    'Handles the find menu item
    Private Sub mnuEditFind_Click(ByVal sender As System.Object,
                                 ByVal e As System.EventArgs) _
                  Handles mnuEditFind.Click

        If TVobj Is Nothing Then Exit Sub

        ' The panel is opened through its toggle so the tag, image and saved option stay in step.
        If SearchPanel.Tag = "Closed" Then
            butSearchButton_Click(Nothing, Nothing)
        End If

        ' The placeholder is selected so typing replaces it; being non-empty, it also enables
        ' butSearch through TextChanged.
        txtSearch.Text = "<" & Res.GetString("DefaultTextSearch") & ">"
        txtSearch.Focus()
        txtSearch.SelectAll()

    End Sub
#End Region

#Region " Private Sub mnuEditFindNext_Click( sender, e ) "
    'Handles the find next menu item
    Private Sub mnuEditFindNext_Click(ByVal sender As System.Object,
                                 ByVal e As System.EventArgs) _
                  Handles mnuEditFindNext.Click

        If TVobj Is Nothing Then Exit Sub
        butSearch.PerformClick()

    End Sub
#End Region

#Region " Private Sub treeViewGfx_MouseUp( sender, e ) "
    Private Sub treeViewGfx_MouseUp(ByVal sender As Object,
                                   ByVal e As System.Windows.Forms.MouseEventArgs) _
                Handles treeViewGfx.MouseUp

        Try
            If TVobj Is Nothing Then Exit Sub
            ' While ReallySuspendLayout is set, mouse and drag input on the tree and list is
            ' ignored.
            If TVobj.ReallySuspendLayout Then Exit Sub
            If e.Button = Windows.Forms.MouseButtons.Right Then
                'Select the node under the mouse and show the context menu
                Dim myPoint As New System.Drawing.Point(e.X, e.Y)
                Dim treeNode As TreeNode
                treeNode = CType(sender, TreeView).GetNodeAt(myPoint)
                If Not treeNode Is Nothing Then
                    ' A right-click selects the node under the pointer first so the menu commands
                    ' act on it; on empty space the old selection stays, but the menu still opens.
                    treeViewGfx.SelectedNode = treeNode
                End If

                EditContextMenu.Show(treeViewGfx, myPoint)
            End If
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try
    End Sub
#End Region

#Region " Private Sub treeViewGfx_DoubleClick( sender, e ) "
    Private Sub treeViewGfx_DoubleClick(ByVal sender As System.Object,
                                ByVal e As System.EventArgs) _
                Handles treeViewGfx.DoubleClick
        If Not TVobj Is Nothing Then
            If TVobj.ReallySuspendLayout Then Exit Sub
            If TVobj.Type = RowType.DataSheet Then
                EditCurrent(TVobj.selectedNode)
            End If
        End If
    End Sub
#End Region

#Region " Private Sub treeViewGfx_ItemDrag( sender, e ) "
    Private Sub treeViewGfx_ItemDrag(ByVal sender As Object,
                                 ByVal e As System.Windows.Forms.ItemDragEventArgs) _
                Handles treeViewGfx.ItemDrag
        If TVobj Is Nothing Then Exit Sub
        If TVobj.ReallySuspendLayout Then Exit Sub
        DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub
#End Region
#Region " Private Sub treeViewGfx_DragEnter( sender, e ) "
    Private Sub treeViewGfx_DragEnter(ByVal sender As Object,
                                  ByVal e As System.Windows.Forms.DragEventArgs) _
                 Handles treeViewGfx.DragEnter
        If TVobj Is Nothing Then Exit Sub
        If TVobj.ReallySuspendLayout Then Exit Sub

        'See if the data can be dragged
        e.Effect = DragDropEffects.Move
    End Sub
#End Region

#Region " Private Sub treeViewGfx_DragDrop( sender, e ) "
    Private Sub treeViewGfx_DragDrop(ByVal sender As Object,
                                  ByVal e As System.Windows.Forms.DragEventArgs) _
                 Handles treeViewGfx.DragDrop

        If TVobj Is Nothing Then Exit Sub
        If TVobj.ReallySuspendLayout Then Exit Sub

        Dim lView As System.Windows.Forms.ListViewItem
        Dim pnt As System.Drawing.Point
        Dim clickedNode As TreeNode

        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then
            Dim draggedNode As TreeNode =
                    CType(e.Data.GetData("System.Windows.Forms.TreeNode"), TreeNode)

            'Obtain target node
            pnt = treeViewGfx.PointToClient(New Drawing.Point(e.X, e.Y))
            ' The copy is added under the target and the database move is made before the original
            ' is removed, so the dragged node is still attached when it is passed to MoveXMLNode.
            clickedNode = treeViewGfx.GetNodeAt(pnt)
            If clickedNode Is Nothing Then Exit Sub

            'Move only if draggednode and targetnode are not equal
            If Not clickedNode.Equals(draggedNode) Then

                'Add the new node to the treeview
                clickedNode.Nodes.Add(CType(draggedNode.Clone, TreeNode))

                clickedNode.Expand()

                'Move the node in the database
                TVobj.MoveXMLNode(draggedNode, clickedNode)

                'Remove the proposed node from it's old location
                draggedNode.Remove()
            End If

        ElseIf e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", True) Then
            pnt = treeViewGfx.PointToClient(New Drawing.Point(e.X, e.Y))
            clickedNode = treeViewGfx.GetNodeAt(pnt)
            If clickedNode Is Nothing Then Exit Sub

            ' Every selected list item is moved, not only the dragged one; items whose parent is
            ' the recycle bin, and the target folder itself, stay where they are.
            For Each lView In ListView.SelectedItems
                Dim rowGuid As Guid = CType(lView.Tag, Guid)

                'Items in the recycle bin can't be moved
                If WindowsData(ActiveWindow).DataStorage.GetRowType(WindowsData(ActiveWindow).DataStorage.Parent(rowGuid)) _
                    <> RowType.Trashcan Then

                    If rowGuid.Equals(clickedNode.Tag) Then
                    Else
                        TVobj.MoveXMLNode(rowGuid, clickedNode)
                    End If
                End If
            Next lView
        Else
            ' An unrecognised drop exits before DataChanged, so nothing is marked as changed.
            Exit Sub
        End If

        ' Called once, after all moves.
        TVobj.DataChanged()

        TVobj.RefreshTreeview()
        TVobj.SelectParentInTreeView()
    End Sub
#End Region


#Region " Private Sub treeViewGfx_Resize( sender, e ) "
    Private Sub treeViewGfx_Resize(ByVal sender As Object,
                              ByVal e As System.EventArgs) _
             Handles treeViewGfx.Resize

        If HasLoaded = False Then Exit Sub
        If TVobj Is Nothing Then Exit Sub
        If TVobj.ReallySuspendLayout Then Exit Sub
        'Save width of TreeViewGFX

        If Not ClassOptions Is Nothing Then
            ' The tree width is kept for the next run; height and window state are saved here as
            ' well.
            ClassOptions.SetOption("TreeViewGfxWidth", treeViewGfx.Width)
            ClassOptions.SetOption("Height", Height)

            ClassOptions.SetOption("WindowState", WindowState)

        End If

    End Sub
#End Region


#Region " Private Sub ListView_DoubleClick( sender, e ) "
    'Handles doubleclicks in the list view control
    Private Sub ListView_DoubleClick(ByVal sender As System.Object,
                                   ByVal e As System.EventArgs) _
                        Handles ListView.DoubleClick

        If TVobj Is Nothing Then Exit Sub
        If TVobj.ReallySuspendLayout Then Exit Sub
        'Select the double clicked item
        If TVobj.Type = RowType.DataSheet Then
            ' An entry opens for editing only when a list item is selected; any other row type is
            ' selected in the tree and both views refresh.
            If ListView.SelectedItems.Count > 0 Then EditCurrent(TVobj.selectedNode)

        Else
            TVobj.SelectNode(TVobj.selectedNode)

            TVobj.RefreshTreeview()
            TVobj.RefreshListView()
        End If

    End Sub
#End Region
#Region " Private Sub ListView_ItemDrag( sender, e ) "
    Private Sub ListView_ItemDrag(ByVal sender As Object,
                                 ByVal e As System.Windows.Forms.ItemDragEventArgs) _
                Handles ListView.ItemDrag
        If TVobj Is Nothing Then Exit Sub
        If TVobj.ReallySuspendLayout Then Exit Sub
        DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub
#End Region
#Region " Private Sub ListView_DragEnter( sender, e ) "
    Private Sub ListView_DragEnter(ByVal sender As Object,
                                  ByVal e As System.Windows.Forms.DragEventArgs) _
                 Handles ListView.DragEnter
        If TVobj Is Nothing Then Exit Sub
        If TVobj.ReallySuspendLayout Then Exit Sub

        'See if the data can be dragged
        e.Effect = DragDropEffects.Move
    End Sub
#End Region

#Region " Private Sub ListView_DragDrop( sender, e ) "
    Private Sub ListView_DragDrop(ByVal sender As Object,
            ByVal e As System.Windows.Forms.DragEventArgs) _
         Handles ListView.DragDrop

        'Obtain target node
        Dim pnt As System.Drawing.Point = ListView.PointToClient(New Drawing.Point(e.X, e.Y))
        Dim lViewItem As System.Windows.Forms.ListViewItem =
                ListView.GetItemAt(pnt.X, pnt.Y)

        'Item not found, exit
        If lViewItem Is Nothing Then Exit Sub

        'Handle dropping treeview nodes
        '-------------------
        If e.Data.GetDataPresent("System.Windows.Forms.TreeNode", True) Then
            Dim draggedNode As TreeNode =
                    CType(e.Data.GetData("System.Windows.Forms.TreeNode"), TreeNode)

            lViewItem = ListView.GetItemAt(pnt.X, pnt.Y)

            'Move only if draggednode and targetnode are not equal
            If lViewItem.Tag.Equals(draggedNode.Tag) Then
            Else
                'Move the node in the database, under the folder's tree node
                TVobj.MoveXMLNode(draggedNode, TVobj.LocateNodeByGUID(Nothing, CType(lViewItem.Tag, Guid)))

                'Remove the proposed node from it's old location
                draggedNode.Remove()
            End If

            'Handle dropping items to the listview
            '-------------------
        ElseIf e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", True) Then
            lViewItem = ListView.GetItemAt(pnt.X, pnt.Y)

            ' Same rule as the tree drop: every selected item moves onto the row under the
            ' pointer, except items in the recycle bin and the target row itself.
            For Each draggedItem As ListViewItem In ListView.SelectedItems
                Dim rowGuid As Guid = CType(draggedItem.Tag, Guid)

                'Items in the recycle bin can't be moved
                If WindowsData(ActiveWindow).DataStorage.GetRowType(WindowsData(ActiveWindow).DataStorage.Parent(rowGuid)) _
                    <> RowType.Trashcan Then

                    If rowGuid.Equals(lViewItem.Tag) Then
                    Else
                        TVobj.MoveXMLNode(rowGuid, CType(lViewItem.Tag, Guid), Nothing)
                    End If
                End If
            Next draggedItem
        Else
            'Do nothing
            Exit Sub
        End If

        TVobj.DataChanged()
        TVobj.RefreshTreeview()
        TVobj.RefreshListView()
    End Sub
#End Region

End Class 'MainForm
