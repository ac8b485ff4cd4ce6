' A Windows Forms dialog that lists the *.pmt template files in a given folder, shows details of
' the chosen template, and hands the chosen path back through the Filename property. The
' constructor loads saved window geometry before the form appears. The Load event then opens each
' template file into the DataStorages array and tags each list item with its array index and path.
' Selecting an item, browsing for a file and pressing OK all fill the detail fields through
' PopulateForm. Move and Resize record the geometry in the options, which are saved when the form
' closes.
Imports System.IO
Imports Dorvator.Error
Imports Dorvator.Data.DataStorage
Imports Dorvator.Globalization.Language
Imports Dorvator.Data.Option


Public Class TemplateList

    ''' <summary>
    ''' The order matters here. AppInfo must be set before FileSystem is built, and FileSystem must
    ''' exist before GetOptions, which reads FileSystem.UserOptionsPath. GetOptions sets the form
    ''' bounds, so Move and Resize fire during construction, while the list icons are still
    ''' unassigned.
    ''' </summary>
    Public Sub New(ByVal ApplicationInfo As Information, ByRef largeIconList As ImageList, ByRef smallIconList As ImageList, ByVal TemplateFolder As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Store application info
        AppInfo = ApplicationInfo
        FileSystem = New Dorvator.Data.File(AppInfo)

        'Get resource strings
        Res = New Resource(oConsts.RootNamespace, "TemplateListCustom")

        'Get options
        GetOptions()

        'Set template folder
        PasswordTemplateFolder = TemplateFolder
        ' Adds a trailing backslash so the folder always ends with one, for example "C:\Templates"
        ' becomes "C:\Templates\"; a path that already ends that way is left as it is.
        If Not PasswordTemplateFolder.EndsWith("\") Then PasswordTemplateFolder &= "\"

        'Set icons for list view
        lstTemplates.LargeImageList = largeIconList
        lstTemplates.SmallImageList = smallIconList

        ' The culture is read once, here, and picks the localized template names and descriptions
        ' for the life of the form.
        CultureName = Threading.Thread.CurrentThread.CurrentCulture.Name
    End Sub

    'Options
    Private FileSystem As Data.File
    ''' <summary>
    ''' Stays Nothing if GetOptions fails to create the handler, which is why every handler that
    ''' uses it checks for Nothing first.
    ''' </summary>
    Public ClassOptions As Data.Option.OptionHandler

    'Supporting classes
    Private AppInfo As Information

    'Variables
    Private PasswordTemplateFolder As String 'Pass in a folder where I can find *.pmt files
    ''' <summary>
    ''' Grows by one slot per *.pmt file found. If a file fails to load, its slot stays empty and it
    ''' gets no list item, so the indices stored in item tags still match the entries that loaded.
    ''' </summary>
    Private DataStorages() As Dorvator.Data.DataStorage.PasswordStorage

    Private CultureName As String
    Private oConsts As New Constants

    'Resource handlers
    Private Res As Resource

    Private Sub TemplateList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateTemplateList()
    End Sub

    Private Sub TemplateList_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Saving on close writes out the size and position collected by the Move and Resize
        ' handlers.
        If Not (ClassOptions Is Nothing) Then ClassOptions.Save()
    End Sub

    Private Sub TemplateList_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        If Not (ClassOptions Is Nothing) Then
            ' Records the position on every move; nothing is written to disk until the form
            ' closes.
            ClassOptions.SetOption("Left", CStr(Left))
            ClassOptions.SetOption("Top", CStr(Top))
        End If
    End Sub

    ''' <summary>
    ''' Lays out every control by hand from the form size. Each computed size is clamped to a
    ''' minimum so the layout cannot collapse. Example: with Height 400, pbButtonRow 40 and pbLeft
    ''' 60, the first value is 400-40-60-72 = 228; if panSelectTemplate.Height+32 is 250, pbSelect
    ''' becomes 250 tall.
    ''' </summary>
    Private Sub TemplateList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim iTest1 As Integer
        Dim iTest2 As Integer
        Me.SuspendLayout()

        'Sizes
        panTitle.Width = Me.Width - lblTitlePadding.Width - pbLeft.Width - 8
        lblTitle.Width = panTitle.Width

        'Positions
        lblTitlePadding.Left = panTitle.Left + panTitle.Width

        'Make sizes
        iTest1 = Me.Height - pbButtonRow.Height - pbLeft.Height - 72
        iTest2 = panSelectTemplate.Height + 32
        If iTest1 < iTest2 Then iTest1 = iTest2
        pbSelect.Height = iTest1
        pbText.Height = pbSelect.Height

        'Sizes
        iTest1 = Me.Width - pbSelect.Width - 24
        iTest2 = 8
        If iTest1 < iTest2 Then iTest1 = iTest2
        pbText.Width = iTest1

        'Make lstTemplates refit
        iTest1 = pbSelect.Height - lblAvailable.Height - rdoLargeIcons.Height - 24
        iTest2 = 16
        If iTest1 < iTest2 Then iTest1 = iTest2
        lstTemplates.Height = iTest1

        'Make butCancel refit
        rdoLargeIcons.Top = lstTemplates.Top + lstTemplates.Height + 8
        rdoSmallIcons.Top = rdoLargeIcons.Top
        ' When the form is narrower than both buttons plus 24, butCancel is placed as if the form
        ' had that width. Example: two 75-wide buttons give 174, so with a 150-wide form
        ' butCancel.Left becomes 174-75-16 = 83.
        iTest1 = butOk.Width + butCancel.Width + 24
        If Me.Width > iTest1 Then
            butCancel.Left = Me.Width - butCancel.Width - 16
        Else
            butCancel.Left = iTest1 - butCancel.Width - 16
        End If
        pbButtonRow.Top = pbSelect.Top + pbSelect.Height + 8
        pbButtonRow.Width = Me.Width
        butOk.Top = pbButtonRow.Top + 8
        butCancel.Top = butOk.Top

        ' The / operator divides as Double, and assigning the result to an Integer rounds half to
        ' even. Example: width 301 gives 150.5-16 = 134.5, which becomes 134. The list and the
        ' description box each take this width.
        iTest1 = pbText.Width / 2 - 16
        iTest2 = rdoLargeIcons.Width + rdoSmallIcons.Width + 8
        If iTest1 < iTest2 Then iTest1 = iTest2
        lstTemplates.Width = iTest1

        txtDescription.Left = lstTemplates.Left + lstTemplates.Width + 8
        txtDescription.Width = lstTemplates.Width
        txtDescription.Height = lstTemplates.Height - lblCreated.Height - lblModified.Height - lblFilename.Height - butTest.Height - 24

        butTest.Left = txtDescription.Left + txtDescription.Width - butTest.Width
        butTest.Top = txtDescription.Top + txtDescription.Height + 8

        lblDescription.Left = txtDescription.Left
        lblCreated.Left = txtDescription.Left
        lblModified.Left = txtDescription.Left
        lblFilename.Left = txtDescription.Left
        lblCreated.Top = butTest.Top + butTest.Height + 8
        lblModified.Top = lblCreated.Top + lblCreated.Height + 8
        lblFilename.Top = lblModified.Top + lblModified.Height + 8

        txtCreated.Left = lblCreated.Left + lblCreated.Width + 8
        txtModified.Left = lblModified.Left + lblModified.Width + 8
        txtFilename.Left = lblFilename.Left + lblFilename.Width + 8

        iTest1 = txtDescription.Width - lblFilename.Width - butOpenFile.Width - 16
        iTest2 = 16
        If iTest1 < iTest2 Then iTest1 = iTest2
        txtFilename.Width = iTest1

        butOpenFile.Left = txtFilename.Left + txtFilename.Width + 8

        txtCreated.Top = lblCreated.Top
        txtModified.Top = lblModified.Top
        txtFilename.Top = lblFilename.Top - 2
        butOpenFile.Top = txtFilename.Top - 2

        'Save options
        If Not (ClassOptions Is Nothing) AndAlso (WindowState = FormWindowState.Normal) Then
            ClassOptions.SetOption("Width", CStr(Width))
            ClassOptions.SetOption("Height", CStr(Height))
        End If

        Me.ResumeLayout(False)
    End Sub

    Private Sub butTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTest.Click
        Dim oForm As PasswordForm
        Dim lngID As Guid
        Dim templateGUID As Guid
        Dim oDataStorage As Data.DataStorage.PasswordStorage

        ' Builds a throwaway test entry from the first template in the file, places it under the
        ' trashcan node, and shows it in a PasswordForm. Any failure along the way, including an
        ' unreadable file, reports BadFileData.
        Try
            'Get template
            oDataStorage = New Data.DataStorage.PasswordStorage(txtFilename.Text)
            templateGUID = oDataStorage.TemplateGUIDbyIndex(0)

            'Open form
            lngID = oDataStorage.AddPasswordRow(Res.GetString("TestDocument"), templateGUID, False, oDataStorage.TrashcanNode)
            oForm = New PasswordForm(AppInfo, oDataStorage, lngID, False)
            oForm.ShowDialog()
            oForm.Dispose()

        Catch x As Exception
            MsgBox(Res.GetString("BadFileData"), MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, AppInfo.Name)
        End Try
    End Sub

    Private Sub rdoLargeIcons_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoLargeIcons.CheckedChanged
        lstTemplates.View = View.LargeIcon
    End Sub

    Private Sub rdoSmallIcons_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSmallIcons.CheckedChanged
        lstTemplates.View = View.SmallIcon
    End Sub

    Private Sub lstTemplates_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTemplates.SelectedIndexChanged
        ' With nothing selected the fields are cleared, and clearing txtFilename disables OK
        ' through txtFilename_TextChanged.
        If lstTemplates.SelectedItems.Count = 0 Then
            'If no selection, empty form
            txtDescription.Text = ""
            txtCreated.Text = ""
            txtModified.Text = ""
            txtFilename.Text = ""
        Else
            'Else populate new form
            Dim Data() As String
            Dim DataStorageIndex As Integer
            ' The tag has the form "index,path". Splitting into at most two parts keeps any commas
            ' in the path, so "3,C:\a,b.pmt" gives "3" and "C:\a,b.pmt".
            Data = CStr(lstTemplates.SelectedItems(0).Tag).Split(New Char() {","c}, 2)
            DataStorageIndex = CInt(Data(TagData.DataStorageIndex))
            Try
                PopulateForm(DataStorages(DataStorageIndex), Data(TagData.Filename))
            Catch x As Exception
                Dorvator.Error.ErrorHandler.ShowDialog()
            End Try
        End If
    End Sub

    Private Sub lstTemplates_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTemplates.DoubleClick
        ' A double-click acts as OK only when exactly one item is selected.
        If lstTemplates.SelectedItems.Count = 1 Then butOk.PerformClick()
    End Sub

    Private Sub txtFilename_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFilename.TextChanged
        ' OK is enabled exactly when a filename is present, so every path that fills or clears
        ' txtFilename also sets whether OK can be pressed.
        If txtFilename.Text.Length > 0 Then
            butOk.Enabled = True
        Else
            butOk.Enabled = False
        End If
    End Sub

    Private Sub butOpenFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butOpenFile.Click
        Dim oDialog As OpenFileDialog
        Dim strFile As String
        Dim oDataStorage As Data.DataStorage.PasswordStorage
        ' The inner Try reports a file that cannot be read as a template. The outer Try catches
        ' failures of the dialog itself and reports them through the Err object.
        Try
            oDialog = New OpenFileDialog
            With oDialog
                .InitialDirectory = PasswordTemplateFolder
                .Filter = Res.GetString("PasswordTemplates") + " (*.pmt)|*.pmt|" + Res.GetString("AllFiles") + " (*.*)|*.*"
                .FilterIndex = 1
                .RestoreDirectory = True
                .Multiselect = False

                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    strFile = .FileName
                    Try
                        oDataStorage = New Data.DataStorage.PasswordStorage(strFile)
                        PopulateForm(oDataStorage, strFile)
                    Catch x As Exception
                        MsgBox(Res.GetString("BadFileData"), MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, AppInfo.Name)
                    End Try
                End If
            End With
        Catch x As Exception
            MsgBox(Err.Description, MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, Err.Source)
        End Try
    End Sub

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click
        Dim strFilename As String
        ' The file is opened again even if it came from the list, so the dialog closes with OK
        ' only when the file still parses. PopulateForm refreshes the fields before the caller
        ' reads Filename.
        strFilename = txtFilename.Text

        Try
            'Try to open the file
            Dim oDataStorage As Data.DataStorage.PasswordStorage = New Data.DataStorage.PasswordStorage(strFilename)

            'If we get here the file is a valid template
            PopulateForm(oDataStorage, strFilename)
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch x As Exception
            MsgBox(Res.GetString("BadFileData"), MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, AppInfo.Name)
        End Try
    End Sub

    ''' <summary>
    ''' Returns whatever is in the filename box. It is meaningful to the caller after the dialog
    ''' closes with OK.
    ''' </summary>
    Public ReadOnly Property Filename() As String
        Get
            Return txtFilename.Text
        End Get
    End Property

    Private Sub txtDescription_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles txtDescription.LinkClicked
        Try
            ' The clicked link text is handed to the xdg-open process; if starting it fails, the
            ' error dialog is shown.
            Diagnostics.Process.Start("xdg-open", e.LinkText)
        Catch x As Exception
            ErrorHandler.ShowDialog()
        End Try
    End Sub

#Region " Procedures "
    ''' <summary>
    ''' Gives the positions of the two parts in a list item's split Tag string.
    ''' </summary>
    Private Enum TagData
        DataStorageIndex
        Filename
    End Enum

    ''' <summary>
    ''' If the folder is missing, the list stays empty. Each item shows the name and icon of the
    ''' first template in its file.
    ''' </summary>
    Private Sub PopulateTemplateList()
        If Directory.Exists(PasswordTemplateFolder) Then
            Dim Filename As String
            Dim DataStorageIndex As Integer
            Dim lstItem As ListViewItem

            For Each Filename In Directory.GetFiles(PasswordTemplateFolder, "*.pmt")
                Try
                    If DataStorages Is Nothing Then
                        ReDim DataStorages(0)
                    Else
                        ' ReDim Preserve with the current length as the new upper bound adds one
                        ' slot; for example, length 2 becomes bounds 0..2, and the new index is 2.
                        ReDim Preserve DataStorages(DataStorages.Length)
                    End If
                    DataStorageIndex = DataStorages.Length - 1
                    DataStorages(DataStorageIndex) = New Data.DataStorage.PasswordStorage(Filename)
                    lstItem = lstTemplates.Items.Add(DataStorages(DataStorageIndex).TemplateName(CultureName, 0), DataStorages(DataStorageIndex).TemplateIcon1(DataStorages(DataStorageIndex).TemplateGUIDbyIndex(0)))
                    lstItem.Tag = (DataStorageIndex.ToString() + "," + Filename)
                Catch x As Exception
                    MsgBox(Err.Description, MsgBoxStyle.OKOnly + MsgBoxStyle.Exclamation, Err.Source)
                    Err.Clear()
                End Try
            Next
        End If
    End Sub

    ''' <summary>
    ''' The local variables hide the form's own properties of the same names, so the form is set
    ''' through Me. If any option cannot be read or converted, an error dialog is shown and the form
    ''' is closed.
    ''' </summary>
    Private Sub GetOptions()
        Dim Width As Integer
        Dim Height As Integer
        Dim Left As Integer
        Dim Top As Integer
        Try
            'Get options
            ClassOptions = New Data.Option.OptionHandler(AppInfo, FileSystem.UserOptionsPath + "\TemplateList.xml")
            Width = CInt(ClassOptions.GetOption("Width"))
            Height = CInt(ClassOptions.GetOption("Height"))
            Left = CInt(ClassOptions.GetOption("Left"))
            Top = CInt(ClassOptions.GetOption("Top"))

            'Fix options range
            If Left >= Screen.PrimaryScreen.WorkingArea.Width Then Left = 0
            If Top >= Screen.PrimaryScreen.WorkingArea.Height Then Top = 0
            If Width + Left > Screen.PrimaryScreen.WorkingArea.Width Then Width = Screen.PrimaryScreen.WorkingArea.Width - Left
            If Height + Top > Screen.PrimaryScreen.WorkingArea.Height Then Height = Screen.PrimaryScreen.WorkingArea.Height - Top

            'Set options
            Me.Top = Top
            Me.Left = Left
            Me.Width = Width
            Me.Height = Height
        Catch x As Exception
            ErrorHandler.ShowDialog()
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The description and dates come from the first template in the storage, with the description
    ''' localized by CultureName. The filename is set last, which fires TextChanged and enables OK.
    ''' </summary>
    Private Sub PopulateForm(ByRef DataStorage As Data.DataStorage.PasswordStorage, ByVal Filename As String)
        With DataStorage
            txtDescription.Text = .TemplateDescription(CultureName, DataStorage.TemplateGUIDbyIndex(0))
            txtCreated.Text = .TemplateCreated(DataStorage.TemplateGUIDbyIndex(0)).ToString()
            txtModified.Text = .TemplateModified(DataStorage.TemplateGUIDbyIndex(0)).ToString()
        End With
        txtFilename.Text = Filename
    End Sub
#End Region
End Class
