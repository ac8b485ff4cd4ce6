Imports Dorvator.UI
Imports Dorvator.UI.Dialog
Imports Dorvator.Data.Option

''' <summary>
''' The support centre (Help menu) and the registration (Register menu) against the shop server
''' stand-in (Shop.vb).
''' </summary>
Public Class SupportCentreTests
    <Fact>
    Public Sub TicketSentFromTheHelpMenuArrivesWhole()
        ' Server is started before Running, so the program can reach the shop on its first
        ' request. At the end of Using, App is disposed first and Server after it, in reverse
        ' order of declaration.
        Using Server As New Shop(), App As New Running()
            ' Mixes characters that have a meaning in a URL-encoded form body (&, %, #), a CRLF
            ' break and non-ASCII letters. The ticket view below must show this text unchanged.
            Const Text As String = "Sync fails: 5 € & 50% #2" & vbCrLf & "Ümlaut Ω"
            ' The answer fills and sends the ticket dialog, and the chained Message answers OK to
            ' the confirmation box. Both are set up before the menu click that shows them.
            App.Dialogs.Answer(Of SendSupportTicket)(Sub(d)
                                                               d.txtDescription.Text = Text
                                                               d.butOk.PerformClick()
                                                           End Sub).Message(DialogResult.OK)
            App.Main.mnuSendSupportTicket.PerformClick()
            ' Messages(0) is the first message box's text, that is, the confirmation of the new
            ' ticket.
            Assert.StartsWith("Your support ticket has been received.", App.Dialogs.Messages(0))

            Dim Icon As Integer, Shown As String = Nothing, Title As String = Nothing
            ' Inside the Desktop handler, butViewTicket opens ViewSupportTicket, which the chained
            ' answer reads and closes. Only then does the handler close the support centre itself.
            App.Dialogs.Answer(Of Desktop)(Sub(d)
                                                     Icon = d.lstTickets.Items(0).ImageIndex
                                                     d.lstTickets.Items(0).Selected = True
                                                     d.butViewTicket.PerformClick()
                                                     d.butClose.PerformClick()
                                                 End Sub) _
                       .Answer(Of ViewSupportTicket)(Sub(d)
                                                         Shown = d.txtDescription.Text
                                                         Title = d.Text
                                                         d.butClose.PerformClick()
                                                     End Sub)
            App.Main.mnuViewSupportTickets.PerformClick()
            Assert.True(App.Dialogs.Done)
            ' Image 2 goes with the "(unresolved)" title. An answered ticket shows image 0 when
            ' unread and 1 when read, as the next test checks.
            Assert.Equal(2, Icon)
            Assert.Equal(Text, Shown)
            Assert.Equal("Support ticket (unresolved)", Title)

            ' Opened to follow up a ticket, the dialog sends a reply, not a new ticket.
            App.Dialogs.Answer(Of SendSupportTicket)(Sub(d)
                                                               d.txtDescription.Text = "More"
                                                               d.butOk.PerformClick()
                                                           End Sub).Message(DialogResult.OK)
            ' AppInfo resolves to Sheets.AppInfo through the module. Messages.Last is used because
            ' the first confirmation is still in the list.
            Call New SendSupportTicket(AppInfo, False).ShowDialog()
            Assert.StartsWith("Your reply has been received.", App.Dialogs.Messages.Last())
        End Using
    End Sub

    <Fact>
    Public Sub AnsweredTicketIsListedUnreadAndViewingMarksItRead()
        Using Server As New Shop(), App As New Running()
            ' The ticket is created and answered on the server before the program lists tickets,
            ' so the first listing already shows it answered.
            Server.Answer(Server.Ticket("Help"), "Answer")
            Dim Before As Integer, After As Integer, Shown As String = Nothing, Title As String = Nothing
            App.Dialogs.Answer(Of Desktop)(Sub(d)
                                                     Before = d.lstTickets.Items(0).ImageIndex
                                                     d.lstTickets.Items(0).Selected = True
                                                     d.butViewTicket.PerformClick()
                                                     After = d.lstTickets.Items(0).ImageIndex
                                                     d.butClose.PerformClick()
                                                 End Sub) _
                       .Answer(Of ViewSupportTicket)(Sub(d)
                                                         Shown = d.txtDescription.Text
                                                         Title = d.Text
                                                         d.butClose.PerformClick()
                                                     End Sub)
            App.Main.mnuViewSupportTickets.PerformClick()
            ' Image 0 before viewing and 1 right after: viewing updates the row's icon in the open
            ' list, without a new listing.
            Assert.Equal({0, 1}, {Before, After})
            ' The view joins the ticket text and the answer with a blank line, using bare LF
            ' breaks, not CRLF.
            Assert.Equal("Help" & vbLf & vbLf & "Answer", Shown)
            Assert.Equal("Support ticket (answered)", Title)

            ' The server has marked it read: listed again, it is no longer unread.
            App.Dialogs.Answer(Of Desktop)(Sub(d)
                                               Before = d.lstTickets.Items(0).ImageIndex
                                               d.butClose.PerformClick()
                                           End Sub)
            App.Main.mnuViewSupportTickets.PerformClick()
            Assert.True(App.Dialogs.Done)
            ' The new Desktop lists the ticket fresh from the server, so image 1 shows that the
            ' server kept it as read.
            Assert.Equal(1, Before)
        End Using
    End Sub

    <Fact>
    Public Sub OnlyAnAnsweredTicketCanBeRepliedTo()
        Using Server As New Shop(), App As New Running()
            ' Ticket returns the last space-separated word of the server's reply, which Answer
            ' then uses to resolve that same ticket.
            Dim Id As String = Server.Ticket("Help")
            Dim CanSend As Boolean, Quoted As String = Nothing, Count As Integer
            ' The first reply click happens while the ticket is unanswered. The ticket is then
            ' answered on the server, and the second reply click meets the second
            ' ReplyToSupportTicket answer. Count is taken after the reply has been sent.
            App.Dialogs.Answer(Of Desktop)(Sub(d)
                                                     d.lstTickets.Items(0).Selected = True
                                                     d.butReply.PerformClick()
                                                     Server.Answer(Id, "Answer")
                                                     d.lstTickets.Items(0).Selected = True
                                                     d.butReply.PerformClick()
                                                     Count = d.lstTickets.Items.Count
                                                     d.butClose.PerformClick()
                                                 End Sub) _
                       .Answer(Of ReplyToSupportTicket)(Sub(d)
                                                            ' For an unanswered ticket the reply dialog opens
                                                            ' with OK disabled, so Cancel is the only way out.
                                                            CanSend = d.butOk.Enabled
                                                            d.butCancel.PerformClick()
                                                        End Sub) _
                       .Answer(Of ReplyToSupportTicket)(Sub(d)
                                                                  ' The thread is quoted line by line with "> ", the
                                                                  ' blank separator line included, as asserted below.
                                                                  Quoted = d.txtDescription.Text
                                                                  d.txtDescription.Text &= vbCrLf & "Thanks + bye"
                                                                  d.butOk.PerformClick()
                                                              End Sub).Message(DialogResult.OK)
            App.Main.mnuViewSupportTickets.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.False(CanSend)
            Assert.Equal("> Help" & vbLf & "> " & vbLf & "> Answer", Quoted)
            Assert.StartsWith("Your reply has been received.", App.Dialogs.Messages(0))
            ' Once the reply is sent, the list holds two rows.
            Assert.Equal(2, Count)
        End Using
    End Sub

    <Fact>
    Public Sub RegistrationIsRefusedAndTheProgramStaysATrial()
        ' A fresh random Guid has the form of a licence key, so the program sends it to the
        ' server, which refuses it as already in use.
        Using Server As New Shop(), App As New Running()
            Dim StaysOpen As Boolean
            App.Dialogs.Answer(Of Register)(Sub(d)
                                                      d.txtLicenseKey.Text = Guid.NewGuid().ToString()
                                                      d.butRegister.PerformClick()
                                                      ' Read after the refused registration: the Register
                                                      ' dialog is still visible, and butContinueTrial then
                                                      ' closes it.
                                                      StaysOpen = d.Visible
                                                      d.butContinueTrial.PerformClick()
                                                  End Sub).Message(DialogResult.OK)
            App.Main.mnuRegisterSoftware.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.StartsWith("This licence key is already in use", App.Dialogs.Messages(0))
            Assert.True(StaysOpen)
            ' A new License read after the refusal still reports a trial key, and the menus below
            ' still offer registration.
            Dim License As New Dorvator.License(Sheets.AppInfo)
            Assert.True(License.IsTrialLicense(License.LicenseKey))
            Assert.True(App.Main.mnuRegisterSoftware.Visible)
            Assert.False(App.Main.mnuUnregister.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub KeyThatIsNotAGuidIsRefusedWithoutAskingTheServer()
        Using Server As New Shop(), App As New Running()
            App.Dialogs.Answer(Of Register)(Sub(d)
                                                      ' The key is not in Guid form. Requests was cleared
                                                      ' once the server started, so an empty list shows
                                                      ' that the program sent nothing.
                                                      d.txtLicenseKey.Text = "ABCD-1234"
                                                      d.butRegister.PerformClick()
                                                      d.butContinueTrial.PerformClick()
                                                  End Sub).Message(DialogResult.OK)
            App.Main.mnuRegisterSoftware.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.StartsWith("This is not a valid licence key.", App.Dialogs.Messages(0))
            Assert.Empty(Server.Requests)
        End Using
    End Sub

    <Fact>
    Public Sub WithTheServerUnreachableEachJobReportsItAndKeepsWhatWasTyped()
        ' No Shop is started in this test, so every request to the ShopServer address fails.
        Using App As New Running()
            ' The support centre window is not shown at all.
            App.Dialogs.Message(DialogResult.OK)
            App.Main.mnuViewSupportTickets.PerformClick()

            Dim Kept As String = Nothing
            App.Dialogs.Answer(Of SendSupportTicket)(Sub(d)
                                                               d.txtDescription.Text = "Help"
                                                               d.butOk.PerformClick()
                                                               ' Read after the failed send: the dialog stays open
                                                               ' with the description kept, and Cancel then closes
                                                               ' it.
                                                               Kept = d.txtDescription.Text
                                                               d.butCancel.PerformClick()
                                                           End Sub).Message(DialogResult.OK)
            App.Main.mnuSendSupportTicket.PerformClick()

            App.Dialogs.Answer(Of Register)(Sub(d)
                                                      d.txtLicenseKey.Text = Guid.NewGuid().ToString()
                                                      d.butRegister.PerformClick()
                                                      d.butContinueTrial.PerformClick()
                                                  End Sub).Message(DialogResult.OK)
            App.Main.mnuRegisterSoftware.PerformClick()

            Assert.True(App.Dialogs.Done)
            ' The messages come in the order of the three menu clicks. The first two contain two
            ' spaces after the full stop, so the texts must match exactly.
            Assert.Equal({"The support tickets could not be retrieved.  Please check your Internet connection and try again.",
                          "The support ticket could not be sent.  Please check your Internet connection and try again.",
                          "The licence key could not be validated. Please check your Internet connection and try again."},
                         App.Dialogs.Messages)
            Assert.Equal("Help", Kept)
        End Using
    End Sub

    <Fact>
    Public Sub TicketTheServerAnswersNotFoundIsReportedNotShown()
        ' First is disposed inside the handler and again by Using. Shop.Dispose kills the process
        ' only while it runs and then waits for it to exit, so the second call just waits on a
        ' process that has already exited.
        Using First As New Shop(), App As New Running()
            First.Ticket("Help")
            App.Dialogs.Answer(Of Desktop)(Sub(d)
                                                     ' The server restarts, forgetting the listed ticket: it answers 404.
                                                     First.Dispose()
                                                     ' Restarted listens on the same port with empty
                                                     ' memory, so the ticket still listed in the open
                                                     ' Desktop is unknown to it.
                                                     Using Restarted As New Shop()
                                                         d.lstTickets.Items(0).Selected = True
                                                         ' Viewing and replying each fail, and the two queued
                                                         ' OK answers close the two error boxes. No answer is
                                                         ' queued for a ticket window.
                                                         d.butViewTicket.PerformClick()
                                                         d.lstTickets.Items(0).Selected = True
                                                         d.butReply.PerformClick()
                                                     End Using
                                                     d.butClose.PerformClick()
                                                 End Sub).Message(DialogResult.OK).Message(DialogResult.OK)
            App.Main.mnuViewSupportTickets.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"The support centre could not be reached. Please check your Internet connection and try again.",
                          "The support ticket could not be retrieved.  Please check your Internet connection and try again."},
                         App.Dialogs.Messages)
        End Using
    End Sub
    <Fact>
    Public Sub TrialNeverAsksTheSupportCentreForUnreadTickets()
        ' The first start puts the option files in the user's folder; then automatic connection is
        ' switched on, as in Tools > Options.
        Install()
        ' The MainForm is only constructed and disposed, never shown, so its Load and the start
        ' page do not run.
        NewUser()
        Call New Dorvator.Application.MainForm().Dispose()
        Dim MainOptions As String = IO.Path.Combine(ProductFolder, "Options", "MainForm.xml")
        Dim Options As New OptionHandler(Sheets.AppInfo, MainOptions)
        Options.SetOption("AutomaticConnection", "1")
        Options.Save()
        Using Server As New Shop()
            Server.Answer(Server.Ticket("Help"), "Answer")
            ' Clears the requests that the test made itself, so any request left afterwards comes
            ' from the program.
            Server.Requests.Clear()
            ' SameUser keeps the options written above, and Install runs again inside Running.
            Using App As New Running(SameUser:=True)
                ' The check runs on its own thread, started with the program.
                Dim Until As Date = Date.Now.AddSeconds(2)
                While Date.Now < Until
                    System.Windows.Forms.Application.DoEvents()
                End While
                Assert.Empty(Server.Requests)
                Assert.True(App.Dialogs.Done)
            End Using
        End Using
    End Sub
End Class
