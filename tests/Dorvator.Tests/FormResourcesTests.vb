Imports Dorvator.Application
Imports Dorvator.Data.DataStorage
Imports Dorvator.UI
Imports Dorvator.UI.Dialog

''' <summary>
''' Builds each listed form or control and reports every control in it, or the form itself, whose
''' width or height is zero.
''' </summary>
Public Class FormResourcesTests
    ''' <summary>
    ''' Every form and user control builds its controls from its own resources, which give each
    ''' control its size.
    ''' </summary>
    <Fact>
    Public Sub EveryFormIsLaidOutFromItsResources()
        ' Install points XDG_DATA_HOME at a new user folder and runs the installer only on the
        ' first call in the process.
        Install()
        Dim DS As New PasswordStorage
        Dim TemplateGuid As Guid = Template(DS, PasswordStorage.FieldType.Password)
        Dim Lists As New ImageList
        ' These are factories rather than built forms, so each form is created only in its turn
        ' and disposed before the next one is made.
        Dim Forms As New List(Of Func(Of Control)) From {
            Function() New MainForm(), Function() New StartPage(AppInfo, "", {""}), Function() New Intro(AppInfo),
            Function() New Login("a.pdb", False, True, True), Function() New TemplateDesigner(AppInfo),
            Function() New TemplateList(AppInfo, Lists, Lists, ""), Function() New PasswordControl(),
            Function() New AdvancedPolicies(AppInfo, DS, 0), Function() New DynamicPassword(),
            Function() New NewPasswordDialog(AppInfo), Function() New ChangePasswordDialog(AppInfo, False),
            Function() New EncryptingProgress(New EncryptingProgress.Progress With {.EncryptChunks = 1}),
            Function() New DecryptingProgress(), Function() New AboutDialog(AppInfo),
            Function() New BackupReminderDialog(True, 7, Date.Today), Function() New ErrorDialog(Err()),
            Function() New InformationDialog(AppInfo, "MainForm.xml", "ShowExitDialog", "x"), Function() New Register(AppInfo),
            Function() New QuestionDialog(AppInfo, "MainForm.xml", "ShowExitDialog", "x"), Function() New CalendarDialog(),
            Function() New Options(AppInfo, {"Intro.xml"}, {Nothing}), Function() New Desktop(AppInfo),
            Function() New SendSupportTicket(AppInfo, True), Function() New ViewSupportTicket(AppInfo),
            Function() New ReplyToSupportTicket(AppInfo)}
        Dim Faults As New List(Of String)
        For Each Make As Func(Of Control) In Forms
            Using Made As Control = Make()
                ' Concat adds the made control to those All returns for it, so a zero-sized form
                ' is reported too.
                For Each c As Control In All(Of Control)(Made).Concat({Made})
                    ' Either side at zero counts: a button 80 wide and 0 high in MainForm is
                    ' listed as MainForm, a dot and the button's name.
                    If c.Width = 0 OrElse c.Height = 0 Then Faults.Add(Made.Name & "." & c.Name)
                Next
            End Using
        Next
        ' Faults gather across every form, so one failure names all zero-sized controls at once.
        Assert.Empty(Faults)
    End Sub
End Class
