' Builds the input for one field on one of the panels in PasswordPanelControls: a caption label, a
' RichTextBox and, when the box has room to be multiline, a hidden row of formatting controls
' (bold, italic and underline buttons, a font family list, a size box and a colour swatch). Each
' control is appended to its own class-level array and tagged
' "panelPos,i,currentGUID,currentFieldGUID", which the handlers split to find the panel index and
' the controls that belong together. In layout mode the controls only route clicks and focus to
' PasswordControls_Click and block typing. Otherwise the box loads stored RTF text, and its mouse
' and key events show the matching formatting row and refresh the edit menu.
#Region " Imports "

Imports System
Imports Microsoft.VisualBasic
Imports System.Security
Imports System.Security.Cryptography
Imports Dorvator.Error.ErrorHandler
Imports Dorvator.Data.Option
Imports AesLib
Imports Dorvator.UI.Style
Imports Dorvator.Data.DataStorage
Imports Dorvator.Data.Registry
Imports Dorvator.Data.File
Imports Dorvator.UI.Dialog.CalendarDialog
Imports Dorvator.UI.Dialog.InformationDialog
Imports Dorvator.UI.Dialog.QuestionDialog
Imports Dorvator.Utilities.Graphics

#End Region

Partial Public Class PasswordControl
    Inherits System.Windows.Forms.UserControl


#Region " Declarations "

#End Region

