Imports System.Globalization
Imports Dorvator.UI.Style
Imports Dorvator.Data.Registry
Imports Dorvator.UI.Dialog.Register
Imports Dorvator.Globalization.Language.Resource
Imports Dorvator.Error.ErrorHandler
Imports Dorvator.UI.Dialog.AboutDialog
Imports Dorvator.UI.Dialog.InformationDialog
Imports Dorvator.Data.Option
Imports Dorvator.UI.Dialog.QuestionDialog
Imports Dorvator.UI.Options
Imports Dorvator.UI
Imports Dorvator.License
Imports Dorvator.UI.Dialog.CalendarDialog
Imports AesLib
Imports Dorvator.Data.DataStorage
Imports Dorvator.UI.Dialog.BackupReminderDialog

Partial Public Class TemplateDesigner
    Inherits System.Windows.Forms.Form
    ' Holds information and preferences specific to this instance of the application
    ' Initalizes the resources for displaying this form in a specific language

#Region " Enumerations "
    ' Specifies the fields to fill in the combobox in a particular order
    Private Enum ComboboxFieldTypes
        TextField = 0
        PasswordField = 1
        DateField = 2 ' A date field
        Checkbox = 3 ' A checkbox (yes / no)
    End Enum

    ' Specifies the columns in the Password Fields list items control
    Private Enum ListPasswordFieldsColumn
        Name = 0 ' The name of the template
        MinimumNumberOfCharacters = 1 ' The minimum number of characters this field must be
        MaximumNumberOfCharacters = 2 ' The maximum number of characters this field can be
        PolicyType = 3 ' The type of policy
    End Enum

    ' Specifies the columns in the Created fields list items control
    Private Enum ListCreatedColumn
        Name = 0 ' The name of the template
        Description = 1 ' A description that clarifies the field
        IsPassword = 2 ' Whether the field holds highly sensitive information
    End Enum

