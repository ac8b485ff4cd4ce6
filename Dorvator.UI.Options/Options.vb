' Builds and runs a settings dialog whose pages are generated at run time from option files.
' DisplayDialog creates one OptionHandler and one scrolling panel per file, and AddInfo fills each
' panel with a check box, folder picker, integer box or drop-down list for each public option,
' while adding a matching entry to the list view on the left. Every generated control carries a
' semicolon-separated tag, built by BuildTagDataString and read through TagData, naming its
' handler index and option, so the event handlers can write edits straight back with SetOption.
' Values are saved only when the OK button calls Save on every handler, and the resize handler
' keeps the generated controls fitted to the form.
Option Explicit On 
Option Strict On

Imports Dorvator.Application
Imports Dorvator.Data.File
Imports Dorvator.Data
Imports Dorvator.Data.[Option]

Imports Dorvator.Globalization.Language
Imports Dorvator.Data.DataStorage
Imports Microsoft.VisualBasic

Imports Microsoft.VisualBasic.MsgBoxStyle
Imports System
Imports System.Drawing
Imports System.Collections
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data

Public Class Options
    Inherits System.Windows.Forms.Form
#Region "General"
    ''' <summary>
    ''' Option file names, relative to the user options folder. They are indexed in parallel with
    ''' the Resources array, so entry x of each belongs to the same handler.
    ''' </summary>
    Private OptionFiles As String()

    Public Sub New(ByRef ApplicationInfo As Dorvator.Application.Information, ByVal AllFiles As String(), ByRef AllResources As Resource())
        MyBase.New()
        InitializeComponent()
        ' AppInfo must be set before the File object is built, because FileSystem supplies the
        ' UserOptionsPath that DisplayDialog later joins with each option file name.
        AppInfo = ApplicationInfo
        FileSystem = New File(AppInfo)
        OptionFiles = AllFiles
        Resources = AllResources
        ' This resource set supplies the localized "Browse" caption for the folder buttons created
        ' in AddInfo.
        Res = New Resource("Dorvator.UI", "OptionsCustom")
    End Sub

#End Region

