' Opens a database file into the first free slot of WindowsData and keeps two ten-entry recent
' lists in ClassOptions. One list holds opened files and the other holds tree paths, stored under
' numbered keys 0 to 9. The support desk check runs from a timer or a thread wrapper, and the
' timer is paused while its dialog is open. The path combo box completes typed text against TVobj.
' Go and Enter then select the matching node and record the path, which FillFullPath turns back
' into the drop-down list.
#Region "Imports"

Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Threading
Imports System.Data
Imports System.Timers
Imports System.Drawing.Imaging
Imports Dorvator.UI
Imports Dorvator.UI.Dialog
Imports Dorvator.UI.Style
Imports Dorvator.Error
Imports Dorvator.Data.DataStorage
Imports Dorvator.Data.File
Imports Dorvator.Data.Option
Imports Dorvator.Data.Registry
Imports Dorvator.License
Imports AesLib
Imports Dorvator.Globalization.Language.Resource

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Controls"

#End Region

#Region "Private Members"

#End Region

#Region "Private Constants"

#End Region

#Region "Private Methods"

    Private Sub LoadDatabase(Filename As String)

        ' Index of the slot this open uses; the retry loop below reuses the same slot.
        Dim NewWindow As Integer
        Dim RetryLoad As Boolean

        Try

            ' Linear scan for the first empty slot. For example, with slots 0 and 1 filled and
            ' slot 2 empty, NewWindow ends at 2.
            NewWindow = 0
            While NewWindow < MaxNumberOfDatabases
                If Not WindowsData(NewWindow) Is Nothing Then
                    NewWindow += 1
                Else
                    Exit While
                End If
            End While
            ' NewWindow only reaches MaxNumberOfDatabases when the scan found no empty slot.
            If NewWindow = MaxNumberOfDatabases Then
                Throw New Exception(Res.GetString("OutOfDatabaseStorageSpace"))
            End If
        Catch Ex As Exception
            ' The thrown message is shown through ErrorHandler, and the method returns before
            ' creating any WindowData.
            ErrorHandler.ShowDialog()
            Exit Sub
        End Try

        ' The loop runs again only when a failed login is answered Yes, reopening the same file
        ' into the same slot. Any other outcome ends it.
        Do
            ' *** Open Datafile ***
            WindowsData(NewWindow) = New WindowData(Filename, True, ClassOptions.GetOption("PasswordDatabaseFolder"), Res, AppInfo)
            ' *** Errorhandler ***
            If WindowsData(NewWindow).HasFailed And Not WindowsData(NewWindow).HasAborted Then
                Dim LoginFailedDialog As QuestionDialog = New QuestionDialog(AppInfo, "MainForm.xml", "ShowLoginFailed", Res.GetString("LoginFailed"))
                ' "Do not show again" goes into this form's handler of MainForm.xml, which exit writes.
                LoginFailedDialog.ClassOptions = ClassOptions

                ' Yes reopens the file into the same slot. Any other answer clears the slot so
                ' later scans treat it as free.
                Select Case LoginFailedDialog.DisplayDialog(DialogResult.Yes)
                    Case DialogResult.Yes
                        RetryLoad = True
                    Case Else
                        WindowsData(NewWindow) = Nothing
                        RetryLoad = False
                End Select
            Else
                ' An aborted open also clears the slot, but it neither shows the login dialog nor
                ' switches windows.
                If Not WindowsData(NewWindow).HasAborted Then
                    SwitchWindows(NewWindow)
                    Dim Found As Boolean = False
                    ' Matching ignores case, so a file opened again under a different casing is
                    ' not added twice.
                    For Counter As Integer = 0 To 9
                        If ClassOptions.GetOption("RecentFile" & Counter.ToString).ToLower = Filename.ToLower Then
                            Found = True
                            Exit For
                        End If
                    Next Counter
                    If Found = False Then
                        ' The copy runs from 9 down to 1 so each key is read before it is
                        ' overwritten; an upward loop would copy RecentFile0 into every key. For
                        ' example, a, b, ..., j becomes new, a, ..., i, and j drops off the list.
                        For Counter As Integer = 9 To 1 Step -1
                            Dim Temp As String = ClassOptions.GetOption("RecentFile" & (Counter - 1).ToString)
                            ClassOptions.SetOption("RecentFile" & Counter.ToString, Temp)
                        Next Counter
                        ClassOptions.SetOption("RecentFile0", Filename)
                    End If
                Else
                    WindowsData(NewWindow) = Nothing
                End If
                RetryLoad = False
            End If
        Loop While RetryLoad

    End Sub

    ''' <summary>
    ''' Wraps the support check with status bar messages, for callers that have no timer event
    ''' arguments.
    ''' </summary>
    Private Sub CallSupportCenterThreadWrapper()
        StatusBar1.Text = Res.GetString("ContactingSupportCenter")
        CallSupportCenter(Nothing, Nothing)
        StatusBar1.Text = Res.GetString("Done")
    End Sub

    ''' <summary>
    ''' The parameters match a System.Timers elapsed handler, and the wrapper passes Nothing for
    ''' both. Trial licences skip the check entirely.
    ''' </summary>
    Private Sub CallSupportCenter(ByVal source As Object, ByVal e As System.Timers.ElapsedEventArgs)

        If License.IsTrialLicense(License.LicenseKey) Then Exit Sub

        ' Disabling the timer keeps it from starting another check while this one waits on the
        ' question or the support dialog.
        If Not SupportCenterTimer Is Nothing Then SupportCenterTimer.Enabled = False

        Dim SupportCenter As New Desktop(AppInfo)

        If SupportCenter.IsUnread = True Then
            Dim UnreadTicketsQuestion As QuestionDialog = New QuestionDialog(AppInfo, "MainForm.xml", "ShowSupportCenterDialog", Res.GetString("SupportCenterDialog"))
            UnreadTicketsQuestion.ClassOptions = ClassOptions
            If UnreadTicketsQuestion.DisplayDialog(DialogResult.Yes) = DialogResult.Yes Then
                SupportCenter.RefreshList()
                ' The dialog is shown only if the form is still undisposed after RefreshList.
                If Not SupportCenter.IsDisposed Then SupportCenter.ShowDialog()
            End If
        End If

        If Not SupportCenterTimer Is Nothing Then SupportCenterTimer.Enabled = True

    End Sub

    Private Sub cboFullPath_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboFullPath.KeyUp

        ' Exit early when the text is unchanged, for example after a cursor key, or when no tree
        ' is loaded. OldFullPath is the only memory of the last completed text.
        If OldFullPath = cboFullPath.Text Or TVobj Is Nothing Then
            Exit Sub
        Else
            OldFullPath = cboFullPath.Text
            cboFullPath.SuspendLayout()
        End If

        ' The empty cases deliberately do nothing, so editing, navigation and modifier keys never
        ' trigger completion. Back and Delete are among them, so the user can delete a suggested
        ' tail without it reappearing.
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Back, Windows.Forms.Keys.Delete
            Case Windows.Forms.Keys.Alt, Windows.Forms.Keys.Shift, Windows.Forms.Keys.Capital
            Case Windows.Forms.Keys.Home, Windows.Forms.Keys.End
            Case Windows.Forms.Keys.Left, Windows.Forms.Keys.Right
            Case Windows.Forms.Keys.Up, Windows.Forms.Keys.Down
            Case Windows.Forms.Keys.Insert
            Case Windows.Forms.Keys.LShiftKey, Windows.Forms.Keys.LWin, Windows.Forms.Keys.LMenu
            Case Windows.Forms.Keys.RMenu, Windows.Forms.Keys.RShiftKey, Windows.Forms.Keys.RWin
            Case Windows.Forms.Keys.Enter
            Case Windows.Forms.Keys.Escape
                ' Escape discards the typed text, restores the selected node's path and returns
                ' focus to the tree.
                cboFullPath.Text = treeViewGfx.SelectedNode.FullPath
                treeViewGfx.Focus()
            Case Else
                Try
                    Dim FullPath As String = cboFullPath.Text
                    If FullPath.Length > 0 Then

                        Dim NodeLocatedByFullPath As TreeNode = TVobj.LocateChildNodeByFullPath(Nothing, FullPath)
                        If Not NodeLocatedByFullPath Is Nothing Then
                            cboFullPath.Text = NodeLocatedByFullPath.FullPath

                            ' Len is the completed tail. For example, typing "Root\Fi" (7
                            ' characters) that matches "Root\Finance" (12 characters) selects
                            ' characters 7 to 11, so further typing replaces the suggestion.
                            Dim Len As Integer = NodeLocatedByFullPath.FullPath.Length - FullPath.Length
                            If Len > 0 Then
                                cboFullPath.Select(FullPath.Length, Len)
                            End If

                        Else
                            ' No node matches the typed prefix, so the text is left as typed.
                            Beep()
                        End If
                    End If
                Catch Ex As Exception
                    ErrorHandler.ShowDialog()
                End Try
        End Select
        cboFullPath.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Enter runs Go with the button as sender, so the path gets recorded. Marking the key handled
    ''' stops the combo box from processing it further.
    ''' </summary>
    Private Sub cboFullPath_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboFullPath.KeyPress
        If Not TVobj Is Nothing Then
            If e.KeyChar = ControlChars.Cr Then
                butGo.PerformClick()
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaving while a completion tail is still selected pulls focus back and collapses the
    ''' selection to the end of the text.
    ''' </summary>
    Private Sub cboFullPath_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFullPath.Leave
        If Not TVobj Is Nothing Then
            If cboFullPath.SelectedText.Length > 0 Then
                cboFullPath.Focus()
                cboFullPath.Select(cboFullPath.Text.Length, 0)
            End If
        End If
    End Sub

    Private Sub butGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butGo.Click

        If TVobj Is Nothing Then
            Exit Sub
        End If

        Try
            Dim FullPath As String = cboFullPath.Text
            If FullPath.Length > 0 Then

                Dim NodeLocatedByFullPath As TreeNode = TVobj.LocateChildNodeByFullPath(Nothing, FullPath)
                If Not NodeLocatedByFullPath Is Nothing Then
                    ' A Nothing sender marks a programmatic call, which selects the node without
                    ' touching the recent paths.
                    If Not sender Is Nothing Then
                        Dim KeyBase As String = "RecentPath"
                        Dim AlreadyThere As Boolean = False
                        For Counter As Integer = 0 To 9
                            ' Unlike the recent files list, this comparison is case sensitive.
                            If ClassOptions.GetOption(KeyBase & Counter.ToString) = FullPath Then
                                AlreadyThere = True
                                Exit For
                            End If
                        Next Counter
                        If AlreadyThere = False Then
                            ' Same downward shift as the recent files list: RecentPath9 is dropped
                            ' and RecentPath0 receives the new path.
                            For Counter As Integer = 9 To 1 Step -1
                                Dim DestinationKey As String = KeyBase & Counter.ToString
                                Dim SourceKey As Integer = Counter - 1
                                Dim SourceValue As String = ClassOptions.GetOption(KeyBase & SourceKey.ToString)
                                ClassOptions.SetOption(DestinationKey, SourceValue)
                            Next Counter
                            ClassOptions.SetOption(KeyBase & "0", FullPath)
                        End If

                        ' Rebinds the drop-down so the new order shows at once.
                        FillFullPath()
                    End If
                    treeViewGfx.SelectedNode = NodeLocatedByFullPath
                    cboFullPath.Select(cboFullPath.Text.Length, 0)
                Else
                    Beep()
                End If
            Else
                ' Empty text clears the tree selection instead of beeping.
                treeViewGfx.SelectedNode = Nothing
                TVobj.SelectNode(New Guid)
            End If
        Catch Ex As Exception
            ErrorHandler.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the drop-down from the non-empty RecentPath keys, keeping their order with the
    ''' newest first. Each entry stores the same path twice; the box displays LongName and uses
    ''' ShortName as its value.
    ''' </summary>
    Private Sub FillFullPath()
        Dim FullPathList As New ArrayList
        Dim Path As String
        Dim KeyBase As String = "RecentPath"
        With FullPathList
            For Counter As Integer = 0 To 9
                Path = ClassOptions.GetOption(KeyBase & Counter.ToString)
                If Path.Length > 0 Then
                    .Add(New SimpleStorage(Path, Path))
                End If
            Next Counter
        End With

        ' Rebinding replaces the text with a list item, so the typed text is saved here and
        ' restored afterwards.
        Dim LastPath As String = cboFullPath.Text
        With cboFullPath
            .SuspendLayout()
            ' The data source is unbound before Items.Clear, since the items of a bound combo box
            ' cannot be changed. With no recent paths, the box is left unbound and empty.
            .DataSource = Nothing
            .Items.Clear()
            If FullPathList.Count > 0 Then
                .DataSource = FullPathList
                .DisplayMember = "LongName"
                .ValueMember = "ShortName"
            End If
            .Text = LastPath
            .ResumeLayout(False)
        End With
    End Sub

#End Region

End Class