#End Region
#Region " Methods "
    ''' <summary>
    ''' Validates the minimum and maximum characters
    ''' </summary>
    ''' <returns>Whether the values were validated correctly</returns>
    Private Function ValidateMinMaxCharacters() As Boolean
        ' If the minimum number of characters is not specified, ask the user to specify a value
        If txtMinimumChars.Text = "" Then
            ' A failure while showing the warning is reported, but the function still returns
            ' False, so the result never depends on the dialog.
            Try
                EnterValueDialog = New Dorvator.UI.Dialog.InformationDialog(AppInfo, "TemplateDesigner.xml", _
                                                                                "ShowMustEnterValueDialog", _
                                                                                Res.GetString("EnterValue"))
                EnterValueDialog.DisplayDialog()
                EnterValueDialog = Nothing
            Catch exc As Exception
                Dorvator.Error.ErrorHandler.ShowDialog(Err)
            End Try
            txtMinimumChars.Focus()
            Return False
            ' If the maximum number of characters is not specified, ask the user to specify a value
        ElseIf txtMaximumChars.Text = "" Then
            Try
                EnterValueDialog = New Dorvator.UI.Dialog.InformationDialog(AppInfo, "TemplateDesigner.xml", _
                                                                                "ShowMustEnterValueDialog", _
                                                                                Res.GetString("EnterValue"))
                EnterValueDialog.DisplayDialog()
                EnterValueDialog = Nothing
            Catch exc As Exception
                Dorvator.Error.ErrorHandler.ShowDialog(Err)
            End Try
            txtMaximumChars.Focus()
            Return False
            '  Ensure that the maximum number of characters is greater than or equal to the minimum number
        ElseIf CInt(txtMaximumChars.Text) < CInt(txtMinimumChars.Text) Then
            Try
                MaxCharacterDialog = New Dorvator.UI.Dialog.InformationDialog(AppInfo, "TemplateDesigner.xml", _
                                                                                "ShowMaxCharacterDialog", _
                                                                                Res.GetString("MaxCharacter"))
                MaxCharacterDialog.DisplayDialog()
                MaxCharacterDialog = Nothing
            Catch exc As Exception
                Dorvator.Error.ErrorHandler.ShowDialog(Err)
            End Try
            ' Focus goes to the minimum box because that is the value the user is asked to lower.
            txtMinimumChars.Focus()
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Stores the minimum and maximum number of characters for the selected Password field
    ''' </summary>
    Private Sub StoreMinMaxCharacters()
        Try ' Store this information into the DataStorage
            ' Needs a selected password field, since reading SelectedItems(0) with nothing
            ' selected throws and ends up in the error dialog. The item's index in
            ' lstPasswordFields is used as the field index within the template, so the list order
            ' must match the stored field order.
            DataStorage.Fields.SetMinimumNumberOfCharacters(TemplateGUID, _
                                    lstPasswordFields.SelectedItems(0).Index, _
                                    txtMinimumChars.Text)
            DataStorage.Fields.SetMaximumNumberOfCharacters(TemplateGUID, _
                                    lstPasswordFields.SelectedItems(0).Index, _
                                    txtMaximumChars.Text)
        Catch exc As Exception
            Dorvator.Error.ErrorHandler.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Populates the language list
    ''' </summary>
    Private Sub PopulateLanguageList()
        ' List that will hold the simple storage objects
        Dim SimpleStorageList As New ArrayList
        ' Populate the simple storage object
        With SimpleStorageList
            ' Store the cultures in an array
            Dim CultureList As CultureInfo() = CultureInfo.GetCultures(CultureTypes.AllCultures)
            ' Keeps track of the index in the sorted list
            Dim Index As Integer = 0
            ' Store the long and short names in these arrays
            Dim LongName(CultureList.Length - 2) As String
            Dim ShortName(CultureList.Length - 2) As String
            ' Store the short and long names in a specific order so that it will match up with the
            ' long name's order after sorting
            For J As Integer = 0 To (CultureList.Length - 1) Step 1
                If CultureList(J).Name <> "" Then
                    LongName.SetValue(CultureList(J).DisplayName, Index)
                    ShortName.SetValue(CultureList(J).Name, Index)
                    Index += 1
                End If
            Next J
            ' Sort the list
            Array.Sort(LongName, ShortName)
            ' Add the default language
            .Add(New Dorvator.Data.DataStorage.SimpleStorage(Res.GetString("Default"), ""))
            ' Add the long and short names to the simple storage object list
            For J As Integer = 0 To (LongName.Length - 1) Step 1
                ' Stores both the names in the simple storage class
                .Add(New Dorvator.Data.DataStorage.SimpleStorage(LongName(J), ShortName(J)))
            Next J
        End With
        ' Bind the data to the combo box
        Me.SuspendLayout()
        With cboLanguage
            ' Remove all current items and add the new ones
            .Items.Clear()
            .DataSource = SimpleStorageList
            ' These strings must match the public property names of SimpleStorage, because binding
            ' looks the members up by name.
            .DisplayMember = "LongName"
            .ValueMember = "ShortName"
        End With
        Me.ResumeLayout(False)
    End Sub

#End Region
#Region " Events "

    Private Sub butClear_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles butClear.Click
        ' ResumeLayout(False) below ends this block without forcing an immediate layout pass.
        Me.SuspendLayout()
        ' Clears all text regarding field information
        txtFieldName.Text = ""
        txtFieldDescription.Text = ""
        ' Deselect all items in the created items list
        If lstCreated.SelectedItems.Count = 1 Then
            lstCreated.SelectedItems.Item(0).Selected = False
        End If
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Saves the file under the specific filename
    ''' </summary>
    Private Sub butFinished_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) Handles butFinished.Click
        Try
            ' If the file already exists, warn the user
            If System.IO.File.Exists(txtFile.Text) Then
                Dim OverwriteFile As New Dorvator.UI.Dialog.QuestionDialog(AppInfo, "TemplateDesigner.xml", _
                        "ShowOverwriteFileDialog", _
                        Res.GetString("OverwriteFile").Replace("[filename]", txtFile.Text))
                ' If the user selects no, quit
                If OverwriteFile.DisplayDialog(Windows.Forms.DialogResult.Yes) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' Store the shortcut macro in the data storage class
            DataStorage.ShortcutMacro(TemplateGUID) = txtLinkMacro.Text
            ' Save the file
            DataStorage.Save(txtFile.Text)
        Catch exc As Exception
            ' After an error the dialog stays open so the user can change the file name and try
            ' again.
            MsgBox(Err.Description, MsgBoxStyle.Exclamation, Err.Source)
            Err.Clear()
            Exit Sub
        End Try
        ' The user is done adding fields, so close this dialog
        Me.Close()
    End Sub
#End Region
End Class