#Region "Form"
    'Handles resizing of the Options form
    Private Sub Options_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' x is first used as the minimum width for the button row, and later reused as a loop
        ' counter.
        Dim x As Integer
        Me.SuspendLayout()

        'The width of pannel is form width minus (the left row's width)
        panTitle.Width = Me.Width - lblTitlePadding.Width - pbLeft.Width - 8
        'Width of the title label is same as pan title
        lblTitle.Width = panTitle.Width
        'Right margin
        lblTitlePadding.Left = panTitle.Left + panTitle.Width

        ' If the form is narrower than both buttons plus 48 pixels, Cancel is placed as if the
        ' form were exactly that wide, so it never slides over the OK button. For example, with
        ' two 75 pixel buttons, x is 198, and a 150 pixel form still puts Cancel at 198 - 75 - 16
        ' = 107.
        x = butCancel.Width + butOk.Width + 48
        If Me.Width > x Then
            'Reposition buttonCancel
            butCancel.Left = Me.Width - butCancel.Width - 16
        Else
            'Reposition buttonCancel
            butCancel.Left = x - butCancel.Width - 16
        End If

        'Bottom column
        pbButtonRow.Width = Me.Width
        ' The button strip sits 56 pixels above the form's bottom edge, which leaves room for the
        ' window border and title bar that are included in Me.Height.
        pbButtonRow.Top = Me.Height - pbButtonRow.Height - 56
        'Reposition buttons
        butOk.Top = pbButtonRow.Top + 8
        butCancel.Top = butOk.Top


        ' chkWidth is reused for several computed widths and heights. Each value is clamped to a
        ' minimum so that a very small form never produces zero or negative sizes.
        Dim chkWidth As Integer

        'calculate new with information
        chkWidth = Me.Width - lstObjects.Left - lstObjects.Width - 24
        'Validation
        If chkWidth < 32 Then
            ' Example: with a 300 pixel form and a list view at left 8 and 260 wide, 300 - 8 - 260
            ' - 24 = 8, which is raised to 32.
            chkWidth = 32
        End If
        panRight.Width = chkWidth
        lblAvailibleOptions.Width = panRight.Width

        'calculate new height information
        chkWidth = Me.Height - panRight.Top - pbButtonRow.Height - 72
        'Validation
        If chkWidth < 16 Then
            ' The right panel and the list view share this height, so the two columns always end
            ' at the same line above the button row.
            chkWidth = 16
        End If
        'Asign new height
        panRight.Height = chkWidth
        lstObjects.Height = panRight.Height


        'Assign new control width and is dynamic options are visible
        If Not (Me.DynamicPanelControls Is Nothing) Then
            ' This block runs only after DisplayDialog has built the pages. During
            ' InitializeComponent, and after the dialog closes and the panel array is cleared, the
            ' arrays are Nothing and only the fixed controls are laid out.
            For x = 0 To UBound(Me.DynamicPanelControls)
                Me.DynamicPanelControls(x).Width = panRight.Width
                Me.DynamicPanelControls(x).Height = panRight.Height

            Next

            ' Check boxes and labels keep a 32 pixel right margin inside the panel, but never
            ' become narrower than 160 pixels, so on a narrow form they extend past the panel and
            ' the page scrolls.
            chkWidth = panRight.Width - 32
            If chkWidth < 160 Then chkWidth = 160

            If Not (Me.DynamicCheckboxControls Is Nothing) Then
                For x = 0 To UBound(Me.DynamicCheckboxControls)
                    Me.DynamicCheckboxControls(x).Width = chkWidth
                Next
            End If
            If Not (Me.DynamicLabelControls Is Nothing) Then
                For x = 0 To UBound(Me.DynamicLabelControls)
                    Me.DynamicLabelControls(x).Width = chkWidth
                Next
            End If

            ' Folder text boxes leave room for the browse button, which is as wide as image 0 of
            ' ImageList1, plus a 40 pixel gap. This is the same formula AddInfo uses when it
            ' creates the boxes.
            chkWidth = panRight.Width - Me.ImageList1.Images(0).Width - 40
            If chkWidth < 160 Then chkWidth = 160

            If Not (Me.DynamicFolderTextBoxControls Is Nothing) Then
                For x = 0 To UBound(Me.DynamicFolderTextBoxControls)
                    Me.DynamicFolderTextBoxControls(x).Width = chkWidth
                    ' The button array is indexed with the text box index. This works because
                    ' AddInfo always creates a folder text box and its button together, so both
                    ' arrays grow in step.
                    Me.DynamicFolderButtonControls(x).Left = Me.DynamicFolderTextBoxControls(x).Left + chkWidth + 8
                Next
            End If


        End If


        ' Passing False defers the layout pass. The sizes were all set explicitly above, so no
        ' extra layout is needed.
        Me.ResumeLayout(False)
    End Sub


#End Region

