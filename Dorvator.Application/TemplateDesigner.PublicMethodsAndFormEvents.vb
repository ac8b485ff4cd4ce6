' Runs a five-tab wizard form that builds or edits a template held in a PasswordStorage object.
' NewTemplate or EditTemplate must be called first: each creates DataStorage, sets TemplateGUID
' and stores the icon lists, and then ResetControls fills every tab from storage. Edits on the
' name, icon and field tabs write straight into DataStorage under TemplateGUID, so every handler
' depends on that pair being set. Changing tabs re-runs the validation of earlier tabs before
' navigation is enabled, and the last tab refreshes the password preview from the same storage and
' proposes a file path. Resize and Move lay out all tabs arithmetically and record window settings
' through ClassOptions, which is saved when the form closes.
Option Explicit On 

Imports Dorvator.Data.Registry
Imports Dorvator.UI.Options
Imports Dorvator.UI.Style
Imports Dorvator.UI.Dialog.Register
Imports Dorvator.License
Imports Dorvator.Application.Information
Imports Dorvator.Globalization.Language.Resource
Imports Dorvator.Error
Imports Dorvator.Data.Options.FileOptions
Imports Dorvator.Data.DataStorage
Imports Dorvator.Utilities.Calendar
Imports Dorvator.Utilities.Digits
Imports AesLib
Imports System.ComponentModel
Imports System.Xml
Imports System.Text

Partial Public Class TemplateDesigner
    Inherits System.Windows.Forms.Form

