' Lays out and edits the password field designer: it positions the formatting toolbar and
' properties panel on resize, loads the selected field's settings into the properties panel, and
' writes each edit to both the live controls and DataStorage.Fields. Each field is one slot in
' several parallel arrays (panel, label, check box, text box) that share a position, and
' PasswordPanelControlsIndex names the selected slot; -1 means none is selected. Clicks read the
' slot number from the first comma-separated part of a control's Tag and pass it to
' PasswordControls_Click. That handler fills the properties panel, which every picker and
' coordinate box then edits for the same slot. Each edit updates the on-screen control and calls a
' DataStorage.Fields setter with ParentGUID and GetIndexFromPanel.
Option Explicit On

Imports Dorvator.Data
Imports Dorvator.Data.Registry
Imports Dorvator.Globalization.Language
Imports Dorvator.UI.Dialog
Imports Dorvator.[Error]


Partial Public Class PasswordControl
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Arranges the control on every resize, inside SuspendLayout/ResumeLayout so the moves are
    ''' applied together. The properties panel is pinned to the right edge and is shown again
    ''' whenever a field is selected. The coordinate label and the formatting toolbar are pinned to
    ''' the bottom.
    ''' </summary>
    Private Sub PasswordControl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.SuspendLayout()

        If PasswordPanelControlsIndex <> -1 Then
            panProperties.Visible = True
        End If

        panProperties.Left = Me.Width - panProperties.Width

        lblCoords.Left = 0
        lblCoords.Top = Me.Height - lblCoords.Height

        If PasswordBoldControls IsNot Nothing Then

            Dim butTemp As Button
            Dim cmbTemp As ComboBox
            Dim lblTemp As Label
            Dim txtTemp As TextBox

            Dim lngWidthScale As Integer
            Dim lngHeightScale As Integer

            lngWidthScale = 0
            ' The toolbar row sits 25 pixels above the bottom edge. For example, a height of 300
            ' puts every toolbar control at Top 275.
            lngHeightScale = Me.Height - 24 - 1

            'Set the left value of the bold controls
            For Each butTemp In PasswordBoldControls
                If butTemp IsNot Nothing Then
                    butTemp.Left = lngWidthScale
                    butTemp.Top = lngHeightScale
                End If
            Next

            lngWidthScale += 24

            'Set the left value of the italic controls
            For Each butTemp In PasswordItalicControls
                If butTemp IsNot Nothing Then
                    butTemp.Left = lngWidthScale
                    butTemp.Top = lngHeightScale
                End If
            Next

            lngWidthScale += 24

            'Set the left value of the underline controls
            For Each butTemp In PasswordUnderlineControls
                If butTemp IsNot Nothing Then
                    butTemp.Left = lngWidthScale
                    butTemp.Top = lngHeightScale
                End If
            Next

            lngWidthScale += 24

            Dim lngSizeScale As Integer
            lngSizeScale = 0

            'Set the left value of the font controls
            For Each cmbTemp In PasswordFontControls
                If cmbTemp IsNot Nothing Then
                    cmbTemp.Left = lngWidthScale
                    cmbTemp.Top = lngHeightScale
                    ' Only the width of the last non-Nothing font box is kept. If every entry is
                    ' Nothing, the width stays 0 and the color control sits directly at x 72.
                    lngSizeScale = cmbTemp.Width
                End If
            Next

            lngWidthScale += lngSizeScale

            'Set the left value of the color
            For Each lblTemp In PasswordColorControls
                If lblTemp IsNot Nothing Then
                    lblTemp.Left = lngWidthScale
                    lblTemp.Top = lngHeightScale
                End If
            Next

            lngWidthScale += 24

            'Set the left value of the size
            For Each txtTemp In PasswordSizeControls
                If txtTemp IsNot Nothing Then
                    txtTemp.Left = lngWidthScale
                    txtTemp.Top = lngHeightScale
                End If
            Next
        End If

        Me.ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' Runs only when a field is selected. In layout mode it first re-runs the selection logic for
    ''' the sender, so the edit menu is then refreshed with the selected slot's text box (which may
    ''' be Nothing) and its index.
    ''' </summary>
    Private Sub PasswordControls_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If PasswordPanelControlsIndex >= 0 Then
            If LayoutMode Then
                PasswordControls_Click(sender, Nothing)
            End If
            RefreshEditMenu(PasswordTextBoxControls(PasswordPanelControlsIndex), PasswordPanelControlsIndex)
        End If
    End Sub

    ''' <summary>
    ''' Selects the slot named by the sender's Tag, which must start with an integer before the
    ''' first comma. In layout mode it loads that slot's settings into the properties panel; outside
    ''' layout mode it only balances the SuspendLayout call. The panel is reloaded only when the
    ''' slot changes; clicking the already selected field just redraws the scale rectangle.
    ''' </summary>
    Private Sub PasswordControls_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.SuspendLayout()

        Dim conTemp As Control = DirectCast(sender, Control)

        Dim strResult As String = CStr(conTemp.Tag)
        Dim strParts As String()
        Dim lngResult As Integer

        strParts = strResult.Split(","c)
        lngResult = CInt(strParts(0))

        If LayoutMode Then
            If PasswordPanelControlsIndex <> lngResult Then
                PasswordPanelControlsIndex = lngResult
                'Update options
                If PasswordLabelControls(PasswordPanelControlsIndex) Is Nothing Then
                    If PasswordCheckBoxControls(PasswordPanelControlsIndex) Is Nothing Then
                        lblBGColor.BackColor = Color.White
                        lblBGColor.Enabled = False
                        lblFontPreview.Text = ""
                        lblFontPreview.Enabled = False
                        lblFontColorPreview.BackColor = Color.White
                        lblFontColorPreview.Enabled = False
                        butPickFont.Enabled = False
                        butPickFontColor.Enabled = False
                        butPickBGColor.Enabled = False
                        ' The input-picker states set in this block are provisional. The text box
                        ' block below runs afterward and sets the same three buttons, so its
                        ' result wins. For example, a slot with a label but no text box ends with
                        ' the input pickers disabled.
                        butPickInputFont.Enabled = True
                        butPickInputFontColor.Enabled = True
                        butPickInputBGColor.Enabled = True
                    Else
                        lblBGColor.BackColor = PasswordCheckBoxControls(PasswordPanelControlsIndex).BackColor
                        lblBGColor.Enabled = True
                        lblFontPreview.Text = PasswordCheckBoxControls(PasswordPanelControlsIndex).Font.Name & "," & PasswordCheckBoxControls(PasswordPanelControlsIndex).Font.SizeInPoints.ToString
                        lblFontPreview.Enabled = True
                        lblFontColorPreview.BackColor = PasswordCheckBoxControls(PasswordPanelControlsIndex).ForeColor
                        lblFontColorPreview.Enabled = True
                        butPickFont.Enabled = True
                        butPickFontColor.Enabled = True
                        butPickBGColor.Enabled = True
                        butPickInputFont.Enabled = False
                        butPickInputFontColor.Enabled = False
                        butPickInputBGColor.Enabled = False
                    End If
                Else
                    lblBGColor.BackColor = PasswordLabelControls(PasswordPanelControlsIndex).BackColor
                    lblBGColor.Enabled = True
                    lblFontPreview.Text = PasswordLabelControls(PasswordPanelControlsIndex).Font.Name & "," & PasswordLabelControls(PasswordPanelControlsIndex).Font.SizeInPoints.ToString
                    lblFontPreview.Enabled = True
                    lblFontColorPreview.BackColor = PasswordLabelControls(PasswordPanelControlsIndex).ForeColor
                    lblFontColorPreview.Enabled = True
                    butPickFont.Enabled = True
                    butPickFontColor.Enabled = True
                    butPickBGColor.Enabled = True
                    butPickInputFont.Enabled = True
                    butPickInputFontColor.Enabled = True
                    butPickInputBGColor.Enabled = True
                End If

                ' The panel's own color, position and size are always loaded, so
                ' PasswordPanelControls must have an entry at every selectable slot.
                lblPanelBGColor.BackColor = PasswordPanelControls(PasswordPanelControlsIndex).BackColor
                txtLocationX.Text = PasswordPanelControls(PasswordPanelControlsIndex).Left.ToString
                txtLocationY.Text = PasswordPanelControls(PasswordPanelControlsIndex).Top.ToString
                txtSizeX.Text = PasswordPanelControls(PasswordPanelControlsIndex).Width.ToString
                txtSizeY.Text = PasswordPanelControls(PasswordPanelControlsIndex).Height.ToString

                If PasswordTextBoxControls(PasswordPanelControlsIndex) Is Nothing Then
                    lblInputBGColor.BackColor = Color.White
                    lblInputBGColor.Enabled = False
                    lblInputFontPreview.Text = ""
                    lblInputFontPreview.Enabled = False
                    lblInputFontColorPreview.BackColor = Color.White
                    lblInputFontColorPreview.Enabled = False
                    butPickInputFont.Enabled = False
                    butPickInputFontColor.Enabled = False
                    butPickInputBGColor.Enabled = False
                Else
                    lblInputBGColor.BackColor = PasswordTextBoxControls(PasswordPanelControlsIndex).BackColor
                    lblInputBGColor.Enabled = True
                    lblInputFontPreview.Text = PasswordTextBoxControls(PasswordPanelControlsIndex).Font.Name & "," & PasswordTextBoxControls(PasswordPanelControlsIndex).Font.SizeInPoints.ToString
                    lblInputFontPreview.Enabled = True
                    lblInputFontColorPreview.BackColor = PasswordTextBoxControls(PasswordPanelControlsIndex).ForeColor
                    lblInputFontColorPreview.Enabled = True
                    butPickInputFont.Enabled = True
                    butPickInputFontColor.Enabled = True
                    butPickInputBGColor.Enabled = True
                End If

                ' The field panel is brought forward first, then the properties panel, so the
                ' properties panel stays on top of the field being edited.
                PasswordPanelControls(PasswordPanelControlsIndex).BringToFront()
                panProperties.BringToFront()
                panProperties.Visible = True
            End If

            RedrawScaleRectangle()
            ' Layout is resumed before BringScaleRectangleToFront, so the rectangle is ordered
            ' after the freshly drawn controls.
            Me.ResumeLayout(False)
            BringScaleRectangleToFront()
        Else
            Me.ResumeLayout(False)
        End If
    End Sub


    ''' <summary>
    ''' Shows the stored description for a field. The GUID is taken from the third comma-separated
    ''' part of the sender's Tag, so the Tag must have at least three parts and a valid GUID there,
    ''' or the Guid constructor throws.
    ''' </summary>
    Private Sub HelpControls_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim conTemp As Control = DirectCast(sender, Control)

        Dim strResult As String = CStr(conTemp.Tag)
        Dim strParts As String()
        Dim guidTag, guidResult As Guid

        strParts = strResult.Split(","c)
        guidResult = New Guid(strParts(2))
        guidTag = guidResult

        Description.Text = DataStorage.FieldDescription(guidTag)
    End Sub

    ''' <summary>
    ''' The label's Tag doubles as a drag flag: "1" while the mouse button is held down on it, and
    ''' "0" after release.
    ''' </summary>
    Private Sub lblProperties_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblProperties.MouseDown
        lblProperties.Tag = "1"
    End Sub

    ''' <summary>
    ''' Clears the drag flag before PropWindowStopMove runs, so MouseMove stops drawing the outline
    ''' from then on.
    ''' </summary>
    Private Sub lblProperties_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblProperties.MouseUp
        lblProperties.Tag = "0"
        PropWindowStopMove()
    End Sub

    ''' <summary>
    ''' While the properties title is being dragged, draws a frame of four thin panels the size of
    ''' panProperties, anchored at the cursor minus half the size of butRightBottom. For example, a
    ''' cursor at (200,150) and a 10x10 button give the frame Left 195 and Top 145; panRight then
    ''' sits at 195 plus the panel width.
    ''' </summary>
    Private Sub lblProperties_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblProperties.MouseMove
        If lblProperties.Tag = "1" Then
            Dim lngLeft As Integer = CInt(Me.PointToClient(Control.MousePosition).X - butRightBottom.Width / 2)
            Dim lngTop As Integer = CInt(Me.PointToClient(Control.MousePosition).Y - butRightBottom.Height / 2)
            ' The frame is only moved while both corner values are positive. If the cursor gets
            ' near the top or left edge, the frame stays at its last valid position.
            If lngLeft > 0 And lngTop > 0 Then
                panLeft.Left = lngLeft
                panTop.Left = panLeft.Left
                panLeft.Top = lngTop
                panTop.Top = panLeft.Top
                panTop.Width = panProperties.Width
                panBottom.Width = panTop.Width
                panLeft.Height = panProperties.Height
                panRight.Height = panLeft.Height
                panRight.Top = panLeft.Top
                panRight.Left = panTop.Left + panTop.Width
                panBottom.Left = panLeft.Left
                panBottom.Top = panLeft.Top + panLeft.Height
                panLeft.Visible = True
                panRight.Visible = True
                panTop.Visible = True
                panBottom.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies a chosen panel background color in three places: the preview swatch, the selected
    ''' field's panel, and the stored field. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub butPickPanelBGColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPickPanelBGColor.Click
        Try
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                lblPanelBGColor.BackColor = ColorDialog1.Color

                PasswordPanelControls(PasswordPanelControlsIndex).BackColor = ColorDialog1.Color

                DataStorage.Fields.SetFieldPanelBackColor(ParentGUID, GetIndexFromPanel, ColorDialog1.Color)
            End If
        Catch ex As Exception
            ErrorHandler.Show()
        End Try
    End Sub

    ''' <summary>
    ''' Keys that are digits or backspace fall through unhandled, so the text box accepts them.
    ''' Minus signs and other characters are rejected, which means negative values cannot be typed.
    ''' Enter applies the value, Escape restores it, and any other key is swallowed with a beep.
    ''' </summary>
    Private Sub txtLocationX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocationX.KeyPress
        'If number or backspace, accept it
        Try
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
                If e.KeyChar = ControlChars.Cr Then
                    'Enter key has been pressed
                    PasswordPanelControls(PasswordPanelControlsIndex).Left = CInt(txtLocationX.Text)
                    DataStorage.Fields.SetFieldLeftPos(ParentGUID, GetIndexFromPanel, CInt(txtLocationX.Text))
                    RedrawScaleRectangle()
                    ' Moving focus back to the control ends the edit in this box. The same pattern
                    ' is used for Top, Width and Height below.
                    Me.Focus()
                ElseIf e.KeyChar = ChrW(Keys.Escape) Then
                    'Escape key has been pressed
                    txtLocationX.Text = PasswordPanelControls(PasswordPanelControlsIndex).Left.ToString
                    Me.Focus()
                Else
                    'No accepted character pressed
                    e.Handled = True
                    Beep()
                End If
            End If
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same key handling as the X location box, but it applies to the panel's Top and calls
    ''' SetFieldTopPos.
    ''' </summary>
    Private Sub txtLocationY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLocationY.KeyPress
        'If number or backspace, accept it
        Try
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
                If e.KeyChar = ControlChars.Cr Then
                    'Enter key has been pressed
                    PasswordPanelControls(PasswordPanelControlsIndex).Top = CInt(txtLocationY.Text)
                    DataStorage.Fields.SetFieldTopPos(ParentGUID, GetIndexFromPanel, CInt(txtLocationY.Text))
                    RedrawScaleRectangle()
                    Me.Focus()
                ElseIf e.KeyChar = ChrW(Keys.Escape) Then
                    'Escape key has been pressed
                    txtLocationY.Text = PasswordPanelControls(PasswordPanelControlsIndex).Top.ToString
                    Me.Focus()
                Else
                    'No accepted character pressed
                    e.Handled = True
                    Beep()
                End If
            End If
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same key handling as the X location box, but it sets the panel's Width. The stored width is
    ''' written through SetFieldWidth.
    ''' </summary>
    Private Sub txtSizeX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSizeX.KeyPress
        'If number or backspace, accept it
        Try
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
                If e.KeyChar = ControlChars.Cr Then
                    'Enter key has been pressed
                    PasswordPanelControls(PasswordPanelControlsIndex).Width = CInt(txtSizeX.Text)
                    DataStorage.Fields.SetFieldWidth(ParentGUID, GetIndexFromPanel, CInt(txtSizeX.Text))
                    RedrawScaleRectangle()
                    Me.Focus()
                ElseIf e.KeyChar = ChrW(Keys.Escape) Then
                    'Escape key has been pressed
                    txtSizeX.Text = PasswordPanelControls(PasswordPanelControlsIndex).Width.ToString
                    Me.Focus()
                Else
                    'No accepted character pressed
                    e.Handled = True
                    Beep()
                End If
            End If
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Same key handling as the X location box, but it sets the panel's Height. The stored height
    ''' is written through SetFieldHeight.
    ''' </summary>
    Private Sub txtSizeY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSizeY.KeyPress
        'If number or backspace, accept it
        Try
            If Not IsNumeric(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
                If e.KeyChar = ControlChars.Cr Then
                    'Enter key has been pressed
                    PasswordPanelControls(PasswordPanelControlsIndex).Height = CInt(txtSizeY.Text)
                    DataStorage.Fields.SetFieldHeight(ParentGUID, GetIndexFromPanel, CInt(txtSizeY.Text))
                    RedrawScaleRectangle()
                    Me.Focus()
                ElseIf e.KeyChar = ChrW(Keys.Escape) Then
                    'Escape key has been pressed
                    txtSizeY.Text = PasswordPanelControls(PasswordPanelControlsIndex).Height.ToString
                    Me.Focus()
                Else
                    'No accepted character pressed
                    e.Handled = True
                    Beep()
                End If
            End If
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Steps the selection back one slot and wraps around. The slot count is taken from
    ''' PasswordLabelControls.Length. With five slots, stepping back from slot 0 selects slot 4.
    ''' </summary>
    Private Sub butPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPrevious.Click
        Dim lngIndex As Integer
        lngIndex = PasswordPanelControlsIndex
        If lngIndex = 0 Then
            lngIndex = PasswordLabelControls.Length - 1
        Else
            lngIndex -= 1
        End If

        ' PasswordControls_Click reads the slot number from the sender's Tag, so the label is
        ' passed when it exists and the check box otherwise.
        If PasswordLabelControls(lngIndex) Is Nothing Then
            PasswordControls_Click(PasswordCheckBoxControls(lngIndex), Nothing)
        Else
            PasswordControls_Click(PasswordLabelControls(lngIndex), Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Steps the selection forward one slot and wraps from the last slot back to 0. It selects the
    ''' field in the same way as butPrevious_Click.
    ''' </summary>
    Private Sub butNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butNext.Click
        Dim lngIndex As Integer
        lngIndex = PasswordPanelControlsIndex
        If lngIndex = PasswordLabelControls.Length - 1 Then
            lngIndex = 0
        Else
            lngIndex += 1
        End If

        If PasswordLabelControls(lngIndex) Is Nothing Then
            PasswordControls_Click(PasswordCheckBoxControls(lngIndex), Nothing)
        Else
            PasswordControls_Click(PasswordLabelControls(lngIndex), Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Writes the chosen background color to the label if the slot has one, otherwise to the check
    ''' box if it exists. It then stores the color regardless of which control received it.
    ''' </summary>
    Private Sub butPickBGColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPickBGColor.Click
        Try
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                lblBGColor.BackColor = ColorDialog1.Color
                If PasswordLabelControls(PasswordPanelControlsIndex) Is Nothing Then
                    If PasswordCheckBoxControls(PasswordPanelControlsIndex) IsNot Nothing Then
                        PasswordCheckBoxControls(PasswordPanelControlsIndex).BackColor = ColorDialog1.Color
                    End If
                Else
                    PasswordLabelControls(PasswordPanelControlsIndex).BackColor = ColorDialog1.Color
                End If

                DataStorage.Fields.SetFieldBackColor(ParentGUID, GetIndexFromPanel, ColorDialog1.Color)

            End If
        Catch ex As Exception
            ErrorHandler.Show()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the input text box background for the selected slot. This button is only enabled when
    ''' that slot has a text box.
    ''' </summary>
    Private Sub butPickInputBGColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPickInputBGColor.Click
        Try
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                lblInputBGColor.BackColor = ColorDialog1.Color

                PasswordTextBoxControls(PasswordPanelControlsIndex).BackColor = ColorDialog1.Color

                DataStorage.Fields.SetFieldInputBackColor(ParentGUID, GetIndexFromPanel, ColorDialog1.Color)
            End If
        Catch ex As Exception
            ErrorHandler.Show()
        End Try
    End Sub

    ''' <summary>
    ''' The chosen caption font is written to storage and shown in the preview, but no live control
    ''' is changed here. RedrawControls is called afterward.
    ''' </summary>
    Private Sub butPickFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPickFont.Click
        Try
            If FontDialog1.ShowDialog = DialogResult.OK Then
                DataStorage.Fields.SetFieldFont(ParentGUID, GetIndexFromPanel, FontDialog1.Font)
                ' CStr formats the point size, giving previews in the same "Name,Size" form that
                ' PasswordControls_Click produces.
                lblFontPreview.Text = FontDialog1.Font.Name & "," & CStr(FontDialog1.Font.SizeInPoints)
                RedrawControls()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The input font goes to storage and its preview only; RedrawControls is called afterward, as
    ''' with the caption font.
    ''' </summary>
    Private Sub butPickInputFont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPickInputFont.Click
        Try
            If FontDialog1.ShowDialog = DialogResult.OK Then
                DataStorage.Fields.SetFieldInputFont(ParentGUID, GetIndexFromPanel, FontDialog1.Font)
                lblInputFontPreview.Text = FontDialog1.Font.Name & "," & CStr(FontDialog1.Font.SizeInPoints)
                RedrawControls()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the caption text color on the label, or on the check box when there is no label, and
    ''' stores it through SetFieldForeColor.
    ''' </summary>
    Private Sub butPickFontColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPickFontColor.Click
        Try
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                lblFontColorPreview.BackColor = ColorDialog1.Color
                If PasswordLabelControls(PasswordPanelControlsIndex) Is Nothing Then
                    If PasswordCheckBoxControls(PasswordPanelControlsIndex) IsNot Nothing Then
                        PasswordCheckBoxControls(PasswordPanelControlsIndex).ForeColor = ColorDialog1.Color
                    End If
                Else
                    PasswordLabelControls(PasswordPanelControlsIndex).ForeColor = ColorDialog1.Color
                End If

                DataStorage.Fields.SetFieldForeColor(ParentGUID, GetIndexFromPanel, ColorDialog1.Color)
            End If
        Catch ex As Exception
            ErrorHandler.Show()
        End Try
    End Sub

    ''' <summary>
    ''' Sets the input text color of the selected slot's text box and stores it through
    ''' SetFieldInputForeColor.
    ''' </summary>
    Private Sub butPickInputFontColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPickInputFontColor.Click
        Try
            If ColorDialog1.ShowDialog = DialogResult.OK Then
                lblInputFontColorPreview.BackColor = ColorDialog1.Color
                PasswordTextBoxControls(PasswordPanelControlsIndex).ForeColor = ColorDialog1.Color

                DataStorage.Fields.SetFieldInputForeColor(ParentGUID, GetIndexFromPanel, ColorDialog1.Color)
            End If
        Catch ex As Exception
            ErrorHandler.Show()
        End Try
    End Sub

    ''' <summary>
    ''' Hides the properties panel. The next resize shows it again if a field is still selected.
    ''' </summary>
    Private Sub butCloseProperties_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butCloseProperties.Click
        panProperties.Visible = False
    End Sub


End Class