#Region "EventHadlers"

    ''' <summary>
    ''' Attached at run time to every generated check box. It writes "1" or "0" to the option named
    ''' in the tag through the handler recorded there. The value changes only in memory until OK
    ''' triggers Save.
    ''' </summary>
    Private Sub CheckBox_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim chk As CheckBox
        Dim tag As String
        Dim v As String
        Dim x As Integer
        Dim tagarr As String()

        chk = CType(sender, CheckBox)
        ' The tag is the string built by BuildTagDataString, so splitting it on ";" yields the
        ' five positions listed in TagData.
        tag = CType(chk.Tag, String)
        tagarr = tag.Split(";"c)

        'Set Value
        If chk.Checked Then
            v = "1"
        Else
            v = "0"
        End If
        'Handler
        x = CInt(tagarr(TagData.OptionHandlerIndex))
        Me.OptionHandlers(x).SetOption(tagarr(TagData.OptionName), v)
    End Sub

    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Commits a folder path typed by hand when focus leaves the box. No validation is done, so any
    ''' text is stored as the option value.
    ''' </summary>
    Private Sub FolderTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim tex As TextBox
        Dim x As Integer

        Dim tag As String
        Dim tagarr As String()

        tex = CType(sender, TextBox)
        tag = CType(tex.Tag, String)
        tagarr = tag.Split(";"c)
        'Handler
        x = CInt(tagarr(TagData.OptionHandlerIndex))
        Me.OptionHandlers(x).SetOption(tagarr(TagData.OptionName), tex.Text)
    End Sub
    ''' <summary>
    ''' Folder buttons store the global index of their paired text box in Register0, rather than an
    ''' option value, so this handler can reach the box through DynamicFolderTextBoxControls.
    ''' </summary>
    Private Sub FolderButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim but As Control
        Dim tag() As String
        Dim x As Integer

        but = CType(sender, Control)
        tag = Split(CType(but.Tag, String), ";")

        x = CInt(tag(TagData.Register0))

        'Open folder dialog
        FolderBrowserDialog1.SelectedPath = Me.DynamicFolderTextBoxControls(x).Text
        ' The dialog result is not checked. The text box then receives whatever SelectedPath holds
        ' after the dialog closes.
        FolderBrowserDialog1.ShowDialog()

        'Set new value
        Me.DynamicFolderTextBoxControls(x).Text = FolderBrowserDialog1.SelectedPath

        'Get handler
        Dim TagValues() As String, TagDataString As String, OptionHandlerIndex As Integer
        ' The handler index and option name are read from the text box's own tag, not from the
        ' button's, and the new path is committed at once without waiting for the box's Leave
        ' event.
        TagDataString = CType(Me.DynamicFolderTextBoxControls(x).Tag, String)
        TagValues = TagDataString.Split(";"c)
        OptionHandlerIndex = CInt(TagValues(TagData.OptionHandlerIndex))
        Me.OptionHandlers(OptionHandlerIndex).SetOption(TagValues(TagData.OptionName), Me.DynamicFolderTextBoxControls(x).Text)
    End Sub
    ''' <summary>
    ''' This relies on list item x and panel x describing the same handler, because both are created
    ''' in the same iteration of DisplayDialog's loop. All panels share the same position, so the
    ''' one belonging to the selected item is the only visible page.
    ''' </summary>
    Private Sub lstObjects_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstObjects.SelectedIndexChanged
        Dim x As Integer

        'Set visibility
        For x = 0 To Me.lstObjects.Items.Count - 1
            Me.DynamicPanelControls(x).Visible = Me.lstObjects.Items.Item(x).Selected
        Next

    End Sub
    ''' <summary>
    ''' Validates an integer box when it loses focus, using the tag's Register0 as the last accepted
    ''' value and Register1 and Register2 as the inclusive minimum and maximum. Rejected input
    ''' beeps, restores the last accepted value and keeps focus in the box.
    ''' </summary>
    Private Sub IntegerTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim txt As Control
        Dim name As String
        Dim tempval As Integer
        Dim min As Integer
        Dim max As Integer
        Dim previousval As Integer
        Dim tag As String
        Dim tagarr As String()
        Dim x As Integer

        txt = CType(sender, Control)
        tag = CType(txt.Tag, String)
        tagarr = tag.Split(";"c)
        'GetValue
        previousval = CInt(tagarr(TagData.Register0))
        min = CInt(tagarr(TagData.Register1))
        max = CInt(tagarr(TagData.Register2))
        'Validate
        If txt.Text = "" Or Not IsNumeric(txt.Text) Then
            Beep()
            txt.Text = previousval.ToString
            txt.Focus()
            Exit Sub
        Else
            Try
                ' CInt rounds rather than truncating. Example: with min 1 and max 10, "7.6"
                ' becomes 8 and is accepted, "12" is rejected, and "abc" is rejected by IsNumeric
                ' before this point.
                tempval = CInt(txt.Text)
                If tempval < min Or tempval > max Then
                    Beep()
                    txt.Text = previousval.ToString
                    txt.Focus()
                    Exit Sub
                Else
                    'Value aloud
                    txt.Text = tempval.ToString
                End If
            Catch ex As Exception
                'Out of bounds - CInt failed
                Beep()
                ' A numeric string outside the Integer range, such as "99999999999", passes
                ' IsNumeric but overflows in CInt and lands here.
                txt.Text = previousval.ToString
                txt.Focus()
                Exit Sub
            End Try
        End If
        'Setvalue
        x = CInt(tagarr(TagData.OptionHandlerIndex))
        name = tagarr(TagData.OptionName)
        Me.OptionHandlers(x).SetOption(name, tempval.ToString)
        ' The tag is rebuilt with the newly accepted value in Register0, so a later invalid entry
        ' reverts to this value instead of the value the page started with.
        txt.Tag = Me.BuildTagDataString(x, name, tempval.ToString, tagarr(TagData.Register1), tagarr(TagData.Register2))
    End Sub

    ''' <summary>
    ''' This is the only place the options are saved. Edits made through the event handlers stay in
    ''' the OptionHandler objects until every handler's Save runs here.
    ''' </summary>
    Private Sub butOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butOk.Click
        Dim x As Integer

        For x = 0 To UBound(Me.OptionHandlers)
            Me.OptionHandlers(x).Save()
        Next

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user selection, not when PopulateComboBox sets
    ''' SelectedIndex, so filling the list never writes an option. The value stored is the bound
    ''' ShortName of the selected entry.
    ''' </summary>
    Private Sub DropDownList_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cbo As ComboBox
        Dim x As Integer

        Dim tag As String
        Dim tagarr As String()

        cbo = CType(sender, ComboBox)
        tag = CType(cbo.Tag, String)
        tagarr = tag.Split(";"c)
        'Handler
        x = CInt(tagarr(TagData.OptionHandlerIndex))

        Me.OptionHandlers(x).SetOption(tagarr(TagData.OptionName), CType(cbo.SelectedValue, String))
    End Sub


