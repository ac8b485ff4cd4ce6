' Start-up dialog that lets the user choose between creating a new database, browsing for a
' database file, or picking one from the recently opened list. Clicking a panel or its label
' records the choice in CurrSelected, swaps the panel images so only that panel is highlighted,
' and enables the OK button. Double-clicking does the same and then runs the OK handler at once.
' The OK handler acts on CurrSelected, fills Filename for the two file-based choices, and closes
' the form with DialogResult.OK.
Imports Dorvator.Application.Information, Dorvator.Globalization.Language.Resource, Dorvator.Data.file, AesLib, Dorvator.Error.ErrorHandler
Public Class StartPage

    ''' <summary>
    ''' Stores the application information, default folder and recent-file array for later use by
    ''' the OK handler, and builds the localized resource reader and the version label.
    ''' </summary>
    Public Sub New(ByVal ApplicationInformation As Information, ByVal DefaultDBFolder As String, ByRef AllRecentlyOpened As String())
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AppInfo = ApplicationInformation
        ' Res supplies the localized captions for the file-type filter in the open dialog.
        Res = New Resource( _
          oConsts.RootNamespace, _
          "StartPageCustom" _
         )
        lblVersion.Text = _
          "Dorvator " + AppInfo.Name + " V" + AppInfo.Version + "(" + _
          AppInfo.CurrentDevelopmentStageName + "). Web: www.vault-app.example"
        PasswordDatabaseFolder = DefaultDBFolder
        AllRecent = AllRecentlyOpened
    End Sub

    ''' <summary>
    ''' Backing field for Filename; it is set only after a successful browse or recent-list pick, so
    ''' it stays unset when NewDB is chosen.
    ''' </summary>
    Private ChosenFilename As String

    Private PasswordDatabaseFolder As String

    Private AppInfo As Information
    Private Res As Resource
    Private oConsts As New Constants

    Private AllRecent As String()

    ''' <summary>
    ''' Starts at None; butOk_Click has no case for None, so pressing OK before any choice does
    ''' nothing.
    ''' </summary>
    Public CurrSelected As Selected = Selected.None

    Public Enum Selected
        None = 0
        NewDB = 1
        OpenDB = 2
        ExistingDB = 3

    End Enum

    ''' <summary>
    ''' The member order gives the ImageList1 index for each image (NewDB is 0, HighlightExistingDB
    ''' is 5), so it must follow the order of images in that list.
    ''' </summary>
    Private Enum ImagelistEnum
        NewDB
        OpenDB
        ExistingDB
        HighlightNewDB
        HighlightOpenDB
        HighlightExistingDB
    End Enum

    Public Property Filename() As String
        Get
            Return ChosenFilename
        End Get
        Set(ByVal Value As String)
            ChosenFilename = Value
        End Set
    End Property

    ''' <summary>
    ''' Each of the three click handlers puts the highlighted image on its own panel and the plain
    ''' image on the other two, so only one panel ever looks selected.
    ''' </summary>
    Private Sub panNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles panNew.Click
        panNew.BackgroundImage = ImageList1.Images(ImagelistEnum.HighlightNewDB)
        panOpen.BackgroundImage = ImageList1.Images(ImagelistEnum.OpenDB)
        panExisting.BackgroundImage = ImageList1.Images(ImagelistEnum.ExistingDB)
        butOk.Enabled = True
        CurrSelected = Selected.NewDB
    End Sub

    Private Sub panOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles panOpen.Click
        panNew.BackgroundImage = ImageList1.Images(ImagelistEnum.NewDB)
        panOpen.BackgroundImage = ImageList1.Images(ImagelistEnum.HighlightOpenDB)
        panExisting.BackgroundImage = ImageList1.Images(ImagelistEnum.ExistingDB)
        butOk.Enabled = True
        CurrSelected = Selected.OpenDB
    End Sub

    Private Sub panExisting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles panExisting.Click
        panNew.BackgroundImage = ImageList1.Images(ImagelistEnum.NewDB)
        panOpen.BackgroundImage = ImageList1.Images(ImagelistEnum.OpenDB)
        panExisting.BackgroundImage = ImageList1.Images(ImagelistEnum.HighlightExistingDB)
        butOk.Enabled = True
        CurrSelected = Selected.ExistingDB
    End Sub

    ''' <summary>
    ''' The click handler must run before butOk_Click, because butOk_Click reads the CurrSelected
    ''' value that the click sets.
    ''' </summary>
    Private Sub panNew_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles panNew.DoubleClick
        panNew_Click(Nothing, Nothing)
        butOk_Click(Nothing, Nothing)
    End Sub

    Private Sub panOpen_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles panOpen.DoubleClick
        panOpen_Click(Nothing, Nothing)
        butOk_Click(Nothing, Nothing)
    End Sub

    Private Sub panExisting_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles panExisting.DoubleClick
        panExisting_Click(Nothing, Nothing)
        butOk_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Label clicks forward to the matching panel handler, so clicking the caption behaves like
    ''' clicking the panel.
    ''' </summary>
    Private Sub lblNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblNew.Click
        panNew_Click(Nothing, Nothing)
    End Sub

    Private Sub lblOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblOpen.Click
        panOpen_Click(Nothing, Nothing)
    End Sub

    Private Sub lblRecent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblRecent.Click
        panExisting_Click(Nothing, Nothing)
    End Sub

    Private Sub lblNew_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lblNew.DoubleClick
        panNew_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub lblOpen_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lblOpen.DoubleClick
        panOpen_DoubleClick(Nothing, Nothing)
    End Sub


    Private Sub lblRecent_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lblRecent.DoubleClick
        panExisting_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub butOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butOk.Click
        Select Case CurrSelected
            Case Selected.NewDB
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Case Selected.OpenDB

                Try
                    Dim OpenDBox As New OpenFileDialog()
                    With OpenDBox
                        .InitialDirectory = PasswordDatabaseFolder
                        ' Two filter entries are built; FilterIndex 1 picks the first, the *.pdb
                        ' one.
                        .Filter = Res.GetString("DBFiles") & " (*.pdb)|*.pdb|" & Res.GetString("AllFiles") & " (*.*)|*.*"
                        .FilterIndex = 1
                        .RestoreDirectory = True
                        .Multiselect = False
                        ' If the user cancels the file dialog, the start page stays open and
                        ' Filename keeps its previous value.
                        Dim result As DialogResult = .ShowDialog
                        If result = DialogResult.OK Then
                            Filename = .FileName
                            Me.DialogResult = DialogResult.OK
                            Me.Close()
                        End If
                    End With
                Catch ex As Exception
                    ' The caught error is shown through the Err object, whose description and
                    ' source come from this exception.
                    MsgBox(Err.Description, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Err.Source)
                End Try


            Case Selected.ExistingDB
                ' Using disposes the recent-list form once it closes, after its Filename has been
                ' read.
                Using dlg As RecentList = New RecentList(AppInfo, AllRecent)
                    Dim result As DialogResult = dlg.ShowDialog
                    If result = DialogResult.OK Then
                        Filename = dlg.Filename
                        Me.DialogResult = DialogResult.OK
                        Me.Close()
                    End If
                End Using
        End Select
    End Sub

    ''' <summary>
    ''' Closes without setting DialogResult; a form shown with ShowDialog then reports Cancel to its
    ''' caller.
    ''' </summary>
    Private Sub butClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butClose.Click
        Me.Close()
    End Sub
End Class