#Region "Public Methods"

    ''' <summary>
    ''' Starts a blank template: a new PasswordStorage gets one template row, and the GUID of that
    ''' row becomes TemplateGUID for every later storage call. If creation throws, the error dialog
    ''' is shown and the method still goes on to store the icon lists and reset the controls.
    ''' </summary>
    Public Sub NewTemplate( _
        ByRef largeIconList As System.Windows.Forms.ImageList, _
        ByRef smallIconList As System.Windows.Forms.ImageList, _
        ByVal iconDescription As Collection, _
        ByVal TemplateFolder As String)

        ' Kept for the last tab, which builds the default save path from this folder.
        PasswordTemplateFolder = TemplateFolder

        ' create new project in storage
        Try
            DataStorage = New PasswordStorage
            TemplateGUID = DataStorage.AddTemplateRow
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try

        ' Assigned before ResetControls so the lists are in place when the tabs are refilled.
        m_largeIconList = largeIconList
        m_smallIconList = smallIconList
        m_iconDescription = iconDescription

        ResetControls()

    End Sub

    ''' <summary>
    ''' Opens an existing template file for editing. If loading fails, the form is closed and the
    ''' method returns before any control is touched. The loaded template is then re-keyed under a
    ''' fresh GUID and so are its fields, so that a template saved under a new file name never
    ''' shares GUIDs with its source.
    ''' </summary>
    Public Sub EditTemplate( _
        ByRef largeIconList As System.Windows.Forms.ImageList, _
        ByRef smallIconList As System.Windows.Forms.ImageList, _
        ByVal iconDescription As Collection, _
        ByVal TemplateFolder As String, _
        ByVal FileName As String)

        PasswordTemplateFolder = TemplateFolder

        ' load project 
        Try
            DataStorage = New PasswordStorage(FileName)
            ' existing file
        Catch ex As Exception
            ErrorHandler.ShowDialog()
            Me.Close()
            Exit Sub
        End Try

        ' generate random GUID for templates
        TemplateGUID = System.Guid.NewGuid

        ' give fields in template new GUIDs
        ' do this incase we are Editing a template and then Saving As to a NEW template, this eliminates possible duplicate GUID
        Dim tmpNode As XmlNode
        Dim fieldNodes As XmlNodeList
        Try
            ' The first template row must be re-keyed before AllFields is queried, because that
            ' query is made with the new TemplateGUID; in the other order the lookup would use a
            ' GUID that is not yet in storage.
            DataStorage.TemplateGUIDbyIndex(0) = TemplateGUID
            fieldNodes = DataStorage.Fields.AllFields(TemplateGUID)
            For Each tmpNode In fieldNodes
                ' Each field node needs a GUID attribute: GetNamedItem returns Nothing when the
                ' attribute is absent, and the resulting exception lands in the Catch below.
                tmpNode.Attributes.GetNamedItem("GUID").Value = System.Guid.NewGuid.ToString
            Next
        Catch ex As Exception
            ErrorHandler.ShowDialog()
            Me.Close()
        End Try

        'set FileTextBox value
        txtFile.Text = FileName

        ' continue on
        m_largeIconList = largeIconList
        ' Same assignments as in NewTemplate, made before ResetControls refills the tabs.
        m_smallIconList = smallIconList
        m_iconDescription = iconDescription

        ResetControls()

    End Sub

    ''' <summary>
    ''' Refreshes every tab from DataStorage for the current TemplateGUID. The storage reads share
    ''' one Try, so a failure in one of them skips the rest of those reads, but the policy reset and
    ''' the macro lookup below still run.
    ''' </summary>
    Private Sub ResetControls()

        Me.SuspendLayout()


        ' update NameTextBox
        Try
            ' Name and description are read under the empty language key.
            txtName.Text = DataStorage.TemplateName("", TemplateGUID)
            txtDesc.Text = DataStorage.TemplateDescription("", TemplateGUID)

            ' update iconListView
            RefreshIconList()

            ' update lstCreated
            RefreshFieldList(False)

            ' update lstPasswordFields
            RefreshPasswordFields()

        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try


        ' update cboPolicyType
        cboPolicyType.SelectedIndex = 0

        ' update PasswordPolicyGroupBox
        txtMinimumChars.Text = ""
        txtMaximumChars.Text = ""
        ' The policy inputs and the field buttons all start disabled, and the policy type is back
        ' at its first entry.
        txtMinimumChars.Enabled = False
        txtMaximumChars.Enabled = False
        cboPolicyType.Enabled = False
        butAdvanced.Enabled = False
        butDynamicPassword.Enabled = False
        butApply.Enabled = False
        butRemove.Enabled = False

        ' update ShortcutMacroTextBox
        Try
            ' A missing macro is not treated as an error: the exception is cleared and the box is
            ' left empty.
            txtLinkMacro.Text = DataStorage.ShortcutMacro(TemplateGUID)
        Catch ex As Exception
            Err.Clear()
            txtLinkMacro.Text = ""
        End Try

        ' Passing False resumes layout without forcing an immediate layout pass; the explicit
        ' sizes set by Resize are not affected.
        Me.ResumeLayout(False)

    End Sub


    ''' <summary>
    ''' Writes raw XML into the storage already created by NewTemplate or EditTemplate. As the
    ''' comment below says, a partial write is accepted: the error is shown and not rethrown.
    ''' </summary>
    Public Sub EditTemplate(ByVal templateXML As String)
        'sometimes Xml Cnannot be added all at once, therefore Save and don't worry about the error.
        'when called, this function just takes the string supplied and writes as much as it can to the database
        Try
            DataStorage.XML = templateXML
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try

    End Sub

    ''' <summary>
    ''' Returns isFormComplete exactly as it is stored.
    ''' </summary>
    Public ReadOnly Property IsComplete() As Boolean
        Get
            Return isFormComplete
        End Get
    End Property

    Public Property IconIndex() As Object

        Get
            IconIndex = 1
        End Get
        Set(ByVal Value As Object)

        End Set
    End Property

#End Region

#Region "Form Event Handlers"

    ''' <summary>
    ''' Lays out every control on all five tabs from the current form size. Each derived size is
    ''' clamped to a minimum so that shrinking the form never gives negative widths or heights.
    ''' Because every tab page sits inside TabControl, the tabs are sized from the same tmpW and
    ''' tmpH.
    ''' </summary>
    Private Sub TemplateDesigner_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Dim minWidth As Integer
        Dim i As Integer

        Me.SuspendLayout()

        ' resize title ribbon
        Me.panTitle.Width = Me.Width - Me.lblTitlePadding.Width - Me.pbLeft.Width - 8
        Me.lblTitle.Width = Me.panTitle.Width
        Me.lblTitlePadding.Left = Me.panTitle.Left + Me.panTitle.Width

        ' resize tabControl
        i = Me.Height - Me.pbButtonRow.Height - Me.panTitle.Height - 72
        ' Tab height is the form height minus the button row, the title and a 72 px margin. For
        ' example, with height 600, button row 40 and title 60, the height is 428; below 48 it is
        ' held at 48.
        If i < 48 Then i = 48
        Me.TabControl.Height = i

        i = Me.Width - 24
        If i < 8 Then i = 8
        Me.TabControl.Width = i

        ' on TabControl_Page1: name and description
        ' resize labels and textboxes
        i = Me.TabControl.Width - Me.cboLanguage.Width - Me.lblLanguage.Width + 8
        ' The language label and combo are right-aligned in the tab, and lblFill stretches up to
        ' them. The clamp keeps the label at least 8 px to the right of lblFill.Left.
        If i < Me.lblFill.Left + 8 Then i = Me.lblFill.Left + 8

        Me.lblLanguage.Left = i
        Me.cboLanguage.Left = Me.lblLanguage.Left + Me.lblLanguage.Width

        Me.lblFill.Width = i - Me.lblFill.Left

        Dim tmpW As Integer
        ' tmpW and tmpH are the common content width and height used by every tab, each with a
        ' floor of 32.
        tmpW = Me.TabControl.Width - Me.pbNameDesc.Width - 24
        If tmpW < 32 Then tmpW = 32

        Dim tmpH As Integer
        tmpH = Me.TabControl.Height - 24
        If tmpH < 32 Then tmpH = 32

        ' tab control doesnt effect slide Form
        minWidth = Me.butCancel.Width + Me.butPrev.Width + Me.butNext.Width + Me.butFinished.Width + 48
        If Me.Width > minWidth Then
            Me.butFinished.Left = Me.Width - Me.butFinished.Width - 16
        Else
            Me.butFinished.Left = minWidth - Me.butFinished.Width - 16
        End If

        Me.butNext.Left = Me.butFinished.Left - Me.butNext.Width - 8
        Me.butPrev.Left = Me.butNext.Left - Me.butPrev.Width - 8
        Me.butCancel.Left = 8

        Me.pbButtonRow.Width = Me.Width
        ' The button row is anchored 56 px above the bottom edge of the form, and all four buttons
        ' sit 8 px inside it.
        Me.pbButtonRow.Top = Me.Height - Me.pbButtonRow.Height - 56
        Me.butFinished.Top = Me.pbButtonRow.Top + 8
        Me.butNext.Top = Me.butFinished.Top
        Me.butPrev.Top = Me.butFinished.Top
        Me.butCancel.Top = Me.butFinished.Top

        ' ------------------------------------------------------------------------------------------------------------------------------------------------
        ' ------------------------------------------------------------------------------------------------------------------------------------------------
        ' resize all controls depending on tabcontol dimensions
        ' ------------------------------------------------------------------------------------------------------------------------------------------------
        ' ------------------------------------------------------------------------------------------------------------------------------------------------
        ' ... on all tabs
        ' because everything is parented off the tab control
        ' PAGE 1 : Name & Desc

        ' controls in pbNameDesc
        Me.pbNameDesc.Height = Me.TabControl.Height - 24
        ' lblName & txtName control
        ' lblDesc & txtDesc control
        i = tmpH - Me.txtDesc.Top - Me.butApplyNameDesc.Height - 32
        ' The description box takes the remaining height, with a floor of 16, and the tab's button
        ' row is placed directly under it.
        If i < 16 Then i = 16
        Me.txtDesc.Height = i
        ' pbTab1ButtonRow & butApplyNameDesc
        Me.pbTab1ButtonRow.Top = Me.txtDesc.Top + i + 8
        Me.pbTab1ButtonRow.Width = tmpW + 16

        Me.butApplyNameDesc.Top = Me.pbTab1ButtonRow.Top + 4
        ' set common controls
        Me.lblName.Width = tmpW
        Me.txtName.Width = tmpW
        Me.lblDesc.Width = tmpW
        Me.txtDesc.Width = tmpW


        ' PAGE 2: Icon Select
        ' controls in pbSelectIcon
        Me.pbSelectIcon.Height = Me.pbNameDesc.Height
        ' lblIcons label
        ' lstIcons control
        Me.lblIcons.Width = tmpW
        Me.lstIcons.Width = tmpW
        ' The icon list fills the height left below its top, with a floor of 16, and the radio
        ' buttons sit just below it.
        i = tmpH - Me.lstIcons.Top - 24
        If i < 16 Then
            i = 16
        End If
        Me.lstIcons.Height = i

        ' rdoLargeIcons
        ' rdoSmallIcons
        Me.rdoLargeIcons.Top = Me.lstIcons.Top + Me.lstIcons.Height
        Me.rdoSmallIcons.Top = Me.rdoLargeIcons.Top
        ' The small-icon radio is right-aligned under the list but never moves further left than
        ' lstIcons.Left + rdoLargeIcons.Width + 8, so the large-icon radio still fits to its left.
        i = Me.lstIcons.Left + Me.lstIcons.Width - Me.rdoSmallIcons.Width + 8
        If i < Me.lstIcons.Left + Me.rdoLargeIcons.Width + 8 Then i = Me.lstIcons.Left + Me.rdoLargeIcons.Width + 8
        Me.rdoSmallIcons.Left = i
        Me.rdoLargeIcons.Left = Me.rdoSmallIcons.Left - Me.rdoLargeIcons.Width - 8


        ' PAGE 3: Add Field
        ' controls in pbFields
        Me.pbFields.Height = Me.pbNameDesc.Height
        ' lstCreated control
        i = tmpH - Me.lstCreated.Top - Me.butRemove.Height - 32
        If i < 32 Then i = 32
        Me.lstCreated.Height = i
        Me.lstCreated.Width = tmpW
        ' pbTab3ButtonRow
        Me.pbTab3ButtonRow.Top = Me.lstCreated.Top + i + 8
        ' change column headers widths
        i = Me.lstCreated.Width - Me.lstCreated.Columns(ListCreatedColumn.IsPassword).Width
        If i < 24 Then i = 24
        With lstCreated.Columns
            .Item(ListCreatedColumn.Name).Width = i / 3
            .Item(ListCreatedColumn.Description).Width = i / 3 * 2
        End With
        Me.pbTab3ButtonRow.Width = tmpW + 16
        ' butRemove
        ' butAdd
        ' butApply
        ' butClear
        Me.butRemove.Top = Me.pbTab3ButtonRow.Top + 4
        Me.butAdd.Top = Me.butRemove.Top
        Me.butApply.Top = Me.butRemove.Top
        Me.butClear.Top = Me.butRemove.Top

        ' set common controls
        Me.lblFieldName.Width = tmpW
        Me.txtFieldName.Width = tmpW
        Me.lblFieldDescription.Width = tmpW
        Me.txtFieldDescription.Width = tmpW

        ' PAGE 4: Add Policies
        '       pbPolicies
        '       lblPasswordFields
        '       lstPasswordFields
        '       lblMinNumber
        '       lblMaxNumber
        '       txtMinimumChars
        '       txtMaximumChars
        '       lblPolicyType
        '       butAdvanced
        '       butApplyPolicy
        '       pbTab4ButtonRow


        Me.pbPolicies.Height = Me.pbNameDesc.Height
        ' The password field list gets whatever height is left after the stacked labels, the
        ' policy combo, the buttons and the button row, with a floor of 32.
        i = tmpH - Me.lblPasswordFields.Height - Me.lblMinNumber.Height - Me.lblMaxNumber.Height - Me.lblPolicyType.Height - _
            Me.cboPolicyType.Height - Me.butAdvanced.Height - Me.pbTab4ButtonRow.Height - 32
        If i < 32 Then i = 32
        Me.lstPasswordFields.Height = i
        Me.lblPasswordFields.Width = tmpW
        Me.lstPasswordFields.Width = tmpW
        With Me.lstPasswordFields.Columns
            ' Columns are split in sixths, and the policy column takes what is left. For example,
            ' with tmpW 600: Name 200, Minimum 100, Maximum 100, PolicyType 600 - 400 = 200.
            .Item(ListPasswordFieldsColumn.Name).Width = tmpW / 6 * 2
            .Item(ListPasswordFieldsColumn.MinimumNumberOfCharacters).Width = tmpW / 6
            .Item(ListPasswordFieldsColumn.MaximumNumberOfCharacters).Width = tmpW / 6
            .Item(ListPasswordFieldsColumn.PolicyType).Width = tmpW - ((tmpW / 6) * 4)
        End With
        ' The minimum, maximum and policy rows are stacked in order below the list, each 8 px
        ' under the previous one.
        Me.lblMinNumber.Top = Me.lstPasswordFields.Top + i + 8
        Me.txtMinimumChars.Top = Me.lblMinNumber.Top
        Me.lblMaxNumber.Top = Me.lblMinNumber.Top + Me.lblMinNumber.Height + 8
        Me.txtMaximumChars.Top = Me.lblMaxNumber.Top
        Me.lblPolicyType.Top = Me.lblMaxNumber.Top + Me.lblMaxNumber.Height + 8
        Me.cboPolicyType.Top = Me.lblPolicyType.Top + Me.lblPolicyType.Height
        Me.pbTab4ButtonRow.Width = tmpW + 16
        Me.pbTab4ButtonRow.Top = Me.cboPolicyType.Top + Me.cboPolicyType.Height + 8
        Me.butApplyPolicy.Top = Me.pbTab4ButtonRow.Top + 4
        Me.butAdvanced.Top = Me.butApplyPolicy.Top
        Me.butDynamicPassword.Top = Me.butApplyPolicy.Top

        ' set common controls
        Me.lblPolicyType.Width = tmpW
        Me.cboPolicyType.Width = tmpW


        ' PAGE 5: Save Data
        '       pbSave
        '       PasswordControl(placed abover all controls on tab5)
        '       lblFilename
        '       txtFile
        '       lblLinkMacro
        '       txtLinkMacro
        '       butSaveAs
        '       butTest
        '       pbTab5ButtonRow

        Me.pbSave.Height = Me.pbNameDesc.Height

        ' resize controls permently on page 5
        Me.lblFilename.Width = tmpW
        Me.txtFile.Width = tmpW

        Me.lblLinkMacro.Width = tmpW
        Me.txtLinkMacro.Width = tmpW
        ' The save tab's button row copies its top and width from the policy tab, so both rows
        ' line up.
        Me.pbTab5ButtonRow.Top = Me.pbTab4ButtonRow.Top
        Me.pbTab5ButtonRow.Width = Me.pbTab4ButtonRow.Width
        Me.PasswordControlDesigner.Width = tmpW
        ' resize controls vertically on page 5
        i = tmpH - Me.pbTab5ButtonRow.Height - Me.lblFilename.Height - Me.txtFile.Height - Me.lblLinkMacro.Height - _
            Me.txtLinkMacro.Height - Me.PasswordControlDesigner.Top - 32
        ' The password preview gets the height left after the button row and the two label/textbox
        ' pairs, but never less than 80; the macro pair and then the file pair are stacked below
        ' it.
        If i < 80 Then i = 80
        Me.PasswordControlDesigner.Height = i

        Me.lblLinkMacro.Top = Me.PasswordControlDesigner.Top + Me.PasswordControlDesigner.Height + 8
        Me.txtLinkMacro.Top = Me.lblLinkMacro.Top + Me.lblLinkMacro.Height

        Me.lblFilename.Top = Me.txtLinkMacro.Top + Me.txtLinkMacro.Height + 8
        Me.txtFile.Top = Me.lblFilename.Top + Me.lblFilename.Height
        Me.butSaveAs.Top = Me.pbTab5ButtonRow.Top + 4
        Me.butTest.Top = Me.butSaveAs.Top

        ' SAVE FORM DIMENSIONS
        If Not ClassOptions Is Nothing Then
            ' Width and height are recorded only in the Normal state, so a maximized or minimized
            ' size never replaces the restore size, while WindowState itself is recorded every
            ' time.
            If Me.WindowState = FormWindowState.Normal Then
                ClassOptions.SetOption("Width", Me.Width)
                ClassOptions.SetOption("Height", Me.Height)
            End If
            ClassOptions.SetOption("WindowState", Me.WindowState)
        End If

        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Like Resize, this records the position only while the window is in the Normal state.
    ''' </summary>
    Private Sub TemplateDesigner_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

        ' SAVE FORM DIMENSIONS
        If Not ClassOptions Is Nothing Then
            If Me.WindowState = FormWindowState.Normal Then
                Try
                    ClassOptions.SetOption("Left", Me.Left)
                    ClassOptions.SetOption("Top", Me.Top)
                Catch ex As Exception
                    ErrorHandler.ShowDialog()
                End Try
            End If
        End If

    End Sub


    ''' <summary>
    ''' Selects the first policy type when the form loads; ResetControls applies the same default.
    ''' </summary>
    Private Sub TemplateDesigner_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Me.SuspendLayout()

        '------------------------------------------
        '------------------------------------------
        ' TAB 4:Add Password Policies
        '------------------------------------------
        '------------------------------------------
        Me.cboPolicyType.SelectedIndex = 0

        Me.ResumeLayout(False)

    End Sub


    ''' <summary>
    ''' There is no bounds check here; SelectedIndexChanged disables Prev on the first tab.
    ''' </summary>
    Private Sub butPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrev.Click

        Me.TabControl.SelectedIndex = Me.TabControl.SelectedIndex - 1

    End Sub

    Private Sub butNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNext.Click

        ' There is no bounds check here either; SelectedIndexChanged disables Next on the last
        ' tab.
        Me.TabControl.SelectedIndex = Me.TabControl.SelectedIndex + 1

    End Sub

    ''' <summary>
    ''' Each case re-runs the validation of earlier tabs for the tab being entered. When a Validate
    ''' call returns False, the Prev and Next states are left as they were. The Finished state is
    ''' then recalculated for every tab.
    ''' </summary>
    Private Sub TabControl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl.SelectedIndexChanged

        Select Case Me.TabControl.SelectedIndex
            Case 0
                Me.butPrev.Enabled = False
                Me.butNext.Enabled = True
                Me.txtName.Focus()
            Case 1
                If Me.ValidateNameTab Then
                    Me.butPrev.Enabled = True
                    Me.butNext.Enabled = True
                    Me.lstIcons.Focus()
                End If
            Case 2
                If Me.ValidateNameTab Then
                    Me.butPrev.Enabled = True
                    Me.butNext.Enabled = True
                    Me.lstIcons.Focus()
                End If

            Case 3
                If Me.ValidateNameTab Then  ' Name/Desc
                    If Me.ValidateFieldsTab Then
                        Me.butPrev.Enabled = True
                        Me.butNext.Enabled = True
                    End If

                End If
            Case 4
                If Me.ValidateNameTab Then  ' Name/Desc
                    If Me.ValidateFieldsTab Then  'Fields created
                        Me.butPrev.Enabled = True
                        Me.butNext.Enabled = False

                        ' refresh data in passwordcontrol
                        Me.PasswordControlDesigner.RefreshData(Me.AppInfo, Me.DataStorage, TemplateGUID, True, Nothing)

                        ' The proposed path is folder + "\" + template name + ".pmt"; for example,
                        ' folder Templates and name Mail give Templates\Mail.pmt. A path the user
                        ' has already entered is kept.
                        If Me.txtFile.Text = "" Then
                            ' choose default location
                            Me.txtFile.Text = Me.PasswordTemplateFolder & "\" & Me.DataStorage.TemplateName("", TemplateGUID) & ".pmt"
                        End If


                    End If
                End If
        End Select

        ' Finished is enabled only when there is a name and at least one created field. And
        ' evaluates both sides.
        If Me.txtName.Text <> "" And Me.lstCreated.Items.Count > 0 Then
            Me.butFinished.Enabled = True
        Else
            Me.butFinished.Enabled = False
        End If


        ' set Icon window option
        If Not ClassOptions Is Nothing Then
            ClassOptions.SetOption("ListIconSelected", Me.WindowState)
        End If

    End Sub

    ''' <summary>
    ''' The options recorded by Resize, Move, the tab change and the icon view handlers are written
    ''' out here.
    ''' </summary>
    Private Sub TemplateDesigner_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

        'save options
        ClassOptions.Save()
        '-------------
    End Sub

#End Region

#Region "Tab1_Name_Desc Controls Event Handlers"

    ''' <summary>
    ''' Loads the name and description stored for the chosen language and refreshes the field list.
    ''' It does nothing when no entry is selected or while HasInitialized is False; Or evaluates
    ''' both tests.
    ''' </summary>
    Private Sub cboLanguage_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLanguage.SelectionChangeCommitted


        ' exit if nothing selected
        If Me.cboLanguage.SelectedIndex = -1 Or Me.HasInitialized = False Then Return

        ' Set Name and Desc fields in TextBoxes

        Me.txtName.Text = DataStorage.TemplateName(Me.cboLanguage.SelectedValue, TemplateGUID)
        Me.txtDesc.Text = DataStorage.TemplateDescription(Me.cboLanguage.SelectedValue, TemplateGUID)

        'refresh lstCreated
        RefreshFieldList(True)

    End Sub

    ''' <summary>
    ''' Any edit to the name or description re-enables Apply until the text is stored.
    ''' </summary>
    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        Me.butApplyNameDesc.Enabled = True
    End Sub

    Private Sub txtDesc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc.TextChanged
        Me.butApplyNameDesc.Enabled = True
    End Sub

    ''' <summary>
    ''' Stores the name and description under the selected language key. An empty name is rejected
    ''' with an information dialog and nothing is written.
    ''' </summary>
    Private Sub butApplyNameDesc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butApplyNameDesc.Click

        Try

            ' Exit if no Name has been given
            If txtName.Text = "" Then
                Dim infoDlg As Dorvator.UI.Dialog.InformationDialog = New Dorvator.UI.Dialog.InformationDialog(Me.AppInfo, "TemplateDesigner.xml", "ShowMustGiveNameDialog", Res.GetString("MustGiveName"))
                infoDlg.DisplayDialog()
                infoDlg = Nothing
                Exit Sub
            End If

            ' if other langs create with no name and description add them before overwritten
            If Me.cboLanguage.SelectedValue <> "" And DataStorage.TemplateName("", TemplateGUID) = "" Then
                DataStorage.TemplateName("", TemplateGUID) = txtName.Text
                DataStorage.TemplateDescription("", TemplateGUID) = txtDesc.Text
            End If

            DataStorage.TemplateName(Me.cboLanguage.SelectedValue, TemplateGUID) = txtName.Text
            DataStorage.TemplateDescription(Me.cboLanguage.SelectedValue, TemplateGUID) = txtDesc.Text

            ' Apply stays disabled until the next text change.
            Me.butApplyNameDesc.Enabled = False

        Catch ex As Exception
            ErrorHandler.ShowDialog(Err())
        End Try


    End Sub

#End Region

#Region "Tab2_SelectIcon Controls Event Handlers"


    ''' <summary>
    ''' Stores the chosen image index as Icon1 of the template; with no selection, nothing changes.
    ''' </summary>
    Private Sub lstIcons_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstIcons.SelectedIndexChanged

        If Me.lstIcons.SelectedItems.Count = 0 Then Exit Sub

        Dim tmpIconIndex As Integer = Me.lstIcons.SelectedItems.Item(0).ImageIndex
        Me.DataStorage.Icon1(TemplateGUID) = tmpIconIndex

        ' select corresponsing icon from other ILD
        Select Case tmpIconIndex
            Case 2
                Me.DataStorage.Icon2(TemplateGUID) = 3
            Case 13
                Me.DataStorage.Icon2(TemplateGUID) = 14
            Case Else
                Me.DataStorage.Icon2(TemplateGUID) = tmpIconIndex

        End Select


    End Sub

    ''' <summary>
    ''' The view mode is stored as its View enum value, and focus goes back to the list.
    ''' </summary>
    Private Sub rdoLargeIcons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLargeIcons.CheckedChanged

        Me.lstIcons.View = System.Windows.Forms.View.LargeIcon

        ' restore focus to list ctrl
        Me.lstIcons.Focus()

        ' record viewmode
        If Not ClassOptions Is Nothing Then
            ClassOptions.SetOption("ListIconsViewMode", Me.lstIcons.View)
        End If

    End Sub

    Private Sub rdoSmallIcons_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSmallIcons.CheckedChanged

        Me.lstIcons.View = View.SmallIcon

        ' restore focus to list ctrl
        Me.lstIcons.Focus()

        ' record viewmode
        If Not ClassOptions Is Nothing Then
            ClassOptions.SetOption("ListIconsViewMode", Me.lstIcons.View)
        End If

    End Sub

    ''' <summary>
    ''' A double-click advances one tab, like Next, and triggers the same validation in
    ''' SelectedIndexChanged.
    ''' </summary>
    Private Sub lstIcons_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstIcons.DoubleClick

        ' doubleclicking on an Icon from the List increases tabindex by 1
        Me.TabControl.SelectedIndex = Me.TabControl.SelectedIndex + 1

    End Sub

#End Region

#Region "Tab3_Create Controls Event Handlers"


    ''' <summary>
    ''' Adds a field of the chosen type to the template under the current language. An empty name is
    ''' rejected with a dialog, and focus returns to the name box.
    ''' </summary>
    Private Sub butAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAdd.Click

        If Me.txtFieldName.Text = "" Then
            Me.InfoDialog = New Dorvator.UI.Dialog.InformationDialog(Me.AppInfo, "TemplateDesigner.xml", "ShowMustGiveFieldNameDialog", Res.GetString("MustGiveFieldName"))
            Me.InfoDialog.DisplayDialog()
            Me.InfoDialog = Nothing
            Me.txtFieldName.Focus()
            Exit Sub
        End If
        '-----------------------------------------------------

        'Set Field Data for Storage Object from Form Data

        Dim tmpFieldType As PasswordStorage.FieldType
        ' New fields start with length limits 0 to 100 and policy 0; the policy tab edits them
        ' later.
        Dim tmpMinLen As Integer = 0
        Dim tmpMaxLen As Integer = 100
        Dim tmpPolicy As PasswordStorage.Field.PolicyType = 0

        ' get selected value for tmpFieldType
        ' if you choose to reverse order, make sure that you reverse order of PasswordStorage.FieldType ENumerator and the
        ' validation Function(IsExisitingPasswordComplex())
        Select Case Me.cboFieldType.SelectedIndex
            ' Maps the combo position to the storage field type. If no case matches, tmpFieldType
            ' keeps its default value.
            Case ComboboxFieldTypes.PasswordField
                tmpFieldType = PasswordStorage.FieldType.Password
            Case ComboboxFieldTypes.TextField
                tmpFieldType = PasswordStorage.FieldType.TextBox
            Case ComboboxFieldTypes.DateField
                tmpFieldType = PasswordStorage.FieldType.DateField
            Case ComboboxFieldTypes.Checkbox
                tmpFieldType = PasswordStorage.FieldType.Checkbox
        End Select

        ' Store data in storage object
        Try
            Dim tmpGUID As System.Guid ' just in case we want a handle on new Field by GUID in future

            ' create new nodes
            tmpGUID = DataStorage.Fields.AddRow(TemplateGUID, _
                                                  Me.txtFieldName.Text, Me.txtFieldDescription.Text, _
                                                  tmpFieldType, _
                                                  tmpMinLen, tmpMaxLen, tmpPolicy, Me.cboLanguage.SelectedValue)

            ' set default position, offset by the number of fields already in the list
            DataStorage.Fields.SetFieldLeftPos(tmpGUID, 16 + 40 * Me.lstCreated.Items.Count)
            ' The count is read before the list is refreshed, so it is the number of fields before
            ' this one. Top comes out one less than left: with two fields already listed, left is
            ' 96 and top is 95, so each new field lands 40 px further along the diagonal.
            DataStorage.Fields.SetFieldTopPos(tmpGUID, 16 + 40 * Me.lstCreated.Items.Count - 1)
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try

        ' clear fields after adding field
        Me.txtFieldName.Text = ""
        Me.txtFieldDescription.Text = ""
        ' The type combo resets to a text field for the next entry.
        Me.cboFieldType.SelectedIndex = ComboboxFieldTypes.TextField

        Me.txtFieldName.Focus()

        ' Both lists are refreshed even when AddRow threw, so they show what storage actually
        ' holds.
        RefreshFieldList(False)

        ' Update lstPasswordFields
        RefreshPasswordFields()

        ' disable buttons
        Me.butApply.Enabled = False
        ' Apply and Remove stay disabled until something enables them again.
        Me.butRemove.Enabled = False

    End Sub

#End Region


End Class