#End Region

#Region "DialogHandlers"
    ''' <summary>
    ''' Shared state for building pages. OptionHandlers is indexed in the same order as OptionFiles,
    ''' and every tag stores an index into it.
    ''' </summary>
    Private AppInfo As Dorvator.Application.Information
    Private FileSystem As File
    Private OptionHandlers() As OptionHandler
    Private Resources() As Resource
    Private Res As Resource

    ''' <summary>
    ''' Requires at least one option file, because list item 0 is selected before the dialog is
    ''' shown. Returns the result of ShowDialog.
    ''' </summary>
    Public Function DisplayDialog() As DialogResult
        Dim x As Integer

        'Call this.SuspendLayout
        'Update form
        Me.SuspendLayout()

        'Create optionhandlers
        ReDim OptionHandlers(UBound(Me.OptionFiles))
        ' One panel per option file. All panels are stacked at 0,0 inside panRight, and only the
        ' page chosen in the list view is made visible.
        ReDim DynamicPanelControls(UBound(Me.OptionFiles))

        'Clear listbox
        lstObjects.Clear()
        For x = 0 To UBound(Me.OptionFiles)
            'Initiate each optionhandler
            OptionHandlers(x) = New OptionHandler(Me.AppInfo, Me.FileSystem.UserOptionsPath & "\" & Me.OptionFiles(x), Me.Resources(x))

            'Create Parent panel
            DynamicPanelControls(x) = New Panel

            ' AutoScroll lets a page with many options scroll inside the fixed right panel.
            With DynamicPanelControls(x)
                .Parent = panRight
                .Left = 0
                .Top = 0
                .Width = panRight.Width
                .Height = panRight.Height
                .BackColor = System.Drawing.Color.Transparent
                .BorderStyle = BorderStyle.None
                ' The panel must exist and be sized before AddInfo runs, because AddInfo takes the
                ' widths of the generated controls from Parent.Width.
                .AutoScroll = True
            End With
            'Add information
            AddInfo(OptionHandlers(x), DynamicPanelControls(x), x)


        Next
        'Call this.ResumeLayout
        'Redraw controls
        Me.ResumeLayout(False)
        'Set starting values
        lstObjects.Items(0).Selected = True
        'Show Dialog
        DisplayDialog = Me.ShowDialog()
        'Clean up
        DynamicPanelControls = Nothing

    End Function

    ''' <summary>
    ''' Adds one list view entry for the handler, chosen by its Type, then stacks one row of
    ''' controls per public option on the panel. The control arrays are form-wide and keep growing
    ''' across handlers, so the index stored in a tag is global, not per panel.
    ''' </summary>
    Private Sub AddInfo(ByRef CurrentOptionHandler As OptionHandler, ByRef Parent As Panel, ByVal OptionHandlerIndex As Integer)
        Dim item As ListViewItem
        Dim x As Integer
        Dim cnt As Integer
        Dim hcb As Integer
        Dim hlb As Integer
        Dim htb As Integer
        Dim cbo As ComboBox
        Dim lb As Label
        Dim txt As TextBox
        Dim lbl As Label
        Dim but As Button
        Dim fbox As TextBox
        Dim flbl As Label
        Dim chk As CheckBox
        Dim type As String

        Call Me.SuspendLayout()

        'Begin with type insertion
        Select Case CurrentOptionHandler.Type

            ' The icon argument is an index into the list view's image list. "Intro" reuses the
            ' InformationDialog icon, and any other type adds no list entry.
            Case "Form" : item = lstObjects.Items.Add(CurrentOptionHandler.Name, IconImageListEnum.Form)
            Case "QuestionDialog" : item = lstObjects.Items.Add(CurrentOptionHandler.Name, IconImageListEnum.QuestionDialog)
            Case "InformationDialog" : item = lstObjects.Items.Add(CurrentOptionHandler.Name, IconImageListEnum.InformationDialog)
            Case "Control" : item = lstObjects.Items.Add(CurrentOptionHandler.Name, IconImageListEnum.Control)
            Case "Intro" : item = lstObjects.Items.Add(CurrentOptionHandler.Name, IconImageListEnum.InformationDialog)

        End Select

        'fill with information

        cnt = 8
        ' cnt is the vertical cursor in the panel. It starts at 8, and each row adds its own
        ' height plus an 8 pixel gap. Example: a Boolean row at 8 moves the cursor to 32, and an
        ' Integer row at 32 puts its label at 32 and its box at 48, leaving the cursor at 72.
        For x = 0 To CurrentOptionHandler.Length - 1
            ' Options that are not public get no control. Types other than the four handled below
            ' are skipped without adding anything.
            If CurrentOptionHandler.IsPublic(x) Then
                type = CurrentOptionHandler.PublicOptionType(x)
                Select Case type
                    Case "Boolean"
                        If Me.DynamicCheckboxControls Is Nothing Then
                            ReDim DynamicCheckboxControls(0)
                        Else
                            ReDim Preserve DynamicCheckboxControls(UBound(Me.DynamicCheckboxControls) + 1)
                        End If
                        hcb = UBound(Me.DynamicCheckboxControls)
                        DynamicCheckboxControls(hcb) = New System.Windows.Forms.CheckBox
                        chk = DynamicCheckboxControls(hcb)
                        chk.Parent = Parent
                        chk.Left = 8
                        chk.Top = cnt
                        chk.Width = Parent.Width - 32
                        chk.Height = 16
                        chk.Text = CurrentOptionHandler.OptionDescription(x)
                        ' The stored option text is converted to Boolean, mapped to "1" or "0",
                        ' and converted back to Boolean. A stored value of "1" therefore shows as
                        ' checked.
                        chk.Checked = CBool(IIf(CBool(CurrentOptionHandler.GetOption(x)), "1", "0"))
                        chk.FlatStyle = FlatStyle.Flat
                        'Store data
                        chk.Tag = Me.BuildTagDataString(OptionHandlerIndex, CurrentOptionHandler.OptionName(x), CurrentOptionHandler.GetOption(x), "", "")

                        'Increment cursor
                        cnt = cnt + chk.Height + 8
                        'add events
                        AddHandler chk.CheckedChanged, AddressOf CheckBox_CheckedChanged
                        ' Clearing the local variable does not release the control. The panel and
                        ' the form-level array both still reference it.
                        chk = Nothing
                    Case "Folder"
                        'Folder description (Label)
                        If Me.DynamicLabelControls Is Nothing Then
                            ReDim DynamicLabelControls(0)
                        Else
                            ReDim Preserve DynamicLabelControls(UBound(Me.DynamicLabelControls) + 1)
                        End If
                        hlb = UBound(Me.DynamicLabelControls)
                        DynamicLabelControls(hlb) = New System.Windows.Forms.Label
                        flbl = DynamicLabelControls(hlb)
                        flbl.Parent = Parent
                        flbl.Left = 8
                        flbl.Top = cnt
                        flbl.Width = Parent.Width - 32
                        flbl.Height = 16
                        flbl.Text = CurrentOptionHandler.OptionDescription(x)
                        'Increment cursor
                        cnt = cnt + flbl.Height

                        flbl = Nothing
                        'Folder path (text box)
                        If Me.DynamicFolderTextBoxControls Is Nothing Then
                            ReDim DynamicFolderTextBoxControls(0)
                        Else
                            ReDim Preserve DynamicFolderTextBoxControls(UBound(Me.DynamicFolderTextBoxControls) + 1)
                        End If
                        hlb = UBound(Me.DynamicFolderTextBoxControls)
                        DynamicFolderTextBoxControls(hlb) = New System.Windows.Forms.TextBox
                        fbox = DynamicFolderTextBoxControls(hlb)
                        fbox.Parent = Parent
                        fbox.Left = 8
                        fbox.Top = cnt
                        fbox.Width = Parent.Width - Me.ImageList1.Images(0).Width - 40
                        fbox.Height = 16
                        fbox.Text = CurrentOptionHandler.GetOption(x)
                        fbox.BorderStyle = BorderStyle.FixedSingle
                        fbox.BackColor = Drawing.Color.White
                        fbox.Tag = Me.BuildTagDataString(OptionHandlerIndex, CurrentOptionHandler.OptionName(x), CurrentOptionHandler.GetOption(x), "", "")
                        AddHandler fbox.Leave, AddressOf FolderTextBox_Leave
                        'The file box number
                        htb = UBound(Me.DynamicFolderTextBoxControls)
                        fbox = Nothing

                        'Folder chooser
                        If Me.DynamicFolderButtonControls Is Nothing Then
                            ReDim DynamicFolderButtonControls(0)
                        Else
                            ReDim Preserve DynamicFolderButtonControls(UBound(Me.DynamicFolderButtonControls) + 1)
                        End If
                        hlb = UBound(Me.DynamicFolderButtonControls)
                        DynamicFolderButtonControls(hlb) = New System.Windows.Forms.Button
                        but = DynamicFolderButtonControls(hlb)
                        but.Parent = Parent
                        but.Left = Me.DynamicFolderTextBoxControls(hlb).Left + Me.DynamicFolderTextBoxControls(hlb).Width + 8
                        ' The button is raised one pixel above the text box's top edge so the two
                        ' line up visually.
                        but.Top = cnt - 1
                        but.Width = Me.ImageList1.Images(0).Width
                        but.Height = Me.ImageList1.Images(0).Height
                        but.Text = Me.Res.GetString("Browse")
                        but.FlatStyle = FlatStyle.Flat
                        but.BackgroundImage = Me.ImageList1.Images(0)
                        but.ForeColor = Drawing.Color.White
                        ' The Register0 position carries the text box index instead of an option
                        ' value. This is the exception described on TagData.
                        but.Tag = Me.BuildTagDataString(OptionHandlerIndex, CurrentOptionHandler.OptionName(x), htb.ToString, "", "")
                        'Increment cursor
                        cnt += but.Height + 8
                        AddHandler but.Click, AddressOf FolderButton_Click
                        but = Nothing

                    Case "Integer"
                        'Integer description (Label)
                        If Me.DynamicLabelControls Is Nothing Then
                            ReDim DynamicLabelControls(0)
                        Else
                            ReDim Preserve DynamicLabelControls(UBound(Me.DynamicLabelControls) + 1)
                        End If
                        hlb = UBound(Me.DynamicLabelControls)
                        DynamicLabelControls(hlb) = New System.Windows.Forms.Label
                        lbl = DynamicLabelControls(hlb)
                        lbl.Parent = Parent
                        lbl.Left = 8
                        lbl.Top = cnt
                        lbl.Width = Parent.Width - 32
                        lbl.Height = 16
                        lbl.Text = CurrentOptionHandler.OptionDescription(x)
                        'Increment cursor
                        cnt = cnt + lbl.Height

                        lbl = Nothing

                        'Integer selector (text box)
                        If Me.DynamicIntegerControls Is Nothing Then
                            ReDim DynamicIntegerControls(0)
                        Else
                            ReDim Preserve DynamicIntegerControls(UBound(Me.DynamicIntegerControls) + 1)
                        End If
                        hlb = UBound(Me.DynamicIntegerControls)
                        DynamicIntegerControls(hlb) = New System.Windows.Forms.TextBox
                        txt = DynamicIntegerControls(hlb)
                        txt.Parent = Parent
                        txt.Left = 8
                        txt.Top = cnt
                        ' Integer boxes have a fixed 40 pixel width and are not resized by
                        ' Options_Resize.
                        txt.Width = 40
                        txt.Height = 16
                        txt.Text = CurrentOptionHandler.GetOption(x)
                        txt.TextAlign = HorizontalAlignment.Right
                        txt.BorderStyle = BorderStyle.FixedSingle
                        txt.BackColor = Drawing.Color.White
                        ' Min and max from the handler are stored as text in Register1 and
                        ' Register2, and the starting value in Register0, for IntegerTextBox_Leave
                        ' to read back.
                        txt.Tag = Me.BuildTagDataString(OptionHandlerIndex, CurrentOptionHandler.OptionName(x), CurrentOptionHandler.GetOption(x), CurrentOptionHandler.Min(x).ToString, CurrentOptionHandler.Max(x).ToString)
                        AddHandler txt.Leave, AddressOf IntegerTextBox_Leave
                        'Increment cursor
                        cnt = cnt + txt.Height + 8

                        txt = Nothing
                    Case "DropDownList"
                        'DropDownList description (Label)
                        If Me.DynamicLabelControls Is Nothing Then
                            ReDim DynamicLabelControls(0)
                        Else
                            ReDim Preserve DynamicLabelControls(UBound(Me.DynamicLabelControls) + 1)
                        End If
                        hlb = UBound(Me.DynamicLabelControls)
                        DynamicLabelControls(hlb) = New System.Windows.Forms.Label
                        lb = DynamicLabelControls(hlb)
                        lb.Parent = Parent
                        lb.Left = 8
                        lb.Top = cnt
                        lb.Width = Parent.Width - 32
                        lb.Height = 16
                        lb.Text = CurrentOptionHandler.OptionDescription(x)
                        'Increment cursor
                        cnt = cnt + lb.Height

                        lb = Nothing
                        'DropDownList selector (combo box)
                        If Me.DynamicDropdownControls Is Nothing Then
                            ReDim DynamicDropdownControls(0)
                        Else
                            ReDim Preserve DynamicDropdownControls(UBound(Me.DynamicDropdownControls) + 1)
                        End If
                        hlb = UBound(Me.DynamicDropdownControls)
                        DynamicDropdownControls(hlb) = New System.Windows.Forms.ComboBox
                        cbo = DynamicDropdownControls(hlb)
                        cbo.Parent = Parent
                        cbo.Left = 8
                        cbo.Top = cnt
                        cbo.Width = 160
                        cbo.Height = 16
                        ' This early Text assignment is superseded once PopulateComboBox binds the
                        ' data source and sets SelectedIndex.
                        cbo.Text = CurrentOptionHandler.GetOption(x)
                        cbo.DropDownStyle = ComboBoxStyle.DropDownList
                        cbo.BackColor = Drawing.Color.White
                        'Store data
                        cbo.Tag = Me.BuildTagDataString(OptionHandlerIndex, CurrentOptionHandler.OptionName(x), CurrentOptionHandler.GetOption(x), "", "")
                        Me.PopulateComboBox(DynamicDropdownControls(hlb), CurrentOptionHandler, x, CurrentOptionHandler.GetOption(x))
                        'add events
                        AddHandler cbo.SelectionChangeCommitted, AddressOf DropDownList_SelectionChangeCommitted
                        'Increment cursor
                        cnt = cnt + cbo.Height + 8
                        cbo = Nothing
                End Select
            End If
        Next

        'Call this.ResumeLayout
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Binds the combo box to one entry per sub-option of the given option, with the description as
    ''' the displayed text and the short name as the value. It then preselects the entry whose short
    ''' name equals SelectedVal.
    ''' </summary>
    Private Sub PopulateComboBox(ByRef CBO As ComboBox, ByRef CurrentOptionHandler As OptionHandler, ByVal OptionIndex As Integer, ByVal SelectedVal As String)
        Dim x As Integer
        Dim shortn As String
        Dim selindx As Integer
        Dim DynamicComboDataStorage As New ArrayList()

        selindx = 0

        'Options storage to ArrayList
        With DynamicComboDataStorage
            For x = 0 To CurrentOptionHandler.CountSubOptions(OptionIndex) - 1
                shortn = CurrentOptionHandler.GetSubOption(OptionIndex, x)
                .Add(New SimpleStorage(CurrentOptionHandler.SubOptionDescription(OptionIndex, x), shortn))
                ' With no match, selindx stays 0, so the first sub-option is shown. Example: for
                ' sub-options "a", "b" and "c" with SelectedVal "b", selindx becomes 1.
                If SelectedVal = shortn Then selindx = x
            Next
        End With

        With CBO
            .Items.Clear()
            ' DisplayMember and ValueMember are property names on the stored objects. The
            ' drop-down handler reads SelectedValue, which is the ShortName property.
            .DataSource = DynamicComboDataStorage
            .DisplayMember = "LongName"
            .ValueMember = "ShortName"
            ' This fails if the option has no sub-options, because index 0 then does not exist in
            ' an empty list.
            .SelectedIndex = selindx
        End With

    End Sub
#End Region

#Region "ArraysForControls"
    ''' <summary>
    ''' Each array grows by one element per created control through ReDim Preserve. The event
    ''' handlers and the resize handler index them directly, so their order must stay as AddInfo
    ''' creates it.
    ''' </summary>
    Private DynamicPanelControls() As Panel
    Private DynamicCheckboxControls() As CheckBox
    Private DynamicLabelControls() As Label
    Private DynamicFolderTextBoxControls() As TextBox
    Private DynamicFolderButtonControls() As Button
    Private DynamicIntegerControls() As TextBox
    Private DynamicDropdownControls() As ComboBox
#End Region

#Region "EnumerationsForAPI"
    ''' <summary>
    ''' Image indexes passed to lstObjects.Items.Add, one per handler Type shown in AddInfo.
    ''' </summary>
    Private Enum IconImageListEnum
        Form = 0
        QuestionDialog = 1
        InformationDialog = 2
        Control = 3
    End Enum

    ''' <summary>
    ''' These are the positions of the fields after splitting a control's tag. Register0 holds the
    ''' option value at build time (on integer boxes, the last accepted value), except on folder
    ''' buttons, where it holds the index of the paired text box. Register1 and Register2 are used
    ''' only by integer boxes, as min and max.
    ''' </summary>
    Private Enum TagData
        OptionHandlerIndex = 0
        OptionName = 1
        Register0 = 2
        Register1 = 3
        Register2 = 4
    End Enum

    ''' <summary>
    ''' Joins the five fields with ";" and removes any ";" from the text fields, so a later Split
    ''' always yields exactly five parts. Example: (2, "Path", "C:\a;b", "", "") gives
    ''' "2;Path;C:\ab;;". The stored text can therefore differ from the real option value.
    ''' </summary>
    Private Function BuildTagDataString(ByVal OptionHandlerIndex As Integer, ByVal OptionName As String, ByVal Register0 As String, ByVal Register1 As String, ByVal Register2 As String) As Object
        Return _
        OptionHandlerIndex.ToString + ";" + _
        OptionName.Replace(";", "") + ";" + _
        Register0.ToString.Replace(";", "") + ";" + _
        Register1.ToString.Replace(";", "") + ";" + _
        Register2.ToString.Replace(";", "")
    End Function
#End Region
End Class
