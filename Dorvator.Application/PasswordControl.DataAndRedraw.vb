' Builds the per-field panels for one password row and copies edited values back into the data
' storage. RefreshData stores the storage, row and layout flag, and picks the template row whose
' fields define the layout. It then calls RedrawControls, which disposes the old panels and
' creates one panel per template field, with an input chosen by field type. Panels carry a
' comma-separated Tag of panel index, field index, template field GUID and field instance GUID,
' which GetIndexFromPanel parses back. StoreData reads the GUIDs from the input controls' Tags and
' must run before the next redraw, which discards the controls holding unsaved edits.
#Region " Option Statements "

Option Strict On
Option Explicit On 

#End Region

#Region " Imports Statements "

Imports System.Security.Cryptography
Imports Dorvator.Error

#End Region

Partial Public Class PasswordControl
    Inherits System.Windows.Forms.UserControl

#Region " Member Variables "

#End Region

#Region " Methods "

    ''' <summary>
    ''' Resizes each per-field control array to the length of PasswordPanelControls so they can be
    ''' indexed in step with the panels. An array that is Nothing only gets one slot and matches on
    ''' a later call: with three panels, a Nothing label array becomes length 1, then length 3 the
    ''' next time. ReDim Preserve keeps existing entries and drops the tail when shrinking.
    ''' </summary>
    Private Sub EqualizeArrays()
        If PasswordLabelControls Is Nothing Then
            ReDim PasswordLabelControls(0)
        ElseIf PasswordPanelControls.Length <> PasswordLabelControls.Length Then
            ReDim Preserve PasswordLabelControls(PasswordPanelControls.Length - 1)
        End If
        If PasswordTextBoxControls Is Nothing Then
            ReDim PasswordTextBoxControls(0)
        ElseIf PasswordPanelControls.Length <> PasswordTextBoxControls.Length Then
            ReDim Preserve PasswordTextBoxControls(PasswordPanelControls.Length - 1)
        End If
        If PasswordSelectPanelControls Is Nothing Then
            ReDim PasswordSelectPanelControls(0)
        ElseIf PasswordPanelControls.Length <> PasswordSelectPanelControls.Length Then
            ReDim Preserve PasswordSelectPanelControls(PasswordPanelControls.Length - 1)
        End If
        If PasswordBoldControls Is Nothing Then
            ReDim PasswordBoldControls(0)
        ElseIf PasswordPanelControls.Length <> PasswordBoldControls.Length Then
            ReDim Preserve PasswordBoldControls(PasswordPanelControls.Length - 1)
        End If
        If PasswordItalicControls Is Nothing Then
            ReDim PasswordItalicControls(0)
        ElseIf PasswordPanelControls.Length <> PasswordItalicControls.Length Then
            ReDim Preserve PasswordItalicControls(PasswordPanelControls.Length - 1)
        End If
        If PasswordUnderlineControls Is Nothing Then
            ReDim PasswordUnderlineControls(0)
        ElseIf PasswordPanelControls.Length <> PasswordUnderlineControls.Length Then
            ReDim Preserve PasswordUnderlineControls(PasswordPanelControls.Length - 1)
        End If
        If PasswordFontControls Is Nothing Then
            ReDim PasswordFontControls(0)
        ElseIf PasswordPanelControls.Length <> PasswordFontControls.Length Then
            ReDim Preserve PasswordFontControls(PasswordPanelControls.Length - 1)
        End If
        If PasswordColorControls Is Nothing Then
            ReDim PasswordColorControls(0)
        ElseIf PasswordPanelControls.Length <> PasswordColorControls.Length Then
            ReDim Preserve PasswordColorControls(PasswordPanelControls.Length - 1)
        End If
        If PasswordSizeControls Is Nothing Then
            ReDim PasswordSizeControls(0)
        ElseIf PasswordPanelControls.Length <> PasswordSizeControls.Length Then
            ReDim Preserve PasswordSizeControls(PasswordPanelControls.Length - 1)
        End If
        If PasswordCheckBoxControls Is Nothing Then
            ReDim PasswordCheckBoxControls(0)
        ElseIf PasswordPanelControls.Length <> PasswordCheckBoxControls.Length Then
            ReDim Preserve PasswordCheckBoxControls(PasswordPanelControls.Length - 1)
        End If
        If PasswordDateControls Is Nothing Then
            ReDim PasswordDateControls(0)
        ElseIf PasswordPanelControls.Length <> PasswordDateControls.Length Then
            ReDim Preserve PasswordDateControls(PasswordPanelControls.Length - 1)
        End If
        If PasswordGeneratorControls Is Nothing Then
            ReDim PasswordGeneratorControls(0)
        ElseIf PasswordPanelControls.Length <> PasswordGeneratorControls.Length Then
            ReDim Preserve PasswordGeneratorControls(PasswordPanelControls.Length - 1)
        End If

    End Sub
    ''' <summary>
    ''' In layout mode, shows the mouse position in this control's coordinates; otherwise hides the
    ''' label. Nothing here makes the label visible again.
    ''' </summary>
    Private Sub UpdateCoords()
        If LayoutMode = True Then
            Try
                ' MousePosition is in screen coordinates; PointToClient converts it, so X=0, Y=0
                ' is this control's top-left corner.
                lblCoords.Text = "X=" & PointToClient(MousePosition).X.ToString & ", Y=" & PointToClient(MousePosition).Y.ToString

            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        Else
            lblCoords.Visible = False

        End If

    End Sub
    ''' <summary>
    ''' Returns the field index, the second Tag item, of the selected panel. If the index is out of
    ''' range, the Tag is missing or the item doesn't parse, the error dialog is shown and 0 is
    ''' returned, so callers can't tell a failure from field 0.
    ''' </summary>
    Private Function GetIndexFromPanel() As Integer
        Dim Temp As Integer
        Try
            Dim Temp2 As String = CStr(PasswordPanelControls(PasswordPanelControlsIndex).Tag) ' 1,6,6,3
            Dim Temp3 As String() = (Temp2.Split(",".ToCharArray))
            Temp = CInt(Temp3(1)) ' index of this panel
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try
        Return Temp
    End Function
    ''' <summary>
    ''' Ends a move of the properties panel: it takes the position of panLeft and the four edge
    ''' panels are hidden, as RefreshData also does.
    ''' </summary>
    Private Sub PropWindowStopMove()
        panProperties.Left = panLeft.Left
        panProperties.Top = panLeft.Top
        panLeft.Visible = False
        panRight.Visible = False
        panTop.Visible = False
        panBottom.Visible = False
    End Sub
    ''' <summary>
    ''' Writes the current checkbox and text box values into DataStorage, keyed by the field
    ''' instance GUID at Tag index 3. It must run before RefreshData or RedrawControls, since those
    ''' dispose the controls and their edits. Nothing is caught here: a missing Tag or an invalid
    ''' GUID throws to the caller.
    ''' </summary>
    Public Sub StoreData() ' Should be called BEFORE selecting another row
        Dim Temp As String()
        If Not PasswordCheckBoxControls Is Nothing Then
            For Each Checkbox As CheckBox In PasswordCheckBoxControls
                If Not Checkbox Is Nothing Then
                    ' CheckBox Controls:
                    Temp = CStr(Checkbox.Tag).Split(",".ToCharArray)
                    ' Checkbox state is stored as the text "1" or "0" under an empty culture name.
                    DataStorage.Name("", New Guid(Temp(3))) = CStr(IIf(Checkbox.Checked, "1", "0"))
                End If
            Next
        End If
        If Not PasswordTextBoxControls Is Nothing Then
            ' TextBox Controls
            For Each TextBox As RichTextBox In PasswordTextBoxControls
                If Not TextBox Is Nothing Then
                    Temp = CStr(TextBox.Tag).Split(",".ToCharArray) '1,6,6,3
                    Dim TemplateGuid As Guid = New Guid(Temp(2))
                    Dim FieldInstanceGuid As Guid = New Guid(Temp(3))
                    ' The one-argument GetFieldType looks up by template field GUID. Password,
                    ' date and checkbox fields keep plain text with no culture; only TextBox
                    ' fields are stored as RTF under the current culture. A field of any other
                    ' type is not written.
                    Select Case DataStorage.Fields.GetFieldType(TemplateGuid)
                        Case Dorvator.Data.DataStorage.PasswordStorage.FieldType.Password, _
                        Dorvator.Data.DataStorage.PasswordStorage.FieldType.DateField, _
                        Dorvator.Data.DataStorage.PasswordStorage.FieldType.Checkbox
                            DataStorage.Name("", FieldInstanceGuid) = TextBox.Text
                        Case Dorvator.Data.DataStorage.PasswordStorage.FieldType.TextBox
                            ' An empty box stores an empty string rather than its Rtf, which would
                            ' still hold RTF header markup with no text.
                            If TextBox.Text.Length > 0 Then
                                DataStorage.Name(CurrentCultureName, FieldInstanceGuid) = TextBox.Rtf
                            Else
                                DataStorage.Name(CurrentCultureName, FieldInstanceGuid) = ("")
                            End If
                    End Select
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Points the control at a storage, row and mode, then rebuilds all field panels. ParentGUID is
    ''' the row itself for a template row, or else that row's template, so a data row is laid out by
    ''' its template's fields.
    ''' </summary>
    Public Sub RefreshData(ByRef ApplicationInfo As Information, _
                    ByRef DS As Dorvator.Data.DataStorage.PasswordStorage, _
                    ByVal InGUID As Guid, _
                    ByVal IsLayoutMode As Boolean, _
                    ByRef DescriptionTextBox As RichTextBox)
        ' Set before the Try, so RedrawControls sees the new mode even if the assignments below
        ' fail.
        LayoutMode = IsLayoutMode
        Me.SuspendLayout()
        Try
            AppInfo = ApplicationInfo
            DataStorage = DS
            RowGUID = InGUID
            Description = DescriptionTextBox

            If DataStorage.GetRowType(RowGUID) = Dorvator.Data.DataStorage.PasswordStorage.RowType.Template Then
                ParentGUID = RowGUID
            Else
                ParentGUID = DataStorage.TemplateGUID(RowGUID)
            End If

            ' Hides the properties panel and its edge panels left over from an earlier selection.
            panProperties.Visible = False
            panLeft.Visible = False
            panRight.Visible = False
            panTop.Visible = False
            panBottom.Visible = False

            HideScaleRectangle()

        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try
        ' False resumes without forcing a layout pass; RedrawControls suspends and resumes layout
        ' again.
        Me.ResumeLayout(False)

        ' Runs even when the Try above failed, using whichever fields were assigned.
        RedrawControls()

        ' -1 means no panel is selected. An index with no panel now is reset to -1.
        If PasswordPanelControlsIndex > -1 Then
            If PasswordPanelControls IsNot Nothing AndAlso PasswordPanelControlsIndex < PasswordPanelControls.Length AndAlso PasswordPanelControls(PasswordPanelControlsIndex) IsNot Nothing Then
                PasswordPanelControls(PasswordPanelControlsIndex).BringToFront()
            Else
                PasswordPanelControlsIndex = -1
            End If
        End If

    End Sub
    ''' <summary>
    ''' Disposes every existing field panel and builds new ones for the template fields of
    ''' ParentGUID, in field order. The panel array starts from Nothing and grows by one per field,
    ''' so the panel index x equals the field index i.
    ''' </summary>
    Public Sub RedrawControls()
        Me.SuspendLayout()
        Try
            Dim TemplateFieldGuid As Guid
            Dim FieldInstanceGuid As Guid
            Dim i As Integer
            If Not PasswordPanelControls Is Nothing Then
                ' Removing a panel also removes the controls parented to it, such as its help
                ' button. Only the first four arrays and the help button array are set to
                ' Nothing here.
                For i = 0 To PasswordPanelControls.Length - 1
                    Me.Controls.Remove(PasswordPanelControls(i))
                    ' Disposing a panel also disposes its child controls, including any help
                    ' button, so the old inputs are gone after this loop.
                    If PasswordPanelControls(i) IsNot Nothing Then PasswordPanelControls(i).Dispose()
                Next
                PasswordHelpControls = Nothing
                PasswordPanelControls = Nothing
                PasswordLabelControls = Nothing
                PasswordTextBoxControls = Nothing
                PasswordSelectPanelControls = Nothing
            End If

            ' With no fields the loop doesn't run and PasswordPanelControls stays Nothing.
            For i = 0 To DataStorage.Fields.Count(ParentGUID) - 1
                ' Panel Control Array:
                If PasswordPanelControls Is Nothing Then
                    ReDim PasswordPanelControls(0)
                Else
                    ' Using the current Length as the new upper bound adds one slot: length 2
                    ' becomes 3, and x below is 2.
                    ReDim Preserve PasswordPanelControls(PasswordPanelControls.Length)
                End If
                Dim x As Integer = PasswordPanelControls.Length - 1
                PasswordPanelControls(x) = New Panel
                TemplateFieldGuid = DataStorage.Fields.GetTemplateFieldGuid(ParentGUID, i)
                ' In layout mode FieldInstanceGuid is never assigned in this call, so the Tag
                ' carries the Guid default.
                If LayoutMode = False Then
                    FieldInstanceGuid = DataStorage.GetFieldGuidFromTemplateFieldGuid(RowGUID, TemplateFieldGuid)
                End If
                With PasswordPanelControls(x)
                    .Parent = Me
                    .Width = DataStorage.Fields.GetFieldWidth(ParentGUID, i)
                    .Height = DataStorage.Fields.GetFieldHeight(ParentGUID, i)
                    .BackColor = DataStorage.Fields.GetFieldPanelBackColor(ParentGUID, i)
                    ' Tag format parsed by GetIndexFromPanel: panel index, field index, template
                    ' field GUID, field instance GUID.
                    .Tag = x.ToString & "," & i.ToString & "," & TemplateFieldGuid.ToString & "," & FieldInstanceGuid.ToString
                    ' Set Left & Top pos:
                    If LayoutMode = True Then
                        .Left = DataStorage.Fields.GetFieldLeftPos(ParentGUID, i)
                        .Top = DataStorage.Fields.GetFieldTopPos(ParentGUID, i)
                        ' Only panels in layout mode get a click handler.
                        AddHandler PasswordPanelControls(x).Click, AddressOf PasswordControls_Click
                    Else
                        ' Outside layout mode, panels sit 16 pixels up and left of their stored
                        ' position: stored Left 40 and Top 30 give 24 and 14.
                        .Left = DataStorage.Fields.GetFieldLeftPos(ParentGUID, i) - 16
                        .Top = DataStorage.Fields.GetFieldTopPos(ParentGUID, i) - 16
                    End If
                    ' MinWidth and MinHeight only grow, to the furthest panel edge less 8: a panel
                    ' at Left 24 with Width 200 raises MinWidth to 216 if it was smaller.
                    If Me.MinWidth < PasswordPanelControls(x).Left + PasswordPanelControls(x).Width - 8 Then Me.MinWidth = PasswordPanelControls(x).Left + PasswordPanelControls(x).Width - 8
                    If Me.MinHeight < PasswordPanelControls(x).Top + PasswordPanelControls(x).Height - 8 Then Me.MinHeight = PasswordPanelControls(x).Top + PasswordPanelControls(x).Height - 8
                End With
                ' Component Control Array (Textbox or Checkbox)
                Select Case DataStorage.Fields.GetFieldType(ParentGUID, i)
                    ' The call chosen by field type creates the panel's input; a type not listed
                    ' leaves the panel empty.
                    Case Dorvator.Data.DataStorage.PasswordStorage.FieldType.Checkbox
                        CreateCheckBox(x, i, TemplateFieldGuid, FieldInstanceGuid)
                    Case Dorvator.Data.DataStorage.PasswordStorage.FieldType.DateField
                        CreateDateTextBox(x, i, TemplateFieldGuid, FieldInstanceGuid)
                    Case Dorvator.Data.DataStorage.PasswordStorage.FieldType.Password
                        CreatePasswordInput(x, i, TemplateFieldGuid, FieldInstanceGuid)
                    Case Dorvator.Data.DataStorage.PasswordStorage.FieldType.TextBox
                        CreateInput(x, i, TemplateFieldGuid, FieldInstanceGuid)
                End Select

                ' If not LayoutMode then Create a Help Control on each textbox panel
                If Not LayoutMode And Not Description Is Nothing Then
                    ' Help buttons are added only outside layout mode and when a description box
                    ' was given. Since every panel then gets one, y equals x.
                    If PasswordHelpControls Is Nothing Then
                        ReDim PasswordHelpControls(0)
                    Else
                        ReDim Preserve PasswordHelpControls(PasswordHelpControls.Length)
                    End If
                    Dim y As Integer = PasswordHelpControls.Length - 1
                    PasswordHelpControls(y) = New Button
                    ' Help Control Properties:
                    With PasswordHelpControls(y)
                        .Parent = PasswordPanelControls(x)
                        .Width = butHelp.Width
                        .Height = butHelp.Height
                        ' Places the button at the panel's top right, 8 pixels in from the right
                        ' edge and 4 from the top.
                        .Left = PasswordPanelControls(x).Width - .Width - 8
                        .Top = 4
                        ' Image, alignment, flat style and back color come from the butHelp
                        ' button.
                        .Image = butHelp.Image
                        .ImageAlign = butHelp.ImageAlign
                        .FlatStyle = butHelp.FlatStyle
                        .ForeColor = PasswordPanelControls(x).BackColor
                        .BackColor = butHelp.BackColor
                        ' The help Tag leaves out the instance GUID: panel index, field index,
                        ' template field GUID.
                        .Tag = x.ToString & "," & i.ToString & "," & TemplateFieldGuid.ToString
                        .BringToFront()
                        ' Link Help Control to its click handler
                        AddHandler PasswordHelpControls(y).Click, AddressOf HelpControls_Click
                    End With
                End If
            Next
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try
        Me.ResumeLayout(False)
        ' Calls the resize handler directly, with no sender or arguments, once the new panels and
        ' minimum sizes exist.
        PasswordControl_Resize(Nothing, Nothing)
    End Sub
#End Region

End Class