#Region " Create Input "

    ''' <summary>
    ''' panelPos indexes PasswordPanelControls, so that panel must already exist. i is the field
    ''' index passed with ParentGUID to every DataStorage.Fields getter. currentFieldGUID keys the
    ''' stored text loaded outside layout mode. Each call appends exactly one label and one text
    ''' box, and adds one entry to each formatting array only when the box turns out multiline.
    ''' </summary>
    Private Sub CreateInput( _
        ByVal panelPos As Integer, _
        ByVal i As Integer, _
        ByVal currentGUID As Guid, _
        ByVal currentFieldGUID As Guid)


        ' Label
        If PasswordLabelControls Is Nothing Then
            ReDim PasswordLabelControls(0)
        Else
            ' Using the current Length as the new upper bound grows the array by exactly one while
            ' keeping existing controls. For example, Length 3 becomes bounds 0..3, and the new
            ' slot is index 3.
            ReDim Preserve PasswordLabelControls(PasswordLabelControls.Length)
        End If
        ' j is the slot just added; it is reused below for each formatting array's newest slot.
        Dim j As Integer = PasswordLabelControls.Length - 1
        PasswordLabelControls(j) = New System.Windows.Forms.Label
        PasswordLabelControls(j).Height = 1

        Dim x As Integer           ' Temporary variable
        Dim NextLeft As Integer = 0        ' Left position of current control
        Dim font1 As System.Drawing.Font
        Dim Font4 As System.Drawing.Font
        Dim FontSmall As System.Drawing.Font
        Dim Font3 As System.Drawing.Font
        Dim Font2 As System.Drawing.Font


        With PasswordLabelControls(j)
            .Parent = PasswordPanelControls(panelPos)
            .Font = DataStorage.Fields.GetFieldFont(ParentGUID, i)
            .Left = 8
            .Top = 8
            .Width = PasswordPanelControls(panelPos).Width - 16
            ' The label is as tall as the caption font's point size converted to pixels for this
            ' control, plus 8 pixels of padding.
            .Height = ConvertFromPointsToPixels(.Font.SizeInPoints, Me) + 8
            .ForeColor = DataStorage.Fields.GetFieldForeColor(ParentGUID, i)
            .BackColor = DataStorage.Fields.GetFieldBackColor(ParentGUID, i)
            ' All controls made in this call get the same comma-separated tag. Handlers read index
            ' 0 as the panel and index 2 as currentGUID. The default Guid text contains no commas,
            ' so the split always yields four parts.
            .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString() & "," & currentFieldGUID.ToString()
            .Text = DataStorage.Fields.GetFieldName(ParentGUID, i, "") & ":"
            ' In layout mode a click on the caption is routed to the shared selection handler.
            If Me.LayoutMode = True Then
                AddHandler .Click, AddressOf PasswordControls_Click
            End If
        End With


        ' Textbox
        If PasswordTextBoxControls Is Nothing Then
            ReDim PasswordTextBoxControls(0)
        Else
            ReDim Preserve PasswordTextBoxControls(PasswordTextBoxControls.Length)
        End If

        Dim textBoxNr As Integer = PasswordTextBoxControls.Length - 1
        PasswordTextBoxControls(textBoxNr) = New System.Windows.Forms.RichTextBox
        PasswordTextBoxControls(textBoxNr).Height = 1

        With PasswordTextBoxControls(textBoxNr)
            .Parent = PasswordPanelControls(panelPos)
            .Font = DataStorage.Fields.GetFieldInputFont(ParentGUID, i)
            .Left = PasswordLabelControls(panelPos).Left
            .Top = PasswordLabelControls(panelPos).Top + PasswordLabelControls(j).Height
            .Width = PasswordPanelControls(panelPos).Width - 16
            .HideSelection = False
            ' x is the minimum single-line height for the input font, built the same way as the
            ' label height.
            x = ConvertFromPointsToPixels(.Font.SizeInPoints, Me) + 8
            ' The free height is what is left of the panel below the box's top, minus 24 and
            ' another 8; 24 is also the height given to the formatting controls below. For
            ' example, panel height 200 and box top 40 give 200 - 40 - 24 - 8 = 128.
            Dim tempHeight As Integer = PasswordPanelControls(panelPos).Height - .Top - 24 - 8

            ' With 128 free and x = 22, the box fills the 128 pixels and becomes multiline. If
            ' only 20 were free, it would stay single-line at height x, and no formatting row
            ' would be created.
            If tempHeight > x Then
                .Height = tempHeight
                .Multiline = True
            Else
                .Height = x
                .Multiline = False
            End If

            .ForeColor = DataStorage.Fields.GetFieldInputForeColor(ParentGUID, i)
            .BackColor = DataStorage.Fields.GetFieldInputBackColor(ParentGUID, i)
            .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString() & "," & currentFieldGUID.ToString()

            ' In layout mode the box shows the field name as placeholder text. Its key handler
            ' swallows typing, and its focus handler passes focus back to the panel, so the box
            ' acts only as a selectable shape.
            If LayoutMode = True Then
                .Text = DataStorage.Fields.GetFieldName(ParentGUID, i, "")
                AddHandler .Click, AddressOf PasswordControls_Click
                AddHandler .KeyPress, AddressOf PasswordTextBoxControls_KeyPress
                AddHandler .GotFocus, AddressOf PasswordTextBoxControls_GotFocus
            Else
                ' Outside layout mode the content is RTF fetched by the current culture name and
                ' the field GUID, so formatting set with the row below is kept in the text.
                .Rtf = DataStorage.Name(CurrentCultureName, currentFieldGUID)
                AddHandler .LinkClicked, AddressOf PasswordControls_LinkClicked
                ' KeyUp and MouseUp are wired only for multiline boxes, because those handlers
                ' work with the formatting row that only multiline boxes get.
                If PasswordTextBoxControls(textBoxNr).Multiline = True Then
                    AddHandler .KeyUp, AddressOf PasswordTextBoxControls_KeyUp
                    AddHandler .MouseUp, AddressOf PasswordControlsRichTextbox_MouseUp
                End If
            End If

        End With


        ' Buttons
        If PasswordTextBoxControls(textBoxNr).Multiline = True Then


            ' Bold Button
            If PasswordBoldControls Is Nothing Then
                ReDim PasswordBoldControls(0)
            Else
                ReDim Preserve PasswordBoldControls(PasswordBoldControls.Length)
            End If

            ' From here on each formatting array grows alongside the others in the same call. The
            ' six arrays therefore stay the same length as one another, but can be shorter than
            ' the text box array.
            j = PasswordBoldControls.Length - 1

            PasswordBoldControls(j) = New System.Windows.Forms.Button

            With PasswordBoldControls(j)
                ' Each formatting control is parented to the user control itself, not the panel.
                ' Its Top is set just below the text box, and it starts hidden until a mouse-up in
                ' its box reveals it.
                .Parent = Me
                .Anchor = AnchorStyles.None
                .Left = 8
                ' NextLeft chains the buttons left to right. With a RichTextButtonWidth of 24,
                ' bold sits at 8, italic at 32 and underline at 56.
                NextLeft = .Left
                .Top = PasswordTextBoxControls(textBoxNr).Top + PasswordTextBoxControls(textBoxNr).Height
                .Width = RichTextButtonWidth
                .Height = RichTextButtonHeight
                .ForeColor = Color.White
                .BackgroundImage = ImageList1.Images(0)
                .TextAlign = ContentAlignment.TopCenter
                .Text = "B"
                .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString() & "," & currentFieldGUID.ToString()
                .FlatStyle = FlatStyle.Flat
                ' The button stays hidden until PasswordControlsRichTextbox_MouseUp finds a box
                ' whose tag GUID matches this one.
                .Visible = False
                Font1 = New Font(System.Drawing.FontFamily.GenericSerif, 9.5, FontStyle.Bold, GraphicsUnit.Point)
                .Font = Font1
                ' Formatting handlers are attached only outside layout mode, so in layout mode the
                ' row is inert.
                If LayoutMode = False Then
                    AddHandler .Click, AddressOf Me.PasswordBoldControls_Click
                End If
            End With


            ' Italic Button
            If PasswordItalicControls Is Nothing Then
                ReDim PasswordItalicControls(0)
            Else
                ReDim Preserve PasswordItalicControls(PasswordItalicControls.Length)
            End If

            j = PasswordItalicControls.Length - 1

            PasswordItalicControls(j) = New System.Windows.Forms.Button

            With PasswordItalicControls(j)
                .Parent = Me
                .Anchor = AnchorStyles.None
                .Left = NextLeft + RichTextButtonWidth
                NextLeft = .Left
                .Top = PasswordTextBoxControls(textBoxNr).Top + PasswordTextBoxControls(textBoxNr).Height
                .Width = RichTextButtonWidth
                .Height = RichTextButtonHeight
                .ForeColor = Color.White
                .BackgroundImage = ImageList1.Images(0)
                .TextAlign = ContentAlignment.TopCenter
                .Text = "I"
                .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString() & "," & currentFieldGUID.ToString()
                .FlatStyle = FlatStyle.Flat
                .Visible = False
                Font2 = New Font(System.Drawing.FontFamily.GenericSerif, 9.5, FontStyle.Italic, GraphicsUnit.Point)
                .Font = Font2
                If LayoutMode = False Then
                    AddHandler .Click, AddressOf Me.PasswordItalicControls_Click
                End If
            End With


            ' Underline button
            If PasswordUnderlineControls Is Nothing Then
                ReDim PasswordUnderlineControls(0)
            Else
                ReDim Preserve PasswordUnderlineControls(PasswordUnderlineControls.Length)
            End If

            j = PasswordUnderlineControls.Length - 1

            PasswordUnderlineControls(j) = New System.Windows.Forms.Button

            With PasswordUnderlineControls(j)
                .Parent = Me
                .Anchor = AnchorStyles.None
                .Left = NextLeft + RichTextButtonWidth
                NextLeft = .Left
                .Top = PasswordTextBoxControls(textBoxNr).Top + PasswordTextBoxControls(textBoxNr).Height
                .Width = RichTextButtonWidth
                .Height = RichTextButtonHeight
                .ForeColor = Color.White
                .BackgroundImage = ImageList1.Images(0)
                .TextAlign = ContentAlignment.TopCenter
                .Text = "U"
                .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString() & "," & currentFieldGUID.ToString()
                .FlatStyle = FlatStyle.Flat
                .Visible = False
                Font3 = New Font(System.Drawing.FontFamily.GenericSerif, 9.5, FontStyle.Underline, GraphicsUnit.Point)
                .Font = Font3
                If LayoutMode = False Then
                    AddHandler .Click, AddressOf Me.PasswordUnderlineControls_Click
                End If
            End With


            ' Font family combobox
            If PasswordFontControls Is Nothing Then
                ReDim PasswordFontControls(0)
            Else
                ReDim Preserve PasswordFontControls(PasswordFontControls.Length)
            End If

            j = PasswordFontControls.Length - 1

            PasswordFontControls(j) = New System.Windows.Forms.ComboBox

            With PasswordFontControls(j)
                .Parent = Me
                .Anchor = AnchorStyles.None
                ' NextLeft still holds the underline button's left edge, so the list starts 32
                ' pixels after it. Underline at 56 puts the list at 88, and the list's 160-pixel
                ' width plus 8 moves NextLeft to 256.
                .Left = NextLeft + 24 + 8
                .Top = PasswordTextBoxControls(textBoxNr).Top + PasswordTextBoxControls(textBoxNr).Height
                .Width = 160
                NextLeft = .Left + .Width + 8
                .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString() & "," & currentFieldGUID.ToString()
                .DropDownStyle = ComboBoxStyle.DropDownList
                .Height = 24
                .ForeColor = Color.Black
                .BackColor = Color.White
                .Visible = False
                FontSmall = New Font("Arial", 8.5, FontStyle.Regular, GraphicsUnit.Point)
                .Font = FontSmall
                If LayoutMode = False Then
                    AddHandler .SelectedIndexChanged, AddressOf Me.PasswordFontControls_SelectedIndexChanged
                End If
            End With
            ' The list is filled after it is configured; it is a drop-down list, so only listed
            ' families can be picked.
            AddAvailableFontFamiliesToComboBox(PasswordFontControls(j))


            ' Font size textbox
            If PasswordSizeControls Is Nothing Then
                ReDim PasswordSizeControls(0)
            Else
                ReDim Preserve PasswordSizeControls(PasswordSizeControls.Length)
            End If

            j = PasswordSizeControls.Length - 1

            PasswordSizeControls(j) = New System.Windows.Forms.TextBox

            With PasswordSizeControls(j)
                .Parent = Me
                .Anchor = AnchorStyles.None
                ' The size box follows the font list directly; at 256 and 40 wide it moves
                ' NextLeft to 296.
                .Left = NextLeft
                .Top = PasswordTextBoxControls(textBoxNr).Top + PasswordTextBoxControls(textBoxNr).Height
                .Width = 40
                NextLeft = .Left + .Width
                .Height = 24
                .ForeColor = Color.Black
                .BackColor = Color.White
                .TextAlign = HorizontalAlignment.Right
                .BorderStyle = BorderStyle.FixedSingle
                .Text = ""
                .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString() & "," & currentFieldGUID.ToString()
                Font4 = New Font("Arial", 8.5, FontStyle.Regular, GraphicsUnit.Point)
                .Font = Font4
                .Visible = False
                If LayoutMode = False Then
                    ' Size entry is handled by both KeyDown and KeyPress.
                    AddHandler .KeyDown, AddressOf Me.PasswordSizeControls_KeyDown
                    AddHandler .KeyPress, AddressOf Me.PasswordSizeControls_KeyPress
                End If
            End With


            'Colour label
            If PasswordColorControls Is Nothing Then
                ReDim PasswordColorControls(0)
            Else
                ReDim Preserve PasswordColorControls(PasswordColorControls.Length)
            End If

            j = PasswordColorControls.Length - 1

            PasswordColorControls(j) = New System.Windows.Forms.Label

            With PasswordColorControls(j)
                .Parent = Me
                .Anchor = AnchorStyles.None
                ' The colour swatch follows the size box, at 296 in the running example. Its black
                ' background starts out as the shown colour, and a click opens the colour
                ' handling.
                .Left = NextLeft
                .Top = PasswordTextBoxControls(textBoxNr).Top + PasswordTextBoxControls(textBoxNr).Height
                .Width = 24
                NextLeft = .Left + .Width
                .Height = 24
                .ForeColor = Color.White
                .BackColor = Color.Black
                .Text = ""
                .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString() & "," & currentFieldGUID.ToString()
                .FlatStyle = FlatStyle.Flat
                .Visible = False
                If LayoutMode = False Then
                    AddHandler .Click, AddressOf Me.PasswordColorControls_Click
                End If
            End With

        End If

        ' Called after every input, whether or not a formatting row was added.
        EqualizeArrays()
    End Sub
