' Backs the field and password-policy pages of the template designer, along with startup option
' loading and the list rebuilds they share. A field selected in lstCreated loads into the name,
' description and type editors, and butApply_Click writes them back to DataStorage by list
' position for the current TemplateGUID and language. RefreshFieldList and RefreshPasswordFields
' then rebuild both lists in storage order, which keeps list positions equal to storage indexes.
' Password policies are edited directly in DataStorage or staged in the shared TmpPasswordStorage
' by butAdvanced_Click, and butApplyPolicy_Click merges them back. The validation functions switch
' to the missing tab and explain what the user still has to enter.
Option Strict On
Option Explicit On 

Imports Dorvator.Globalization
Imports Dorvator.Data
Imports Dorvator.Data.DataStorage
Imports Dorvator.License
Imports Dorvator.UI
Imports System.Xml
Imports System.IO
Imports AesLib

Partial Public Class TemplateDesigner
    Inherits System.Windows.Forms.Form

#Region " ------------------ Class, Forms, Control Declarations ------------------ "

#End Region

#Region " ------------------ Project Declarations ------------------ "

#End Region

#Region " ------------------ Main Form Event Handlers ------------------ "
    ''' <summary>
    ''' Deletes the selected field and resets the editors to a blank text field, since nothing is
    ''' selected after the list is rebuilt.
    ''' </summary>
    Private Sub butRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butRemove.Click

        If lstCreated.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Try

            ' The list position is used as the storage row index, which holds because
            ' RefreshFieldList adds items in storage order.
            DataStorage.RemoveRow(TemplateGUID, lstCreated.SelectedItems(0).Index)
        Catch ex As Exception
            [Error].ErrorHandler.ShowDialog()
        End Try

        txtFieldName.Text = ""
        txtFieldDescription.Text = ""
        cboFieldType.SelectedIndex = ComboboxFieldTypes.TextField

        ' False skips reselection because the removed position may no longer exist; the password
        ' list is rebuilt as well in case the removed field was a password field.
        RefreshFieldList(False)
        RefreshPasswordFields()
        txtFieldName.Focus()


        ' Clearing txtFieldName above fires txtFieldName_TextChanged while the old selection is
        ' still there, which enables butApply, so every policy and apply control is switched off
        ' explicitly here.
        txtMinimumChars.Text = ""
        txtMaximumChars.Text = ""
        cboPolicyType.SelectedIndex = 0
        cboPolicyType.Enabled = False
        butAdvanced.Enabled = False
        butDynamicPassword.Enabled = False
        butApply.Enabled = False
        butRemove.Enabled = False

    End Sub

    ''' <summary>
    ''' Loads the selected field into the editors. The loop only acts when i equals the selected
    ''' position, so a selection at or past the stored field count loads nothing.
    ''' </summary>
    Private Sub lstCreated_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCreated.SelectedIndexChanged
        Dim i As Integer

        If lstCreated.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' Layout is suspended so that the several control updates below redraw once.
        SuspendLayout()

        Try
            For i = 0 To DataStorage.Fields.Count(TemplateGUID) - 1
                If i = lstCreated.SelectedItems(0).Index Then
                    txtFieldName.Text = DataStorage.Fields.GetFieldName(TemplateGUID, i, CStr(cboLanguage.SelectedValue))
                    txtFieldDescription.Text = DataStorage.Fields.GetFieldDescription(TemplateGUID, i, CStr(cboLanguage.SelectedValue))
                    ' The combo order is TextBox 0, Password 1, DateField 2, Checkbox 3. The
                    ' same mapping appears in butApply_Click and RefreshFieldList and must change
                    ' in all three places together.
                    Select Case DataStorage.Fields.GetFieldType(TemplateGUID, i)
                        Case PasswordStorage.FieldType.Password
                            cboFieldType.SelectedIndex = ComboboxFieldTypes.PasswordField
                        Case PasswordStorage.FieldType.TextBox
                            cboFieldType.SelectedIndex = ComboboxFieldTypes.TextField
                        Case PasswordStorage.FieldType.DateField
                            cboFieldType.SelectedIndex = ComboboxFieldTypes.DateField
                        ' Any type other than the first three shows as Checkbox in the combo.
                        Case Else
                            cboFieldType.SelectedIndex = ComboboxFieldTypes.Checkbox
                    End Select

                End If
            Next


        Catch ex As Exception
            [Error].ErrorHandler.ShowDialog()
        End Try

        ' Loading the text boxes and the combo above fires their change handlers, which enable
        ' butApply, so it is disabled only after all values are set.
        ResumeLayout(False)

        butRemove.Enabled = True
        butApply.Enabled = False 'Because there isn't anything to apply

    End Sub

    ''' <summary>
    ''' Saves the editors into the selected field, with the name and description stored for the
    ''' language chosen in cboLanguage.
    ''' </summary>
    Private Sub butApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butApply.Click
        Dim i As Integer

        If lstCreated.SelectedItems Is Nothing Then
            butApply.Enabled = False
            Exit Sub
        ElseIf lstCreated.SelectedItems.Count = 0 Then
            butApply.Enabled = False
            Exit Sub
        End If

        ' An empty name is refused with an information dialog, and focus returns to the name box
        ' so the user can type one.
        If txtFieldName.Text = "" Then
            InfoDialog = New Dialog.InformationDialog(AppInfo, "TemplateDesigner.xml", "ShowMustGiveFieldNameDialog", Res.GetString("MustGiveFieldName"))
            InfoDialog.DisplayDialog()
            InfoDialog = Nothing
            txtFieldName.Focus()

            Exit Sub
        End If

        ' The position is taken before RefreshFieldList clears the list, and it is used again
        ' afterwards to restore the selection.
        i = lstCreated.SelectedItems(0).Index

        Try
            DataStorage.Fields.SetFieldName(TemplateGUID, i, txtFieldName.Text, CStr(cboLanguage.SelectedValue))
            DataStorage.Fields.SetFieldDescription(TemplateGUID, i, txtFieldDescription.Text, CStr(cboLanguage.SelectedValue))

            ' No Case Else, so a combo index outside the four known values leaves the stored type
            ' unchanged.
            Select Case cboFieldType.SelectedIndex
                Case ComboboxFieldTypes.PasswordField
                    DataStorage.Fields.SetFieldType(TemplateGUID, i, PasswordStorage.FieldType.Password)
                Case ComboboxFieldTypes.TextField
                    DataStorage.Fields.SetFieldType(TemplateGUID, i, PasswordStorage.FieldType.TextBox)
                Case ComboboxFieldTypes.DateField
                    DataStorage.Fields.SetFieldType(TemplateGUID, i, PasswordStorage.FieldType.DateField)
                Case ComboboxFieldTypes.Checkbox
                    DataStorage.Fields.SetFieldType(TemplateGUID, i, PasswordStorage.FieldType.Checkbox)
            End Select

        Catch ex As Exception
            [Error].ErrorHandler.ShowDialog()
        End Try


        RefreshFieldList(True)
        RefreshPasswordFields()

        SuspendLayout()
        ' Selecting the item fires lstCreated_SelectedIndexChanged, which reloads the editors from
        ' storage and so shows what was actually saved.
        lstCreated.Items(i).Selected = True
        ResumeLayout(False)

        butApply.Enabled = False

    End Sub

    ''' <summary>
    ''' Any edit made while a field is selected marks a pending change. The same applies to the two
    ''' handlers below, and they also fire during programmatic loads.
    ''' </summary>
    Private Sub txtFieldName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFieldName.TextChanged
        If lstCreated.SelectedItems.Count > 0 Then
            butApply.Enabled = True
        End If
    End Sub

    Private Sub txtFieldDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFieldDescription.TextChanged
        If lstCreated.SelectedItems.Count > 0 Then
            butApply.Enabled = True
        End If
    End Sub

    Private Sub cboFieldType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFieldType.SelectedIndexChanged
        If lstCreated.SelectedItems.Count > 0 Then
            butApply.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the chosen policy to DataStorage straight away, without waiting for butApplyPolicy.
    ''' The combo index is cast to PolicyType, so the combo items must follow the enum order.
    ''' </summary>
    Private Sub cboPolicyType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPolicyType.SelectedIndexChanged

        If lstPasswordFields.SelectedItems.Count > 0 Then
            Try
                DataStorage.Fields.SetPolicyType(TemplateGUID, lstPasswordFields.SelectedItems(0).Index, CType(cboPolicyType.SelectedIndex, PasswordStorage.Field.PolicyType))
            Catch ex As Exception
                [Error].ErrorHandler.ShowDialog()
            End Try
            ' Only the advanced and dynamic policies switch buttons here; any other policy leaves
            ' both buttons as they were.
            Select Case (CType(cboPolicyType.SelectedIndex, PasswordStorage.Field.PolicyType))

                Case PasswordStorage.Field.PolicyType.AdvancedPolicies
                    butAdvanced.Enabled = True
                    butDynamicPassword.Enabled = False

                Case PasswordStorage.Field.PolicyType.DynamicPassword
                    butAdvanced.Enabled = False
                    butDynamicPassword.Enabled = True


            End Select

            butApplyPolicy.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' IsNumeric on a single character accepts the digits 0 to 9, and backspace is let through so
    ''' the user can still delete. Any other key is swallowed with a beep.
    ''' </summary>
    Private Sub txtMinimumChars_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMinimumChars.KeyPress

        If Not (IsNumeric(e.KeyChar)) And Not (e.KeyChar = ControlChars.Back) Then
            e.Handled = True
            Beep()
            Exit Sub
        End If

        ' Each accepted key marks the policy as changed.
        butApplyPolicy.Enabled = True

    End Sub
    Private Sub txtMaximumChars_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMaximumChars.KeyPress

        If Not (IsNumeric(e.KeyChar)) And Not (e.KeyChar = ControlChars.Back) Then
            e.Handled = True
            Beep()
            Exit Sub
        End If

        butApplyPolicy.Enabled = True

    End Sub

    ''' <summary>
    ''' Prepares a staged copy of the storage, puts the typed minimum and maximum into it, and lets
    ''' AdvancedPolicies edit that copy for the selected password field.
    ''' </summary>
    Private Sub butAdvanced_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAdvanced.Click

        If ValidateMinMaxCharacters() = False Then Exit Sub

        Dim fieldindex As Integer
        ' Reads the first selected password field, so one must be selected when the button is
        ' clicked.
        fieldindex = lstPasswordFields.SelectedItems(0).Index

        ' The staging object is created only once and kept in the class field, where
        ' butApplyPolicy_Click looks for it.
        If TmpPasswordStorage Is Nothing Then
            TmpPasswordStorage = New PasswordStorage
        End If
        ' AdvancedPolicies works on TmpPasswordStorage, not on DataStorage; its changes reach
        ' DataStorage only through OverwritePasswordField in butApplyPolicy_Click.
        TmpPasswordStorage.XML = DataStorage.XML
        TmpPasswordStorage.Fields.SetMinimumNumberOfCharacters(TemplateGUID, fieldindex, txtMinimumChars.Text)
        TmpPasswordStorage.Fields.SetMaximumNumberOfCharacters(TemplateGUID, fieldindex, txtMaximumChars.Text)


        Dim frmAdvancedPolicies As AdvancedPolicies = New AdvancedPolicies(AppInfo, TmpPasswordStorage, fieldindex)
        Dim DlgResult As DialogResult
        DlgResult = frmAdvancedPolicies.ShowDialog()
        ' Cancel drops the staged copy, so butApplyPolicy_Click falls back to storing only the
        ' typed minimum and maximum.
        If DlgResult = DialogResult.Cancel Then
            TmpPasswordStorage = Nothing
            Exit Sub
        End If

        butApplyPolicy.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens DynamicPassword modally without passing any storage, so nothing from it is written
    ''' here.
    ''' </summary>
    Private Sub butDynamicPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butDynamicPassword.Click
        Dim frmDynamicPassword As New DynamicPassword
        frmDynamicPassword.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the selected password field's limits and policy, or disables all policy controls when
    ''' nothing is selected.
    ''' </summary>
    Private Sub lstPasswordFields_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPasswordFields.SelectedIndexChanged
        Dim i As Integer

        If lstPasswordFields.SelectedItems.Count <= 0 Then
            butApplyPolicy.Enabled = False
            butAdvanced.Enabled = False
            butDynamicPassword.Enabled = False
            txtMinimumChars.Enabled = False
            txtMaximumChars.Enabled = False
            cboPolicyType.Enabled = False

            Exit Sub
        End If

        txtMinimumChars.Enabled = True
        txtMaximumChars.Enabled = True
        cboPolicyType.Enabled = True

        SuspendLayout()


        Try
            For i = 0 To DataStorage.Fields.CountPasswordFields(TemplateGUID) - 1
                ' Password fields are indexed among password fields only, so i here is not a
                ' position in lstCreated.
                If i = lstPasswordFields.SelectedItems(0).Index Then
                    txtMinimumChars.Text = CStr(DataStorage.Fields.GetMinimumNumberOfCharacters(TemplateGUID, i))
                    txtMaximumChars.Text = CStr(DataStorage.Fields.GetMaximumNumberOfCharacters(TemplateGUID, i))
                    Select Case DataStorage.Fields.GetPolicyType(TemplateGUID, i)
                        Case PasswordStorage.Field.PolicyType.AdvancedPolicies
                            butAdvanced.Enabled = True
                            butDynamicPassword.Enabled = False
                        Case PasswordStorage.Field.PolicyType.DynamicPassword
                            butAdvanced.Enabled = False
                            butDynamicPassword.Enabled = True
                        Case Else
                            butAdvanced.Enabled = False
                            butDynamicPassword.Enabled = False
                    End Select

                    ' When this changes the combo index it fires
                    ' cboPolicyType_SelectedIndexChanged, which writes the same policy back and
                    ' enables butApplyPolicy.
                    cboPolicyType.SelectedIndex = CType(DataStorage.Fields.GetPolicyType(TemplateGUID, i), Integer)
                End If
            Next

        Catch ex As Exception
            [Error].ErrorHandler.ShowDialog()
        End Try

        ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Commits policy changes for the selected password field, either from the staged advanced copy
    ''' or from the minimum and maximum text boxes.
    ''' </summary>
    Private Sub butApplyPolicy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butApplyPolicy.Click
        Dim FieldIndex As Integer

        ' Disabled first so that a second click cannot apply the same change again.
        butApplyPolicy.Enabled = False
        If lstPasswordFields.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        FieldIndex = lstPasswordFields.SelectedItems(0).Index


        Try
            If Not TmpPasswordStorage Is Nothing Then
                ' Source and target index are the same, so the field is replaced by its staged
                ' version. The copy is then cleared so the next apply uses the text boxes.
                DataStorage.Fields.OverwritePasswordField(TemplateGUID, FieldIndex, FieldIndex, TmpPasswordStorage)
                TmpPasswordStorage = Nothing
            Else
                If ValidateMinMaxCharacters() = True Then
                    StoreMinMaxCharacters()
                End If
            End If
        Catch ex As Exception
            [Error].ErrorHandler.ShowDialog()
        End Try

        RefreshPasswordFields()
        ' Reselecting by position fires lstPasswordFields_SelectedIndexChanged, which reloads the
        ' editors from the rebuilt list.
        lstPasswordFields.Items(FieldIndex).Selected = True

    End Sub

    ''' <summary>
    ''' Only picks a target path and puts it in txtFile; no file is written here.
    ''' </summary>
    Private Sub butSaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butSaveAs.Click
        Dim SaveDialog As SaveFileDialog = New Windows.Forms.SaveFileDialog()
        Dim FileName As String

        With SaveDialog
            .InitialDirectory = FileSystem.UserAppProductPath + "\" + Res.GetString("MyPasswordTemplates")
            .Filter = Res.GetString("PasswordTemplateFiles") + " (*.pmt)|*.pmt|" + Res.GetString("AllFiles") + " (*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
            .FileName = txtFile.Text
            ' No overwrite prompt appears, so picking an existing file is accepted silently at
            ' this point.
            .OverwritePrompt = False

            Try
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    FileName = .FileName
                    If Not FileName = "" Then
                        txtFile.Text = FileName
                    End If
                End If
            Catch ex As Exception
                [Error].ErrorHandler.ShowDialog()
            End Try
        End With

    End Sub

    ''' <summary>
    ''' Previews the template by adding a test row to a separate PasswordStorage built from the
    ''' current XML and opening it in PasswordForm.
    ''' </summary>
    Private Sub butTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butTest.Click
        Dim TmpTemplateGUID As Guid
        Dim NewRowGUID As Guid
        ' This local hides the class field of the same name, so a test run leaves any staged
        ' advanced policies alone.
        Dim TmpPasswordStorage As PasswordStorage
        Dim PForm As PasswordForm

        TmpPasswordStorage = New PasswordStorage
        TmpPasswordStorage.XML = DataStorage.XML
        ' The preview uses the first template in the copy, found by index 0 rather than by
        ' TemplateGUID.
        TmpTemplateGUID = TmpPasswordStorage.TemplateGUIDbyIndex(0)

        ' The test row is added under the copy's trashcan node.
        NewRowGUID = TmpPasswordStorage.AddPasswordRow(Res.GetString("TestDocument"), TmpTemplateGUID, False, TmpPasswordStorage.TrashcanNode)

        PForm = New PasswordForm(AppInfo, TmpPasswordStorage, NewRowGUID, False)
        PForm.ShowDialog()


    End Sub

#End Region

#Region " ------------------ Information Form Event Handlers ------------------ "
    ''' <summary>
    ''' Returns False, after showing the Template tab and a dialog, when the template still has no
    ''' name; otherwise returns True.
    ''' </summary>
    Private Function ValidateNameTab() As Boolean

        ' If you changed the template name by just typing it in and then clicking on Display, then lets clicking apply.
        If Not txtName.Text = "" And butApplyNameDesc.Enabled = True Then
            ' The handler is called directly with Nothing arguments, so it must not rely on sender
            ' or e.
            butApplyNameDesc_Click(Nothing, Nothing)
        End If


        'If you have not yet given a template name, then tell the user you have to and explain how to give it a name.
        If txtName.Text = "" And DataStorage.TemplateName("", TemplateGUID) = "" Then

            'Always disply the Template tab so the user has the focus.
            SuspendLayout()
            TabControl.SelectedIndex = 0
            ResumeLayout(False)

            Try
                InfoDialog = New Dialog.InformationDialog(AppInfo, "TemplateDesigner.xml", "ShowMustGiveNameDialog", Res.GetString("MustGiveName"))
                InfoDialog.DisplayDialog()
                InfoDialog = Nothing
            Catch ex As Exception
                ' Err() passes the Visual Basic Err object to the error dialog.
                [Error].ErrorHandler.ShowDialog(Err())
            End Try

            txtName.Focus()

            Return False
        End If
        Return True

    End Function

    ''' <summary>
    ''' Checks the items in lstCreated rather than the storage, so it relies on the list having been
    ''' refreshed since the last change.
    ''' </summary>
    Private Function ValidateFieldsTab() As Boolean
        'If you haven't created any fields, tell the user they need to and show them where it is. And why.
        If lstCreated.Items.Count = 0 Then
            'Always disply the Fields tab so the user has the focus.
            SuspendLayout()
            ' Index 2 selects the tab that holds the field editors.
            TabControl.SelectedIndex = 2
            ResumeLayout(False)

            Try
                InfoDialog = New Dialog.InformationDialog(AppInfo, "TemplateDesigner.xml", "ShowMustCreateFieldDialog", Res.GetString("MustCreateField"))
                InfoDialog.DisplayDialog()
                InfoDialog = Nothing
            Catch ex As Exception
                [Error].ErrorHandler.ShowDialog(Err())
            End Try

            txtFieldName.Focus()

            Return False
        End If

        Return True


    End Function


#End Region

#Region " ------------------ Startup Subroutines and Functions ------------------ "

    ''' <summary>
    ''' Restores the window geometry and icon view mode from the per-user TemplateDesigner.xml
    ''' options. A value that fails conversion skips the remaining steps and shows the error dialog.
    ''' </summary>
    Private Sub GetOptions()
        Try

            ClassOptions = New Data.Option.OptionHandler(AppInfo, FileSystem.UserOptionsPath + "\TemplateDesigner.xml")
            Dim W As Integer
            Dim H As Integer
            Dim L As Integer
            Dim T As Integer
            Dim vState As Integer

            W = CInt(ClassOptions.GetOption("Width"))
            H = CInt(ClassOptions.GetOption("Height"))
            L = CInt(ClassOptions.GetOption("Left"))
            T = CInt(ClassOptions.GetOption("Top"))
            vState = CInt(ClassOptions.GetOption("WindowState"))

            ' A left or top edge beyond the primary working area is reset to 0. For example, on a
            ' 1280-wide area, Left 2000 becomes 0, and then Width 1500 gives 1500 - 0 > 1280, so
            ' Width becomes 1280.
            If (L >= Screen.PrimaryScreen.WorkingArea.Width) Then
                L = 0
            End If
            If (T >= Screen.PrimaryScreen.WorkingArea.Height) Then
                T = 0
            End If

            If ((W - L) > Screen.PrimaryScreen.WorkingArea.Width) Then
                W = Screen.PrimaryScreen.WorkingArea.Width - L
            End If
            If ((H - T) > Screen.PrimaryScreen.WorkingArea.Height) Then
                H = Screen.PrimaryScreen.WorkingArea.Height - T
            End If

            Me.Top = T
            Me.Left = L
            Me.Width = W
            Me.Height = H
            Me.WindowState = CType(vState, FormWindowState)

            ' Only LargeIcon and SmallIcon are accepted; any other value raises through
            ' ErrorHandler, and the catch below skips setting lstIcons.View.
            Dim PasswordListViewType As View = CType(ClassOptions.GetOption("ListIconsViewMode"), System.Windows.Forms.View)

            Select Case PasswordListViewType
                Case View.LargeIcon
                    rdoLargeIcons.Checked = True
                    rdoSmallIcons.Checked = False
                Case View.SmallIcon
                    rdoLargeIcons.Checked = False
                    rdoSmallIcons.Checked = True
                Case Else
                    [Error].ErrorHandler.Raise(-2147221499)
            End Select

            Me.lstIcons.View = PasswordListViewType

        Catch ex As Exception
            [Error].ErrorHandler.ShowDialog()
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the icon list from m_largeIconList and selects the icon stored for the template.
    ''' </summary>
    Private Sub RefreshIconList()
        SuspendLayout()

        lstIcons.Clear()
        lstIcons.LargeImageList = m_largeIconList
        lstIcons.SmallImageList = m_smallIconList


        Dim i As Integer
        Dim s As String

        For i = 0 To m_largeIconList.Images.Count - 1
            ' The description for image i is read at i + 1. Images with an empty description are
            ' left out of the list.
            s = CStr(m_iconDescription.Item(i + 1))
            If s = "" Then
                Continue For
            End If

            lstIcons.Items.Add(s, i)
        Next i

        ' Ascending sort reorders the items, so the stored icon is matched by ImageIndex rather
        ' than by list position.
        lstIcons.Sorting = SortOrder.Ascending

        Dim SelIconIndex As Integer

        SelIconIndex = DataStorage.TemplateIcon1(TemplateGUID)

        For Each objSelected As ListViewItem In lstIcons.Items
            If objSelected.ImageIndex = SelIconIndex Then
                objSelected.Selected = True
            Else
                objSelected.Selected = False
            End If
        Next 'objSelected


        ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Rebuilds lstCreated with name, description and type text for each stored field, and can
    ''' restore the previous selection.
    ''' </summary>
    Private Sub RefreshFieldList(ByVal ReselectAfterRefresh As Boolean)
        Dim i As Integer
        Dim ReselectIndex As Integer
        Dim DisplayValue As String

        If ReselectAfterRefresh = True Then
            If lstCreated.SelectedItems.Count = 1 Then
                ' The position is saved before Clear removes the items; -1 means there was no
                ' single selection to restore.
                ReselectIndex = lstCreated.SelectedItems(0).Index
            Else
                ReselectIndex = -1
            End If
        End If

        SuspendLayout()
        lstCreated.Items.Clear()

        Try
            For i = 0 To DataStorage.Fields.Count(TemplateGUID) - 1
                lstCreated.Items.Add(DataStorage.Fields.GetFieldName(TemplateGUID, i, CStr(cboLanguage.SelectedValue)))
                lstCreated.Items.Item(i).SubItems.Add(DataStorage.Fields.GetFieldDescription(TemplateGUID, i, CStr(cboLanguage.SelectedValue)))

                Select Case DataStorage.Fields.GetFieldType(TemplateGUID, i)
                    Case PasswordStorage.FieldType.Password
                        ' The type column reuses the combo's item text, so it matches whatever the
                        ' combo displays.
                        DisplayValue = CStr(cboFieldType.Items.Item(ComboboxFieldTypes.PasswordField))
                    Case PasswordStorage.FieldType.TextBox
                        DisplayValue = CStr(cboFieldType.Items.Item(ComboboxFieldTypes.TextField))
                    Case PasswordStorage.FieldType.DateField
                        DisplayValue = CStr(cboFieldType.Items.Item(ComboboxFieldTypes.DateField))
                    Case PasswordStorage.FieldType.Checkbox
                        DisplayValue = CStr(cboFieldType.Items.Item(ComboboxFieldTypes.Checkbox))
                End Select

                lstCreated.Items(i).SubItems.Add(DisplayValue)
            Next i

        Catch ex As Exception
            [Error].ErrorHandler.ShowDialog()
        End Try


        ' Policy editors stay off until a password field is selected again.
        txtMinimumChars.Enabled = False
        txtMaximumChars.Enabled = False
        cboPolicyType.Enabled = False
        butAdvanced.Enabled = False
        butDynamicPassword.Enabled = False
        If ReselectAfterRefresh = True Then
            If ReselectIndex <> -1 Then
                ' Reselecting fires lstCreated_SelectedIndexChanged, which reloads the field
                ' editors.
                lstCreated.Items(ReselectIndex).Selected = True
            End If
        End If

        ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Rebuilds lstPasswordFields with name, minimum, maximum and policy for each password field of
    ''' the template.
    ''' </summary>
    Private Sub RefreshPasswordFields()
        Dim i As Integer
        Dim DisplayText As String
        Dim Index As Integer
        Dim LVItemCollection As ListView.ListViewItemCollection

        Try
            lstPasswordFields.Items.Clear()

            ' With no password fields the loop is skipped; cboPolicyType and butDynamicPassword
            ' are left as they were here.
            If DataStorage.Fields.CountPasswordFields(TemplateGUID) = 0 Then
                txtMinimumChars.Enabled = False
                txtMaximumChars.Enabled = False
                butApplyPolicy.Enabled = False
                butAdvanced.Enabled = False
                Exit Sub
            End If
            For i = 0 To DataStorage.Fields.CountPasswordFields(TemplateGUID) - 1
                LVItemCollection = lstPasswordFields.Items
                LVItemCollection.Add(DataStorage.Fields.GetPasswordFieldName(TemplateGUID, i, CStr(cboLanguage.SelectedValue)))
                LVItemCollection.Item(i).SubItems.Add(CStr(DataStorage.Fields.GetMinimumNumberOfCharacters(TemplateGUID, i)))
                LVItemCollection.Item(i).SubItems.Add(CStr(DataStorage.Fields.GetMaximumNumberOfCharacters(TemplateGUID, i)))
                Index = CInt(DataStorage.Fields.GetPolicyType(TemplateGUID, i))
                ' The policy text is the cboPolicyType item at the policy's numeric value, which
                ' depends on the combo order following PolicyType.
                DisplayText = CStr(cboPolicyType.Items(Index))
                LVItemCollection.Item(i).SubItems.Add(DisplayText)
                LVItemCollection = Nothing
            Next i
        Catch ex As Exception
            [Error].ErrorHandler.ShowDialog()
        End Try

    End Sub


#End Region

End Class
