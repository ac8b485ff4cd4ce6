Imports Dorvator.Application.Information
Imports Dorvator.UI.Style
Imports Dorvator.Data.Option
Imports Dorvator.Data.File
Imports Dorvator.Error.ErrorHandler

Public Class InformationDialog
    Inherits System.Windows.Forms.Form

    'Variable to hold a reference to the OptionHandler
    Public ClassOptions As OptionHandler
    'Variable to hold a reference to the File Class
    Private FileSystem As Dorvator.Data.File
    'Variable to store the application information
    Private AppInfo As Dorvator.Application.Information
    Private ShowDialogElementName As String
    'Variable to set when the a sound will be played
    Private DoSoundAlert As Boolean = True
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' OptionFile is a file name joined onto the user options folder with a backslash, and
    ''' ShowDialogElement is its key in that file.
    ''' </summary>
    Public Sub New(ByVal ApplicationInfo As Dorvator.Application.Information, ByVal OptionFile As String, ByVal ShowDialogElement As String, ByVal MessageText As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        'Set the AppInfo variable to the Application info provided, this will save us from having to enter all the application name versions, etc
        AppInfo = ApplicationInfo
        'Create a new instance of the File Class so we can retrieve information about paths
        FileSystem = New Dorvator.Data.File(AppInfo)
        'Set the message text of the dialog with what's been specified in the parameters
        txtMessage.Text = MessageText
        'Set the ShowDialogElement with what's been specified in the parameters
        ShowDialogElementName = ShowDialogElement
        'Create a new instance of the OptionHandler Class and provide it with information about the application, the name of the option file this class will be working with
        'in combination with the users application data folder
        ClassOptions = New Dorvator.Data.Option.OptionHandler(AppInfo, FileSystem.UserOptionsPath & "\" & OptionFile)

    End Sub

#End Region

    Public Sub DisplayDialog()
        'Check if there should be a sound file played
        If DoSoundAlert Then
            'Play a sound
            Beep()
        End If
        'Check the option file to see if the current message is allowed to be shown
        If IIf((ClassOptions.GetOption(ShowDialogElementName)), "1", "0") Then
            Try
                'Show the dialog
                Me.ShowDialog()
                'Save any options, see if there is something about the don't show again option that needs saving
                ClassOptions.Save()
            Catch ex As Exception
                'If there is an error popup the error dialog
                Dorvator.Error.ErrorHandler.ShowDialog()
            End Try
        End If
    End Sub

    Private Sub chkDontShow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDontShow.CheckedChanged
        ' ClassOptions is only assigned after InitializeComponent, so any CheckedChanged raised
        ' before that is ignored here.
        If Not ClassOptions Is Nothing Then
            Dim sOption As String
            ' A checked box stores "0" (do not show) and an unchecked box stores "1" (show), under
            ' ShowDialogElementName.
            If chkDontShow.Checked = True Then
                sOption = "0"
            Else
                sOption = "1"
            End If
            ' The change is only written to the option file by the Save call in DisplayDialog,
            ' after ShowDialog returns.
            ClassOptions.SetOption(ShowDialogElementName, sOption)
        End If
    End Sub

    Private Sub InformationDialog_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        'Make sure everything resizes together
        Me.SuspendLayout()
        panTitle.Width = Me.Width - lblTitlePadding.Width - pbLeft.Width - 8
        lblTitle.Width = panTitle.Width
        ' The padding label sits directly right of panTitle, so title and padding together span
        ' the width left beside pbLeft.
        lblTitlePadding.Left = panTitle.Left + panTitle.Width

        'Make message groupbox width always the same as the form minus 24 pixels
        Dim iWidth As Integer = Me.Width - 24
        'Never allow the width to grow smaller than 48 (minimum size)
        If iWidth < 48 Then iWidth = 48
        gbMessage.Width = iWidth
        ' iWidth is reused here for the height. With Height 400, Top 60, checkbox 20 and button
        ' 23, this gives 400-60-20-23-88 = 209.
        iWidth = Me.Height - gbMessage.Top - chkDontShow.Height - butClose.Height - 88
        'Don't allow a smaller size then 48 (only will resize if it's smaller)
        If iWidth < 48 Then iWidth = 48
        gbMessage.Height = iWidth

        'Set the location at which the don't show again checkbox will be positioned
        chkDontShow.Top = gbMessage.Top + gbMessage.Height + 8
        'Position the OK button right underneath that
        butClose.Top = chkDontShow.Top + chkDontShow.Height + 16
        'Center the button right in the middle:
        butClose.Left = CInt(Me.Width / 2 - butClose.Width / 2)
        'Position the button row background image underneath that so it will always be flushed to the right bottom of the form
        pbButtonRow.Top = chkDontShow.Top + chkDontShow.Height + 8
        'Make the button row cover the entire form width
        pbButtonRow.Width = Me.Width

        'Make the textbox with the text fill the groupbox
        txtMessage.Width = gbMessage.Width - 16
        ' This leaves room inside the group box for its border and caption.
        txtMessage.Height = gbMessage.Height - 24

        chkDontShow.Width = gbMessage.Width
        Me.ResumeLayout(False)
    End Sub
End Class
