' A Windows Forms dialog for editing the character policies and word list stored for one entry of
' a password storage object. The constructor takes the storage and an index, reads the minimum and
' maximum character counts for that entry, and sets up localized confirmation and information
' dialogs. It binds two combo boxes: one lists eight policy types, the other lists character
' positions from 1 to the maximum. It then calls RefreshPolicies and RefreshWords to fill the
' policy and word lists. The controls declared at the end are the form's designer controls.
Imports Dorvator.Globalization.Language
Imports System.IO
Imports Dorvator.UI.Dialog
Imports Dorvator.[Error]


Partial Public Class AdvancedPolicies
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Both are read from DataStorage in the constructor; the maximum decides how many position
    ''' entries cboChar gets.
    ''' </summary>
    Private MinimumNumberOfCharacters As Integer
    Private MaximumNumberOfCharacters As Integer
    Private OpenFileDialog As New OpenFileDialog


    ''' <summary>
    ''' This is the same object the caller passes in, so it is shared with the caller rather than
    ''' being a private copy.
    ''' </summary>
    Private DataStorage As Data.DataStorage.PasswordStorage


    ''' <summary>
    ''' Set from the constructor's Index and used together with TemplateGUID to look up the
    ''' character limits.
    ''' </summary>
    Private SelectedIndex As Integer ' Index of currently selected template
    Private oConsts As New Constants ' Contains all the constants
    Private Res As Resource ' Resource object for current language

    Private AppInfo As Information
    Private FileSystem As Data.File

    Private OverwriteCharacterPolicyDialog As QuestionDialog
    Private DeleteAllPoliciesDialog As QuestionDialog
    Private DeleteSelectedPoliciesDialog As QuestionDialog
    Private DeleteSelectedWordsDialog As QuestionDialog
    Private DeleteAllWordsDialog As QuestionDialog

    Private MaxWordLimitReachedDialog As InformationDialog

    Private ArrayListForCboChar As ArrayList
    Private ArrayListForCboPolicyType As ArrayList

    Private RemovedDuplicateCharactersDialog As InformationDialog
    Private WordTooShortDialog As InformationDialog
    Private WordExistsDialog As InformationDialog

    ''' <summary>
    ''' The constructor always takes the GUID of template 0, whatever SelectedIndex is.
    ''' </summary>
    Private TemplateGUID As Guid

    ''' <summary>
    ''' This value is inserted into the text of MaxWordLimitReachedDialog.
    ''' </summary>
    Const MaxWords As Integer = 640000
    Public ClassOptions As Data.Option.OptionHandler

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Setup order matters: resources and options come first, then the dialogs, the storage
    ''' lookups, the combo bindings, and finally the two list refreshes.
    ''' </summary>
    Public Sub New(ByRef ApplicationInfo As Information, ByRef DS As Data.DataStorage.PasswordStorage, ByVal Index As Integer)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' If any step throws, ErrorHandler.ShowDialog is called and the remaining steps are
        ' skipped, so later fields stay Nothing.
        Try


            AppInfo = ApplicationInfo
            FileSystem = New Data.File(AppInfo)

            ' Res supplies every localized string used below, including the dialog messages and
            ' the "Unspecified" entry.
            Res = New Resource(oConsts.RootNamespace, "AdvancedPoliciesCustom")

            GetOptions()

            ' Each dialog is built from the AdvancedPolicies.xml file name, a key of its own and a
            ' localized message from Res; the key strings are passed exactly as written.
            OverwriteCharacterPolicyDialog = New Dorvator.UI.Dialog.QuestionDialog(AppInfo, "AdvancedPolicies.xml", "ShowOverwriteCharacterPolicyDialog", Res.GetString("OverwriteCharacterPolicyDialog"))
            DeleteAllPoliciesDialog = New Dorvator.UI.Dialog.QuestionDialog(AppInfo, "AdvancedPolicies.xml", "ShowDeletaAllPoliciesDialog", Res.GetString("DeletaAllPoliciesDialog"))
            DeleteSelectedPoliciesDialog = New Dorvator.UI.Dialog.QuestionDialog(AppInfo, "AdvancedPolicies.xml", "ShowDeleteSelectedPoliciesDialog", Res.GetString("DeleteSelectedPoliciesDialog"))
            DeleteSelectedWordsDialog = New Dorvator.UI.Dialog.QuestionDialog(AppInfo, "AdvancedPolicies.xml", "ShowDeleteSelectedWordsDialog", Res.GetString("DeleteSelectedWordsDialog"))
            DeleteAllWordsDialog = New Dorvator.UI.Dialog.QuestionDialog(AppInfo, "AdvancedPolicies.xml", "ShowDeletaAllWordsDialog", Res.GetString("DeletaAllWordsDialog"))

            ' Split(MaxWords, ",") turns 640000 into the string "640000" and splits it on commas,
            ' giving the one-element array {"640000"} that InsertVariables receives as its values.
            MaxWordLimitReachedDialog = New Dorvator.UI.Dialog.InformationDialog(AppInfo, "AdvancedPolicies.xml", "ShowMaxWordLimitReachedDialog", Dorvator.Utilities.String.InsertVariables(Res.GetString("MaxWordLimitReachedDialog"), Split(MaxWords, ",")))
            RemovedDuplicateCharactersDialog = New Dorvator.UI.Dialog.InformationDialog(AppInfo, "AdvancedPolicies.xml", "ShowRemovedDuplicateCharactersDialog", Res.GetString("RemovedDuplicateCharactersDialog"))
            WordTooShortDialog = New Dorvator.UI.Dialog.InformationDialog(AppInfo, "AdvancedPolicies.xml", "ShowWordToShortDialog", Res.GetString("WordToShortDialog"))
            WordExistsDialog = New Dorvator.UI.Dialog.InformationDialog(AppInfo, "AdvancedPolicies.xml", "ShowWordExistsDialog", Res.GetString("WordExistsDialog"))

            DataStorage = DS
            TemplateGUID = DataStorage.TemplateGUIDbyIndex(0)
            SelectedIndex = Index

            ' Both limits are looked up with the same template GUID and SelectedIndex pair.
            MinimumNumberOfCharacters = DataStorage.Fields.GetMinimumNumberOfCharacters(TemplateGUID, SelectedIndex)
            MaximumNumberOfCharacters = DataStorage.Fields.GetMaximumNumberOfCharacters(TemplateGUID, SelectedIndex)

            ArrayListForCboPolicyType = New ArrayList
            With ArrayListForCboPolicyType
                Dim i As Integer
                ' The policy types are indices 0 to 7, and each index is stored as the item's
                ' value next to its type string.
                For i = 0 To 7
                    .Add(New Data.DataStorage.SimpleStorage(DataStorage.Fields.CharacterPolicyTypeString(i), i))
                Next
            End With
            ' The combo shows each item's LongName and returns its ShortName as the selected
            ' value.
            With cboPolicyType
                .DataSource = ArrayListForCboPolicyType
                .DisplayMember = "LongName"
                .ValueMember = "ShortName"
            End With

            ArrayListForCboChar = New ArrayList


            With ArrayListForCboChar

                ' The first entry holds -1, so a choice of no specific position can be told apart
                ' from real positions, which start at 1.
                .Add(New Data.DataStorage.SimpleStorage(Res.GetString("Unspecified"), -1))

                Dim i As Integer
                ' For example, a maximum of 3 gives the list Unspecified(-1), "1."(1), "2."(2),
                ' "3."(3); a maximum below 1 leaves only Unspecified.
                For i = 1 To MaximumNumberOfCharacters
                    ' Nothing as an Integer is 0, and i starts at 1, so this test is true on every
                    ' pass of this loop.
                    If i <> Nothing Then
                        .Add(New Data.DataStorage.SimpleStorage((i & "."), i))
                    End If

                Next
            End With
            ' Here the display and value members are set before the data source is assigned.
            With cboChar
                .DisplayMember = "LongName"
                .ValueMember = "ShortName"
                .DataSource = ArrayListForCboChar
            End With


            ' The combo boxes are bound before the policy and word lists are refreshed.
            RefreshPolicies()
            RefreshWords()

        Catch ex As Exception

            ErrorHandler.ShowDialog()

        End Try

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only when disposing is True and the container exists;
        ' the base form is disposed in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets the form's event handlers attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents pbTab2ButtonRow As System.Windows.Forms.PictureBox
    Friend WithEvents pbTab1ButtonRow As System.Windows.Forms.PictureBox
    Friend WithEvents pbButtonRow As System.Windows.Forms.PictureBox
    Friend WithEvents lblWordList As System.Windows.Forms.Label
    Friend WithEvents lblWord As System.Windows.Forms.Label
    Friend WithEvents lblCharacters As System.Windows.Forms.Label
    Friend WithEvents lblPolicyType As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitlePadding As System.Windows.Forms.Label

    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cboChar As System.Windows.Forms.ComboBox
    Friend WithEvents butClear As System.Windows.Forms.Button
    Friend WithEvents butDelete As System.Windows.Forms.Button

    Friend WithEvents lblActivePolicies As System.Windows.Forms.Label
    Friend WithEvents txtCharacters As System.Windows.Forms.TextBox
    Friend WithEvents cboPolicyType As System.Windows.Forms.ComboBox
    Friend WithEvents butImportWordlist As System.Windows.Forms.Button
    Friend WithEvents tbMain As System.Windows.Forms.TabControl

    Friend WithEvents lstWords As System.Windows.Forms.ListBox
    Friend WithEvents txtWord As System.Windows.Forms.TextBox
    Friend WithEvents lblNumWords As System.Windows.Forms.Label
    Friend WithEvents butAddWord As System.Windows.Forms.Button
    Friend WithEvents butClearWordlist As System.Windows.Forms.Button
    Friend WithEvents butDeleteWord As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents lstPolicies As System.Windows.Forms.ListView
    Friend WithEvents clmCharacter As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmPolicyType As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmSpecifiedCharacters As System.Windows.Forms.ColumnHeader
    Friend WithEvents butApply As System.Windows.Forms.Button
    Friend WithEvents butAddPolicy As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents panAddFields As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblHelp1 As System.Windows.Forms.Label
    Friend WithEvents pbCharacters As System.Windows.Forms.PictureBox
    Friend WithEvents pbWords As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
#End Region


End Class
