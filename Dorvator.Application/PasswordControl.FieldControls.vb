' Builds the runtime controls for the fields of PasswordControl and handles the clicks and edits
' made on them. Each Create method appends new controls to the shared control arrays, parents them
' to the panel at panelPos, and styles them from the field settings that DataStorage.Fields
' returns for ParentGUID and the field index. Each Create method then calls EqualizeArrays.
' LayoutMode decides the wiring: in layout mode the controls send clicks to selection handlers and
' show placeholder text, while in view mode they show the value stored through DataStorage.Name
' and get their working handlers. Every control built here carries a comma-separated Tag whose
' first part is the panel position, and the handlers split that tag to find which panel or text
' box to act on. The formatting handlers at the end change the style, font family or color of the
' selected text in a rich text box chosen the same way.
Imports Dorvator.Data.DataStorage
Imports Dorvator.Globalization.Language
Imports Dorvator.Error
Imports Dorvator.UI.Dialog
Imports System.ComponentModel
Partial Public Class PasswordControl
    Inherits System.Windows.Forms.UserControl



    ''' <summary>
    ''' Adds a password field to the panel at panelPos: a caption label at the top, a single-line
    ''' rich text box under it, and a generator button to the right of the box. i is the field index
    ''' used to read the field's fonts and colors under ParentGUID. currentGUID is only written into
    ''' the tags, and currentFieldGUID is written into the tags and, in view mode, selects the
    ''' stored value shown in the box.
    ''' </summary>
    Private Sub CreatePasswordInput(ByVal panelPos As Integer, ByVal i As Integer, ByVal currentGUID As System.Guid, ByVal currentFieldGUID As System.Guid)
        Dim currentpos As Integer

        'Create Label
        If PasswordLabelControls Is Nothing Then
            ' The first control gets a one-slot array. Later calls use ReDim Preserve with the old
            ' Length as the new upper bound, which adds exactly one element and keeps the existing
            ' ones, so currentpos always lands on the new last slot.
            ReDim PasswordLabelControls(0)
        Else
            ReDim Preserve PasswordLabelControls(PasswordLabelControls.Length)
        End If
        currentpos = PasswordLabelControls.Length - 1
        PasswordLabelControls(currentpos) = New Label
        PasswordLabelControls(currentpos).Height = 1
        With PasswordLabelControls(currentpos)
            'Set Position
            .Parent = PasswordPanelControls(panelPos)
            .Font = DataStorage.Fields.GetFieldFont(ParentGUID, i) ' Set Font
            .Left = 8                           ' Set Left
            .Top = 8                            ' Set Top
            ' The label spans the panel width less an 8-pixel margin on each side. Its height, set
            ' next, is the font size converted to pixels plus 8, so a font that converts to 13
            ' pixels gives a 21-pixel label.
            .Width = PasswordPanelControls(panelPos).Width - 16        ' Set Width
            ' Calculate the height of the label from its text and font using the border and padding
            .Height = Utilities.Graphics.ConvertFromPointsToPixels(.Font.SizeInPoints, Me) + 8
            ' Set visual effects
            .ForeColor = DataStorage.Fields.GetFieldForeColor(ParentGUID, i)        ' Set Font Color
            .BackColor = DataStorage.Fields.GetFieldBackColor(ParentGUID, i)        ' Set Background Color
            ' The caption is the field name followed by a colon.
            .Text = DataStorage.Fields.GetFieldName(ParentGUID, i, "") & ":" ' Set Text
            ' Tag layout shared by the handlers: panel position, field index and the two GUIDs,
            ' separated by commas. The handlers parse only part 0, as an integer.
            .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString & "," & currentFieldGUID.ToString

            ' The label gets a handler only in layout mode, where a click selects the field for
            ' arranging.
            If LayoutMode Then AddHandler PasswordLabelControls(currentpos).Click, AddressOf PasswordControls_Click
        End With
        '----------------------------------------------
        ' Create textbox
        ' ----------------------------------------------
        If PasswordTextBoxControls Is Nothing Then
            ReDim PasswordTextBoxControls(0)
        Else
            ReDim Preserve PasswordTextBoxControls(PasswordTextBoxControls.Length)
        End If
        Dim currentpostextbox As Integer = PasswordTextBoxControls.Length - 1
        PasswordTextBoxControls(currentpostextbox) = New RichTextBox
        PasswordTextBoxControls(currentpostextbox).Height = 1
        With PasswordTextBoxControls(currentpostextbox)
            'Set Position
            .Parent = PasswordPanelControls(panelPos)          ' Set Parent will automatically add control to the parent controls list
            .Font = DataStorage.Fields.GetFieldInputFont(ParentGUID, i)              ' Set Font
            ' The horizontal position comes from the label stored at index panelPos, and the
            ' vertical position from the label just created at currentpos. This places the box
            ' directly below the caption: a label at top 8 that is 21 pixels high puts the box at
            ' top 29.
            .Left = PasswordLabelControls(panelPos).Left        ' Set Left
            .Top = PasswordLabelControls(panelPos).Top + PasswordLabelControls(currentpos).Height ''' Set Top
            ' The width leaves room for the generator button, which sits flush against the box's
            ' right edge. In a 300-pixel panel with a 24-pixel butGenerator, the box is 260 wide
            ' starting at 8, and the button runs from 268 to 292, keeping the 8-pixel right
            ' margin.
            .Width = PasswordPanelControls(panelPos).Width - butGenerator.Width - 16       ' Set Width
            ' Calculate the height of the label from its text and font using the border and padding
            Dim CTop As Integer
            ' Uses the same height rule as the caption label, but based on the input font.
            CTop = Utilities.Graphics.ConvertFromPointsToPixels(.Font.SizeInPoints, Me) + 8
            .Height = CTop ' Set Height
            .Multiline = False
            ' Set visual effects
            .ForeColor = DataStorage.Fields.GetFieldInputForeColor(ParentGUID, i)        ' Set Font Color
            .BackColor = DataStorage.Fields.GetFieldInputBackColor(ParentGUID, i)        ' Set Background Color
            .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString & "," & currentFieldGUID.ToString
            ' In layout mode the box shows the field name as a placeholder, and its clicks, key
            ' presses and focus go to the layout handlers. In view mode it shows the value stored
            ' under currentFieldGUID and gets no extra handlers.
            If LayoutMode Then
                .Text = DataStorage.Fields.GetFieldName(ParentGUID, i, "")  ' Set Text
                AddHandler PasswordTextBoxControls(currentpostextbox).Click, AddressOf PasswordControls_Click
                AddHandler PasswordTextBoxControls(currentpostextbox).KeyPress, AddressOf PasswordTextBoxControls_KeyPress
                AddHandler PasswordTextBoxControls(currentpostextbox).GotFocus, AddressOf PasswordTextBoxControls_GotFocus
            Else
                .Text = DataStorage.Name("", currentFieldGUID) ' Set Text
            End If
        End With

        '----------------------------------------------
        ' Create Generator button
        ' ----------------------------------------------
        If PasswordGeneratorControls Is Nothing Then
            ReDim PasswordGeneratorControls(0)
        Else
            ReDim Preserve PasswordGeneratorControls(PasswordGeneratorControls.Length)
        End If
        ' currentpos is reused for the button array, so from here on it no longer points at the
        ' label.
        currentpos = PasswordGeneratorControls.Length - 1
        PasswordGeneratorControls(currentpos) = New Button
        With PasswordGeneratorControls(currentpos)
            .Parent = PasswordPanelControls(panelPos)         ' Set Parent will automatically add control to the parent controls list
            .Left = PasswordTextBoxControls(currentpostextbox).Left + PasswordTextBoxControls(currentpostextbox).Width            ' Set Left
            .Top = PasswordTextBoxControls(currentpostextbox).Top - 2              ' Set Top
            .Width = butGenerator.Width               ' Set Width
            .Height = butGenerator.Height            ' Set Height
            ' Set visual effects
            .ForeColor = butGenerator.ForeColor       ' Set Font Color
            ' The appearance is copied property by property from the butGenerator template at
            ' creation time. Reassigning the template's properties later does not restyle buttons
            ' that already exist.
            .BackgroundImage = butGenerator.BackgroundImage
            .Image = butGenerator.Image
            .TextAlign = butGenerator.TextAlign
            .Text = butGenerator.Text
            .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString & "," & currentFieldGUID.ToString
            .FlatStyle = butGenerator.FlatStyle
            .Font = butGenerator.Font
            ' In layout mode a click selects the field. In view mode it runs the generator
            ' handler, which finds this field through the button's tag.
            If LayoutMode Then
                AddHandler PasswordGeneratorControls(currentpos).Click, AddressOf PasswordControls_Click
            Else ' view mode
                AddHandler PasswordGeneratorControls(currentpos).Click, AddressOf PasswordGeneratorControl_Click
            End If
        End With

        ' Runs after the new label, box and button have all been appended.
        Call EqualizeArrays()
    End Sub

    ''' <summary>
    ''' Adds a boolean field as one checkbox filling the panel at panelPos. It is captioned with the
    ''' field name and styled from the field's font and colors, like the caption labels of the other
    ''' fields.
    ''' </summary>
    Private Sub CreateCheckBox(ByVal panelPos As Integer, ByVal i As Integer, ByVal currentGUID As System.Guid, ByVal currentFieldGUID As System.Guid)
        If PasswordCheckBoxControls Is Nothing Then
            ReDim PasswordCheckBoxControls(0)
        Else
            ReDim Preserve PasswordCheckBoxControls(PasswordCheckBoxControls.Length)
        End If
        Dim currentpos As Integer = PasswordCheckBoxControls.Length - 1
        PasswordCheckBoxControls(currentpos) = New CheckBox
        With PasswordCheckBoxControls(currentpos)
            'Set Position
            .Parent = PasswordPanelControls(panelPos)          ' Set Parent will automatically add control to the parent controls list
            .Font = DataStorage.Fields.GetFieldFont(ParentGUID, i)              ' Set Font
            .Left = 8        ' Set Left
            .Top = 8  ''' Set Top
            .Width = PasswordPanelControls(panelPos).Width - 16   ' Set Width
            ' Calculate the height of the label from its text and font using the border and padding
            .Height = Utilities.Graphics.ConvertFromPointsToPixels(.Font.SizeInPoints, Me) + 8 ' Set Height
            ' Set visual effects
            .ForeColor = DataStorage.Fields.GetFieldForeColor(ParentGUID, i)        ' Set Font Color
            .BackColor = DataStorage.Fields.GetFieldBackColor(ParentGUID, i)        ' Set Background Color
            .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString & "," & currentFieldGUID.ToString
            .Text = DataStorage.Fields.GetFieldName(ParentGUID, i, "")  ' Set Text
            If LayoutMode Then
                ' AutoCheck is off in layout mode, so the checked state cannot be changed while the field
                ' is being arranged.
                .AutoCheck = False
                ' A click here only selects the panel for editing, through CheckboxControls_Click.
                AddHandler PasswordCheckBoxControls(currentpos).Click, AddressOf CheckboxControls_Click
            Else
                ' A stored value of "1" checks the box, and any other stored value leaves it
                ' unchecked.
                If DataStorage.Name("", currentFieldGUID) = "1" Then ' true checked
                    .Checked = True
                Else
                    .Checked = False
                End If
            End If
        End With
        Call EqualizeArrays()
    End Sub
    ''' <summary>
    ''' Handles a layout-mode click on a checkbox by selecting its panel and loading the property
    ''' editor. The panel position from the first tag part becomes the selection. Only when it
    ''' differs from PasswordPanelControlsIndex are the color, font, location and size fields
    ''' refreshed, so clicking the checkbox that is already selected just redraws the scale
    ''' rectangle.
    ''' </summary>
    Private Sub CheckboxControls_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Layout is suspended while the editor fields change. It is resumed with False, so no
        ' layout pass is forced immediately.
        Me.SuspendLayout()
        Dim ctrl As Control
        Dim tag As String
        ctrl = CType(sender, Control)
        tag = CType(ctrl.Tag, String)
        Dim temp() As String
        temp = tag.Split(","c)
        Dim panelPos As Integer
        ' CInt throws if the first tag part is not a number. The Create methods always write the
        ' panel position there.
        panelPos = CInt(temp(0))
        If PasswordPanelControlsIndex <> panelPos Then ' panel selection changed
            PasswordPanelControlsIndex = panelPos ' the index of the currently panel

            ' The checkbox array is indexed by the panel position, so the editor shows the
            ' checkbox in the slot that matches the selected panel.
            lblBGColor.BackColor = PasswordCheckBoxControls(PasswordPanelControlsIndex).BackColor
            lblFontPreview.Text = PasswordCheckBoxControls(PasswordPanelControlsIndex).Font.Name & "," & PasswordCheckBoxControls(PasswordPanelControlsIndex).Font.SizeInPoints.ToString()
            lblFontColorPreview.BackColor = PasswordCheckBoxControls(PasswordPanelControlsIndex).ForeColor

            lblPanelBGColor.BackColor = PasswordPanelControls(PasswordPanelControlsIndex).BackColor
            ' The selected panel's location and size go into the text fields as plain integers.
            txtLocationX.Text = PasswordPanelControls(PasswordPanelControlsIndex).Left.ToString
            txtLocationY.Text = PasswordPanelControls(PasswordPanelControlsIndex).Top.ToString
            txtSizeX.Text = PasswordPanelControls(PasswordPanelControlsIndex).Width.ToString
            txtSizeY.Text = PasswordPanelControls(PasswordPanelControlsIndex).Height.ToString
            panProperties.Visible = True
        End If

        ' Runs on every click, whether or not the selection changed, and the rectangle is brought
        ' to the front only after layout has resumed.
        RedrawScaleRectangle()
        Me.ResumeLayout(False)
        BringScaleRectangleToFront()
    End Sub


    ''' <summary>
    ''' Adds a date field: a caption label, a read-only single-line rich text box, and a "..."
    ''' button that opens a calendar. The layout follows CreatePasswordInput, except that the box is
    ''' narrowed by DateButtonWidth plus 24 pixels: 16 for the panel margins and 8 for the gap
    ''' before the button.
    ''' </summary>
    Private Sub CreateDateTextBox(ByVal panelPos As Integer, ByVal i As Integer, ByVal currentGUID As System.Guid, ByVal currentFieldGUID As System.Guid)
        Dim currentpos As Integer

        'Create Label
        If PasswordLabelControls Is Nothing Then
            ReDim PasswordLabelControls(0)
        Else
            ReDim Preserve PasswordLabelControls(PasswordLabelControls.Length)
        End If
        currentpos = PasswordLabelControls.Length - 1
        PasswordLabelControls(currentpos) = New Label
        PasswordLabelControls(currentpos).Height = 1
        With PasswordLabelControls(currentpos)
            'Set Position
            .Parent = PasswordPanelControls(panelPos)
            .Font = DataStorage.Fields.GetFieldFont(ParentGUID, i) ' Set Font
            .Left = 8                           ' Set Left
            .Top = 8                            ' Set Top
            .Width = PasswordPanelControls(panelPos).Width - 16        ' Set Width
            ' Calculate the height of the label from its text and font using the border and padding
            .Height = Utilities.Graphics.ConvertFromPointsToPixels(.Font.SizeInPoints, Me) + 8
            ' Set visual effects
            .ForeColor = DataStorage.Fields.GetFieldForeColor(ParentGUID, i)        ' Set Font Color
            .BackColor = DataStorage.Fields.GetFieldBackColor(ParentGUID, i)        ' Set Background Color
            .Text = DataStorage.Fields.GetFieldName(ParentGUID, i, "") & ":" ' Set Text
            .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString & "," & currentFieldGUID.ToString
            If LayoutMode Then AddHandler PasswordLabelControls(currentpos).Click, AddressOf PasswordControls_Click
        End With
        '----------------------------------------------
        ' Create textbox
        ' ----------------------------------------------
        If PasswordTextBoxControls Is Nothing Then
            ReDim PasswordTextBoxControls(0)
        Else
            ReDim Preserve PasswordTextBoxControls(PasswordTextBoxControls.Length)
        End If
        Dim currentpostextbox As Integer = PasswordTextBoxControls.Length - 1
        PasswordTextBoxControls(currentpostextbox) = New RichTextBox
        PasswordTextBoxControls(currentpostextbox).Height = 1
        With PasswordTextBoxControls(currentpostextbox)
            'Set Position
            .Parent = PasswordPanelControls(panelPos)          ' Set Parent will automatically add control to the parent controls list
            .Font = DataStorage.Fields.GetFieldInputFont(ParentGUID, i)              ' Set Font
            .Left = PasswordLabelControls(panelPos).Left        ' Set Left
            .Top = PasswordLabelControls(panelPos).Top + PasswordLabelControls(currentpos).Height ''' Set Top
            ' Example: in a 300-pixel panel with DateButtonWidth 30, the box is 246 wide starting
            ' at 8 and ends at 254. The button then starts at 262 and ends at 292.
            .Width = PasswordPanelControls(panelPos).Width - DateButtonWidth - 24 ' Set Width
            ' Read-only, so the date can be changed only through the calendar button, which always
            ' writes the text back in the standard format it reads.
            .ReadOnly = True
            ' Calculate the height of the label from its text and font using the border and padding
            Dim CTop As Integer
            CTop = Utilities.Graphics.ConvertFromPointsToPixels(.Font.SizeInPoints, Me) + 8
            .Height = CTop ' Set Height
            .Multiline = False
            ' Set visual effects
            .ForeColor = DataStorage.Fields.GetFieldInputForeColor(ParentGUID, i)        ' Set Font Color
            .BackColor = DataStorage.Fields.GetFieldInputBackColor(ParentGUID, i)        ' Set Background Color
            .Tag = panelPos.ToString & "," & i.ToString & "," & currentGUID.ToString & "," & currentFieldGUID.ToString

            If LayoutMode Then
                ' In layout mode the box is left empty instead of showing the field name.
                .Text = ""  ' Set Text
                AddHandler PasswordTextBoxControls(currentpostextbox).Click, AddressOf PasswordControls_Click
                AddHandler PasswordTextBoxControls(currentpostextbox).KeyPress, AddressOf PasswordTextBoxControls_KeyPress
                AddHandler PasswordTextBoxControls(currentpostextbox).GotFocus, AddressOf PasswordTextBoxControls_GotFocus
            Else
                .Text = DataStorage.Name("", currentFieldGUID) ' Set Text
                ' View mode also routes mouse-up on the box to PasswordControls_MouseUp.
                AddHandler PasswordTextBoxControls(currentpostextbox).MouseUp, AddressOf PasswordControls_MouseUp
            End If
        End With

        '----------------------------------------------
        ' Create Date button
        ' ----------------------------------------------
        If PasswordDateControls Is Nothing Then
            ReDim PasswordDateControls(0)
        Else
            ReDim Preserve PasswordDateControls(PasswordDateControls.Length)
        End If
        currentpos = PasswordDateControls.Length - 1
        PasswordDateControls(currentpos) = New Button
        With PasswordDateControls(currentpos)
            .Parent = PasswordPanelControls(panelPos)         ' Set Parent will automatically add control to the parent controls list
            ' The button starts 8 pixels to the right of the box's right edge.
            .Left = PasswordTextBoxControls(currentpostextbox).Left + PasswordTextBoxControls(currentpostextbox).Width + 8           ' Set Left
            .Top = PasswordTextBoxControls(currentpostextbox).Top ''' Set Top
            .Width = DateButtonWidth ' Set Width
            .Height = DateButtonHeight ' Set Height
            ' Set visual effects
            .ForeColor = Color.White        ' Set Font Color
            .BackgroundImage = ImageList1.Images(0)
            .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            .Text = "..."
            ' This tag holds only the panel position and field index, without GUIDs.
            ' PasswordDateControl_Click reads only the first part.
            .Tag = panelPos.ToString & "," & i.ToString
            .FlatStyle = FlatStyle.Standard
            Dim TypeFont As New Font("Microsoft Sans Serif", 8.25, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))

            .Font = TypeFont
            If LayoutMode Then
                AddHandler PasswordDateControls(currentpos).Click, AddressOf PasswordControls_Click
            Else ' view mode
                AddHandler PasswordDateControls(currentpos).Click, AddressOf PasswordDateControl_Click
            End If
        End With

        Call EqualizeArrays()
    End Sub

    ''' <summary>
    ''' Opens a calendar for the date field whose button was clicked and writes the chosen date back
    ''' into the matching text box. The panel position from the button's tag is used directly as the
    ''' index into PasswordTextBoxControls.
    ''' </summary>
    Private Sub PasswordDateControl_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim temp() As String
        Dim datecalendar As New CalendarDialog
        Dim selectedDate As DateTime
        Dim ClickedControl As Button
        ClickedControl = CType(sender, Button)
        Dim tag As String
        tag = CType(ClickedControl.Tag, String)
        temp = tag.Split(","c)
        Dim i As Integer
        i = CInt(temp(0))
        Try
            ' If the box text converts from the standard format, the calendar opens on that date.
            ' A conversion failure is caught and ignored here, so the calendar opens on its
            ' default selection.
            selectedDate = Utilities.Date.ConvertFromStandard(PasswordTextBoxControls(i).Text)
            datecalendar.Calendar.SelectionStart = selectedDate
        Catch ex As Exception
            Err.Clear()
        End Try
        Try
            ' Only OK writes the date back, and cancelling leaves the text unchanged. Errors while
            ' the dialog runs are reported through ErrorHandler, and the dialog is disposed in
            ' every case.
            If datecalendar.ShowDialog = Windows.Forms.DialogResult.OK Then
                PasswordTextBoxControls(i).Text = Utilities.Date.ConvertToStandard(datecalendar.Calendar.SelectionStart)
            End If
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        Finally
            datecalendar.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Toggles bold on the current selection of the rich text box picked by the first tag part,
    ''' keeping the selection's other style flags.
    ''' </summary>
    Private Sub PasswordBoldControls_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim temp() As String
            Dim ClickedControl As Button
            ClickedControl = CType(sender, Button)
            Dim tag As String
            tag = CType(ClickedControl.Tag, String)
            temp = tag.Split(","c)
            Dim i As Integer
            i = CInt(temp(0))

            ' SelectionFont is Nothing when the selection mixes fonts. The resulting exception,
            ' like any other in this handler, is caught and ignored, so the click then changes
            ' nothing.
            Dim TypeFontStyle As FontStyle = PasswordTextBoxControls(i).SelectionFont.Style

            ' Adding and subtracting work as a flag toggle because the check fixes the bit's state
            ' first. For example, Bold plus Italic is 1 + 2 = 3, and removing bold gives 3 - 1 =
            ' 2, which is Italic alone.
            If PasswordTextBoxControls(i).SelectionFont.Bold() = True Then
                'remove bold
                TypeFontStyle -= FontStyle.Bold
            Else
                'add bold
                TypeFontStyle += FontStyle.Bold
            End If

            ' The new font keeps the selection's family and size and only changes the style. Focus
            ' then returns to the box so the selection stays active.
            Dim TypeFont As New Font(PasswordTextBoxControls(i).SelectionFont, TypeFontStyle)
            PasswordTextBoxControls(i).SelectionFont = TypeFont
            PasswordTextBoxControls(i).Focus()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The same toggle applied to Italic, whose value is 2: Regular 0 becomes 2, and Bold plus
    ''' Italic 3 becomes 1.
    ''' </summary>
    Private Sub PasswordItalicControls_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim temp() As String
            Dim ClickedControl As Button
            ClickedControl = CType(sender, Button)
            Dim tag As String
            tag = CType(ClickedControl.Tag, String)
            temp = tag.Split(","c)
            Dim i As Integer
            i = CInt(temp(0))

            ' As with bold, a Nothing SelectionFont on a mixed selection makes this throw, and the
            ' click is silently ignored.
            Dim TypeFontStyle As FontStyle = PasswordTextBoxControls(i).SelectionFont.Style

            If PasswordTextBoxControls(i).SelectionFont.Italic() = True Then
                'remove italic
                TypeFontStyle -= FontStyle.Italic
            Else
                'add italic
                TypeFontStyle += FontStyle.Italic
            End If

            Dim TypeFont As New Font(PasswordTextBoxControls(i).SelectionFont, TypeFontStyle)
            PasswordTextBoxControls(i).SelectionFont = TypeFont
            PasswordTextBoxControls(i).Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The same toggle applied to Underline, whose value is 4: Bold plus Underline 5 becomes 1 when
    ''' underline is removed.
    ''' </summary>
    Private Sub PasswordUnderlineControls_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim temp() As String
            Dim ClickedControl As Button
            ClickedControl = CType(sender, Button)
            Dim tag As String
            tag = CType(ClickedControl.Tag, String)
            temp = tag.Split(","c)
            Dim i As Integer
            i = CInt(temp(0))

            Dim TypeFontStyle As FontStyle = PasswordTextBoxControls(i).SelectionFont.Style

            If PasswordTextBoxControls(i).SelectionFont.Underline() = True Then
                'remove underline
                TypeFontStyle -= FontStyle.Underline
            Else
                'add underline
                TypeFontStyle += FontStyle.Underline
            End If

            Dim TypeFont As New Font(PasswordTextBoxControls(i).SelectionFont, TypeFontStyle)
            PasswordTextBoxControls(i).SelectionFont = TypeFont
            PasswordTextBoxControls(i).Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies the font family chosen in the combo box to the selection of the text box picked by
    ''' the first tag part. The selection keeps its size in points and its style.
    ''' </summary>
    Private Sub PasswordFontControls_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim temp() As String
            Dim ClickedControl As ComboBox
            ClickedControl = CType(sender, ComboBox)
            Dim tag As String
            tag = CType(ClickedControl.Tag, String)
            temp = tag.Split(","c)
            Dim i As Integer
            i = CInt(temp(0))

            ' The combo text is used as the family name. If the selection font is Nothing or the
            ' font cannot be built, the exception is ignored and the selection is left unchanged.
            Dim changeFont As New Font(ClickedControl.Text, PasswordTextBoxControls(i).SelectionFont.SizeInPoints, PasswordTextBoxControls(i).SelectionFont.Style, GraphicsUnit.Point)

            PasswordTextBoxControls(i).SelectionFont = changeFont
            PasswordTextBoxControls(i).Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The clicked label acts as a color swatch. On OK, both the swatch background and the color of
    ''' the selected text take the chosen color. Cancel changes nothing.
    ''' </summary>
    Private Sub PasswordColorControls_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim temp() As String
            Dim ClickedControl As Label
            ClickedControl = CType(sender, Label)
            Dim tag As String
            tag = CType(ClickedControl.Tag, String)
            temp = tag.Split(","c)
            Dim i As Integer
            i = CInt(temp(0))
            If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                ClickedControl.BackColor = ColorDialog1.Color
                PasswordTextBoxControls(i).SelectionColor = ColorDialog1.Color
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Marks Enter as handled so the size control does not process it further, while every other
    ''' key passes through unchanged.
    ''' </summary>
    Private Sub PasswordSizeControls_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If (e.KeyChar = ChrW(Keys.Return)) Then
            e.Handled = True
        End If
    End Sub
End Class
