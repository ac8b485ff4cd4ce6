' Shows a yes/no question with a "don't show again" checkbox whose state is kept in a per-user
' option file. DisplayDialog either shows the form or, when the stored option turns it off,
' returns the caller's default at once. Toggling the checkbox changes the option in memory, and
' DisplayDialog saves it only after the form closes.
Imports Dorvator.Error

Public Class QuestionDialog
    Public ClassOptions As Data.Option.OptionHandler
    Private FileSystem As Data.File
    Private AppInfo As Application.Information
    Private ShowDialogElementName As String
    Private DoSoundAlert As Boolean = True
    Private res As Globalization.Language.Resource

    Public Sub New(ByVal ApplicationInfo As Application.Information, ByVal OptionFile As String, ByVal ShowDialogElement As String, ByVal MessageText As String)
        InitializeComponent()
        AppInfo = ApplicationInfo
        FileSystem = New Data.File(AppInfo)
        txtMessage.Text = MessageText
        ShowDialogElementName = ShowDialogElement
        ' The option file is joined to the user options folder, so OptionFile is expected to be a
        ' bare file name.
        ClassOptions = New Data.Option.OptionHandler(AppInfo, FileSystem.UserOptionsPath & "\" & OptionFile)
        res = New Globalization.Language.Resource("Dorvator.UI.Dialog", "QuestionDialogCustom")
    End Sub

    Public Function DisplayDialog(ByVal DefaultDialogResult As DialogResult) As DialogResult
        ' IIf yields "1" or "0", which VB converts to True or False; only True shows the form,
        ' otherwise there is no beep, no form and no save.
        If IIf(ClassOptions.GetOption(ShowDialogElementName), "1", "0") Then
            If DoSoundAlert = True Then Beep()
            If DefaultDialogResult = DialogResult.Yes Then
                chkDontShow.Text = res.GetString("Yes")
            Else
                chkDontShow.Text = res.GetString("No")
            End If
            Try
                DisplayDialog = Me.ShowDialog
                ClassOptions.Save()
            Catch ex As Exception
                ' When showing or saving throws, the function returns DialogResult.None, the value
                ' of an unassigned result.
                ErrorHandler.ShowDialog()
            End Try
        Else
            DisplayDialog = DefaultDialogResult
        End If
    End Function


    'dont show checkbox is checked, save value.
    Private Sub chkDontShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDontShow.CheckedChanged
        If Not (ClassOptions Is Nothing) Then
            Dim tmpValue As String
            If chkDontShow.Checked = True Then
                ' Checked stores "0", which hides the dialog on later calls once DisplayDialog has
                ' saved.
                tmpValue = 0
            Else
                tmpValue = 1
            End If
            ClassOptions.SetOption(ShowDialogElementName, tmpValue)
        End If
    End Sub

    ' adjusts the top of the panel
    Private Sub QuestionDialog_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.SuspendLayout()
        'adjust panTitle.width
        'adjust width of panel index 0(title panel) to width of form - lblTitlePadding.width - pbLeft.width - 8
        panTitle.Width = Me.Width - lblTitlePadding.Width - pbLeft.Width - 8
        lblTitle.Width = panTitle.Width
        lblTitlePadding.Left = panTitle.Left + panTitle.Width
        'adjust size of gbMessage
        Dim tmpWidth As Integer = Me.Width - 24
        ' A width of 400 gives 376 here; any form narrower than 72 is held at the 48 minimum.
        If tmpWidth < 48 Then
            tmpWidth = 48
        End If
        gbMessage.Width = tmpWidth
        Dim tmpHeight As Integer = Me.Height - gbMessage.Top - chkDontShow.Height - butYes.Height - 88
        If tmpHeight < 48 Then
            tmpHeight = 48
        End If
        gbMessage.Height = tmpHeight
        ' The checkbox, buttons and button strip are stacked below the group box, so they follow
        ' its height.
        chkDontShow.Top = gbMessage.Top + gbMessage.Height + 8
        butYes.Top = chkDontShow.Top + chkDontShow.Height + 16
        butNo.Left = Me.Width - butNo.Width - 16
        butNo.Top = butYes.Top
        pbButtonRow.Top = chkDontShow.Top + chkDontShow.Height + 8
        pbButtonRow.Width = Me.Width
        'txtMessage Width
        txtMessage.Width = gbMessage.Width - 16
        txtMessage.Height = gbMessage.Height - 24
        chkDontShow.Width = gbMessage.Width
        Me.ResumeLayout(False)
    End Sub

End Class