#End Region


#Region " Textbox focus "

    ''' <summary>
    ''' Attached only in layout mode. Marking every character as handled stops the placeholder text
    ''' from being edited.
    ''' </summary>
    Private Sub PasswordTextBoxControls_KeyPress( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs)

        'All key presses are bypassed for all textboxes
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Focus is moved off the box to its panel so no caret stays in it. The panel is then selected
    ''' as if it had been clicked. The panel index comes from tag part 0, and the event args are
    ''' passed as Nothing.
    ''' </summary>
    Private Sub PasswordTextBoxControls_GotFocus( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs)

        Dim clickedsender As Windows.Forms.RichTextBox = sender
        Dim tempClickObjectArray() As String = CStr(clickedsender.Tag).Split(",")

        clickedsender.Parent.Focus()

        PasswordControls_Click(PasswordPanelControls(CInt(tempClickObjectArray(0))), Nothing)

    End Sub

#End Region

    ''' <summary>
    ''' The panel index is taken from tag part 0, and the edit menu is refreshed for this box. The
    ''' event args are not read, so a caller may pass Nothing.
    ''' </summary>
    Private Sub PasswordTextBoxControls_KeyUp( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs)

        Dim tempObject As System.Windows.Forms.RichTextBox = sender
        Dim tempClickObjectArray() As String = CStr(tempObject.Tag).Split(",")
        Dim Panel As Integer = CInt(tempClickObjectArray(0))

        RefreshEditMenu(tempObject, Panel)

    End Sub

    ''' <summary>
    ''' Shows only the formatting row created with the clicked box, and hides and sends back every
    ''' other row, so one row is visible at a time.
    ''' </summary>
    Private Sub PasswordControlsRichTextbox_MouseUp( _
       ByVal sender As Object, _
       ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim tempObject As RichTextBox = sender
        ' Only the bold array is checked, because all six formatting arrays are created in the
        ' same branch. If one exists, the others do too.
        If Not PasswordBoldControls Is Nothing Then
            Dim buttonObj As Button                 ' Temporary variables
            Dim comboBoxObj As ComboBox
            Dim labelObj As Label
            Dim textBoxObj As TextBox
            Dim tempObjectSplitError As String() = CStr(tempObject.Tag).Split(",")
            ' Part 2 of the tag is currentGUID. Controls created in the same CreateInput call
            ' carry the same value, and this is what ties a row to its box.
            Dim tempGuid As Guid = New Guid(tempObjectSplitError(2))
            Dim tempObjectSplit As String()
            Dim click As Guid

            ' Each pass compares a control's tag GUID with the clicked box's GUID. A match is
            ' shown and brought to the front; any other control is hidden and sent back. Empty
            ' slots are skipped. The same rule is repeated below for the italic, underline, font,
            ' colour and size arrays.
            For Each buttonObj In PasswordBoldControls
                If (Not buttonObj Is Nothing) Then

                    tempObjectSplit = CStr(buttonObj.Tag).Split(",")
                    click = New Guid(tempObjectSplit(2))

                    If tempGuid.Equals(click) = True Then
                        buttonObj.Visible = True
                        buttonObj.BringToFront()
                    Else
                        buttonObj.Visible = False
                        buttonObj.SendToBack()
                    End If
                End If
            Next buttonObj

            For Each buttonObj In PasswordItalicControls
                If (Not buttonObj Is Nothing) Then
                    tempObjectSplit = CStr(buttonObj.Tag).Split(",")
                    click = New Guid(tempObjectSplit(2))

                    If tempGuid.Equals(click) = True Then
                        buttonObj.Visible = True
                        buttonObj.BringToFront()
                    Else
                        buttonObj.Visible = False
                        buttonObj.SendToBack()
                    End If
                End If
            Next buttonObj


            For Each buttonObj In PasswordUnderlineControls
                If (Not buttonObj Is Nothing) Then
                    tempObjectSplit = CStr(buttonObj.Tag).Split(",")
                    click = New Guid(tempObjectSplit(2))

                    If tempGuid.Equals(click) = True Then
                        buttonObj.Visible = True
                        buttonObj.BringToFront()
                    Else
                        buttonObj.Visible = False
                        buttonObj.SendToBack()
                    End If
                End If
            Next buttonObj


            For Each comboBoxObj In PasswordFontControls
                If (Not comboBoxObj Is Nothing) Then
                    tempObjectSplit = CStr(comboBoxObj.Tag).Split(",")
                    click = New Guid(tempObjectSplit(2))

                    If tempGuid.Equals(click) = True Then
                        comboBoxObj.Visible = True
                        comboBoxObj.BringToFront()
                    Else
                        comboBoxObj.Visible = False
                        comboBoxObj.SendToBack()
                    End If
                End If
            Next comboBoxObj

            For Each labelObj In PasswordColorControls
                If (Not labelObj Is Nothing) Then
                    tempObjectSplit = CStr(labelObj.Tag).Split(",")
                    click = New Guid(tempObjectSplit(2))

                    If tempGuid.Equals(click) = True Then
                        labelObj.Visible = True
                        labelObj.BringToFront()
                    Else
                        labelObj.Visible = False
                        labelObj.SendToBack()
                    End If
                End If
            Next labelObj

            For Each textBoxObj In PasswordSizeControls
                If (Not textBoxObj Is Nothing) Then
                    tempObjectSplit = CStr(textBoxObj.Tag).Split(",")
                    click = New Guid(tempObjectSplit(2))

                    If tempGuid.Equals(click) = True Then
                        textBoxObj.Visible = True
                        textBoxObj.BringToFront()
                    Else
                        textBoxObj.Visible = False
                        textBoxObj.SendToBack()
                    End If
                End If
            Next textBoxObj
        End If

        ' After the row is shown, the edit menu is refreshed for the same box by reusing the KeyUp
        ' handler, which ignores its event args.
        PasswordTextBoxControls_KeyUp(sender, Nothing)
    End Sub
End Class
