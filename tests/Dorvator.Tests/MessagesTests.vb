Imports System.IO
Imports Dorvator.Application
Imports Dorvator.UI.Dialog
Imports StandardDate = Dorvator.Utilities.Date

''' <summary>The splash, the backup reminder, the error dialog and "do not show again".</summary>
Public Class MessagesTests
    ''' <summary>
    ''' Turns the splash on for one second in Intro.xml, then times the gap between the Intro answer
    ''' and the Register answer.
    ''' </summary>
    <Fact>
    Public Sub SplashShowsAtStartForItsSeconds()
        Install()
        Using Main As New MainForm(), Answers As New Dialogs
            ' The options are written and saved before Main.Show, the call that starts the dialogs
            ' this test answers.
            Dim Options As New Dorvator.Data.Option.OptionHandler(AppInfo, Path.Combine(ProductFolder, "Options", "Intro.xml"))
            Options.SetOption("ShowDialog", "1")
            Options.SetOption("NumberOfSec", "1")
            Options.Save()
            Dim Shown, Gone As Date
            Dim Version As String = Nothing
            ' The three answers are queued before Show, for Intro, Register and StartPage.
            Answers.Answer(Of Intro)(Sub(d)
                                         Shown = Date.Now
                                         Version = d.lblVersion.Text
                                     End Sub) _
                   .Answer(Of Register)(Sub(d)
                                            Gone = Date.Now
                                            d.butContinueTrial.PerformClick()
                                        End Sub) _
                   .Answer(Of StartPage)(Sub(d) d.butCancel.PerformClick())
            Main.Show()
            ' Show returns at once, so this loop pumps messages until every queued answer is used,
            ' giving up after 30 seconds.
            Dim Limit As Date = Date.Now.AddSeconds(30)
            While Not Answers.Done AndAlso Date.Now < Limit
                System.Windows.Forms.Application.DoEvents()
            End While
            Assert.True(Answers.Done)
            ' With NumberOfSec at 1, Register should come about one second after Intro; 0.5 to 3
            ' seconds leaves room for timer and message-loop delays.
            Assert.InRange((Gone - Shown).TotalSeconds, 0.5, 3)
            Assert.Matches("\d+\.\d+\.\d+\.\d+ \(\w+\)$", Version)
        End Using
    End Sub

    ''' <summary>
    ''' The setup callback stores yesterday as the next backup date, so the reminder is due; after
    ''' the start, the stored date must lie ahead and appear in the reminder's text.
    ''' </summary>
    <Fact>
    Public Sub BackupReminderShowsWhenDueAndTheChosenDateIsKept()
        Dim Reminder As String = Nothing
        Dim Chosen As Date = Date.Today.AddDays(3)
        Using App As New Running(Sub(r)
                                     r.Main.ClassOptions.SetOption("BackupEnabled", "1")
                                     r.Main.ClassOptions.SetOption("NextBackupDate", StandardDate.ConvertToStandard(Date.Today.AddDays(-1)))
                                     r.Dialogs.Answer(Of InformationDialog)(Sub(d)
                                                                                Reminder = d.txtMessage.Text
                                                                                d.butClose.PerformClick()
                                                                            End Sub)
                                 End Sub)
            Dim NextOne As Date = StandardDate.ConvertFromStandard(App.Main.ClassOptions.GetOption("NextBackupDate"))
            Assert.True(NextOne > Date.Now)
            ' NextOne.ToString uses the current culture, so the reminder must print the date in
            ' that format.
            Assert.Contains(NextOne.ToString, Reminder)

            ' Seven days are typed and then a date is picked on the calendar; the checks at the
            ' end expect the picked date to be stored and BackupNumDays to stay at 7.
            App.Dialogs.Answer(Of BackupReminderDialog)(Sub(d)
                                                            d.txtNumberOfDays.Text = "7"
                                                            d.butChangeDate.PerformClick()
                                                            d.butOk.PerformClick()
                                                        End Sub) _
                       .Answer(Of CalendarDialog)(Sub(d)
                                                      d.Calendar.SetDate(Chosen)
                                                      d.butOk.PerformClick()
                                                  End Sub)
            App.Main.mnuToolsBackupReminder.PerformClick()
            ' Done shows that both queued answers were used, so the calendar was opened from
            ' Change date.
            Assert.True(App.Dialogs.Done)

            ' An emptied days box takes a new first digit, and OK while it is empty keeps the number.
            Dim Typing As Boolean
            App.Dialogs.Answer(Of BackupReminderDialog)(Sub(d)
                                                            d.txtNumberOfDays.Text = ""
                                                            ' Raise calls the protected OnKeyPress as Mono's key
                                                            ' handling would; Typing records whether the box is
                                                            ' still enabled after the key.
                                                            Raise(d.txtNumberOfDays, "OnKeyPress", New KeyPressEventArgs("5"c))
                                                            Typing = d.txtNumberOfDays.Enabled
                                                            d.butOk.PerformClick()
                                                        End Sub)
            App.Main.mnuToolsBackupReminder.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.True(Typing)
            ' Exit comes before the checks below, which read MainForm.xml from disk after the
            ' program has closed.
            App.Main.mnuExit.PerformClick()
        End Using
        Assert.Equal(StandardDate.ConvertToStandard(Chosen), OptionsTests.Stored("MainForm.xml", "NextBackupDate"))
        Assert.Equal("7", OptionsTests.Stored("MainForm.xml", "BackupNumDays"))
    End Sub

    ''' <summary>
    ''' The first run ticks the box and answers No to the question raised on closing a new database;
    ''' the second run keeps the same user folder, so that choice is read back.
    ''' </summary>
    <Fact>
    Public Sub DoNotAskAgainIsKeptAndItsAnswerGiven()
        Using App As New Running()
            App.Main.mnuNewDatabase.PerformClick()
            App.Dialogs.Answer(Of QuestionDialog)(Sub(d)
                                                      d.chkDontShow.Checked = True
                                                      d.butNo.PerformClick()
                                                  End Sub)
            App.Main.mnuClose.PerformClick()
            Assert.True(App.Dialogs.Done)
            App.Main.mnuExit.PerformClick()
        End Using
        Using App As New Running(SameUser:=True)
            App.Main.mnuNewDatabase.PerformClick()
            ' Not asked again: the question's own answer, Yes, saves the new database.
            Dim Saved As String = AnswerSave(App, "Secret1")
            App.Main.mnuClose.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.True(File.Exists(Saved))
        End Using
    End Sub

    <Fact>
    Public Sub ErrorDialogShowsTheErrorAndSavesItAsText()
        OptionsTests.FreshErrorCount()
        Dim Saved As String = Path.Combine(Running.NewFolder(), "Error.txt")
        Dim Shown As String = Nothing
        ' A view mode the program does not know, as a damaged MainForm.xml would hold.
        Using App As New Running(Sub(r)
                                     ' 9 is stored before the start, so the program meets it while
                                     ' applying its options and shows the error answered below.
                                     r.Main.ClassOptions.SetOption("ViewMode", "9")
                                     r.Dialogs.Answer(Of ErrorDialog)(Sub(d)
                                                                          Shown = d.lblErrNumber.Text & " " & d.txtErrDescription.Text
                                                                          ' Save as asks for a file, which File(Saved)
                                                                          ' answers, before Close is pressed.
                                                                          d.mnuSaveAs.PerformClick()
                                                                          d.butClose.PerformClick()
                                                                      End Sub).File(Saved)
                                 End Sub)
            ' A valid mode is stored again before Exit, so the options the program writes on
            ' closing hold a mode it knows.
            App.Main.ClassOptions.SetOption("ViewMode", "4")
            App.Main.mnuExit.PerformClick()
        End Using
        ' The dialog shows the number and the description; the saved text must hold both.
        Assert.Equal("-2147221499 The view mode stored in the options is not valid, so it was not applied.", Shown)
        Dim Text As String = File.ReadAllText(Saved)
        Assert.Contains("The view mode stored in the options is not valid, so it was not applied.", Text)
        Assert.Contains("-2147221499", Text)
    End Sub
    <Fact>
    Public Sub HelpOpensTheInstalledHelpFile()
        Using App As New Running()
            ' Clear puts the logging xdg-open first on PATH and empties its log, so Opened returns
            ' only what Help hands over.
            Opener.Clear()
            App.Main.mnuHelp.PerformClick()
            ' Trim drops the line break that the opener's echo adds after the path.
            Assert.Equal(IO.Path.Combine(Root, "install", "PasswordManager.chm"), Opener.Opened().Trim())
        End Using
    End Sub
End Class
