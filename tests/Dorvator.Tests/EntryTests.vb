Imports System.IO
Imports Dorvator.Application
Imports Dorvator.Data.DataStorage

''' <summary>
''' Entries: new (template list, then the sheet with a field of each type), edit, the details
''' pane with its copy buttons, the template's launch macro, and printing.
''' </summary>
Public Class EntryTests
    <Fact>
    Public Sub NewEntryStoresEachFieldTypeAndKeepsItAfterSaveAndReopen()
        Dim Notes As String = ""
        Using App As Running = NewDatabase()
            App.Dialogs.Answer(Of TemplateList)(Sub(d)
                                                     ' The Login template is picked by its list text;
                                                     ' First fails the test if it is missing.
                                                     d.lstTemplates.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Login").Selected = True
                                                     d.butOk.PerformClick()
                                                 End Sub) _
                       .Answer(Of PasswordForm)(Sub(d)
                                                     Dim Sheet As Control = d.PasswordControl1
                                                     ' Boxes gives the sheet's text boxes in order.
                                                     ' Below, 0 is the user name, 1 the password, 2 the
                                                     ' date and 3 the notes, as the details checked at
                                                     ' the end show.
                                                     Dim Box As List(Of RichTextBox) = Boxes(Sheet)
                                                     Box(0).Text = "alice"
                                                     ' The one button beside the password box fills it
                                                     ' in; the details later expect 8 to 16 letters or
                                                     ' digits.
                                                     Box(1).Parent.Controls.OfType(Of Button)().Single().PerformClick()
                                                     All(Of CheckBox)(Sheet).Single().Checked = True
                                                     Box(3).Text = "plain bold"
                                                     ' A mouse-up is raised on the notes before the
                                                     ' selection is made, as a click in them would do.
                                                     Raise(Box(3), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 4, 4, 0))
                                                     ' In "plain bold", the word bold starts at index 6
                                                     ' and is 4 characters long, so the B button bolds
                                                     ' only that word.
                                                     Box(3).Select(6, 4)
                                                     All(Of Button)(Sheet).Single(Function(b) b.Text = "B").PerformClick()
                                                     ' The RTF is kept now, while the sheet is still
                                                     ' open, for the \b check below.
                                                     Notes = Box(3).Rtf
                                                     ' The date box's button opens the CalendarDialog
                                                     ' queued last, and its OK fills in the date.
                                                     Box(2).Parent.Controls.OfType(Of Button)().Single().PerformClick()
                                                     d.butOk.PerformClick()
                                                 End Sub) _
                       .Answer(Of Dorvator.UI.Dialog.CalendarDialog)(Sub(d)
                                                                         d.Calendar.SetDate(New Date(2027, 1, 2))
                                                                         d.butOk.PerformClick()
                                                                     End Sub)
            App.Main.mnuViewNewDataSheet.PerformClick()
            Assert.Contains("\b bold", Notes)
            SaveAndReopen(App)
            Assert.True(App.Dialogs.Done)
            ' Node 1 is My database, after Trash; selecting it lists the entry.
            Reselect(App, App.Main.treeViewGfx.Nodes(1))
            Item(App.Main.ListView, "New entry").Selected = True
            Dim Shown As String() = Details(App)
            Assert.Equal({"New entry", "Login", "alice"}, Shown.Take(3))
            ' The generated password is random, so only its shape is checked.
            Assert.Matches("^[A-Za-z0-9]{8,16}$", Shown(3))
            ' The date is shown as the current culture's ToString gives it.
            Assert.Equal(New Date(2027, 1, 2).ToString(), Shown(4))
            ' TrimEnd allows for trailing line ends that the notes text may carry.
            Assert.Equal("plain bold", Shown(5).TrimEnd())
            Assert.True(App.Main.detailsPanel.Controls.OfType(Of CheckBox)().Single().Checked)
        End Using
    End Sub

    <Fact>
    Public Sub CancellingTheSheetOfANewEntryLeavesNoEntry()
        Using App As Running = NewDatabase()
            App.Dialogs.Answer(Of TemplateList)(Sub(d)
                                                     d.lstTemplates.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Login").Selected = True
                                                     d.butOk.PerformClick()
                                                 End Sub) _
                       .Answer(Of PasswordForm)(Sub(d) d.butCancel.PerformClick())
            App.Main.mnuViewNewDataSheet.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Empty(App.Main.ListView.Items)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickAndEditOpenTheEntryAndOkStoresTheChange()
        Using App As Running = NewDatabase()
            NewEntry(App, Sub(d) Boxes(d.PasswordControl1)(0).Text = "alice")
            Item(App.Main.ListView, "New entry").Selected = True
            Dim Seen As New List(Of String)
            ' Each pass of For Each has its own Name, so the first queued answer sets bob and the
            ' second sets carol.
            For Each Name As String In {"bob", "carol"}
                App.Dialogs.Answer(Of PasswordForm)(Sub(d)
                                                         Seen.Add(Boxes(d.PasswordControl1)(0).Text)
                                                         Boxes(d.PasswordControl1)(0).Text = Name
                                                         d.butOk.PerformClick()
                                                     End Sub)
            Next
            ' The double-click opens the first answer's sheet, which sees the stored value alice.
            Raise(App.Main.ListView, "OnDoubleClick", EventArgs.Empty)
            ' After an edit the folder is selected again, so the entry is clicked once more.
            Item(App.Main.ListView, "New entry").Selected = True
            ' Edit opens the second sheet, which sees bob, so each open loads what the last OK
            ' stored.
            App.Main.mnyActionEdit.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"alice", "bob"}, Seen)
            Item(App.Main.ListView, "New entry").Selected = True
            Assert.Equal("carol", Details(App)(2))
        End Using
    End Sub

    <Fact>
    Public Sub DetailsShowTheEntryAndItsCopyButtonsCopyTheValues()
        Using App As Running = NewDatabase()
            NewEntry(App, Sub(d)
                              Boxes(d.PasswordControl1)(0).Text = "alice"
                              Boxes(d.PasswordControl1)(1).Text = "Secret12"
                          End Sub)
            Item(App.Main.ListView, "New entry").Selected = True
            ' The date and notes were left unset, so they are shown as <empty>.
            Assert.Equal({"New entry", "Login", "alice", "Secret12", "<empty>", "<empty>"}, Details(App))
            ' Copy buttons are the ones whose Tag is a string other than NoDelete, ordered from
            ' top to bottom; the second one is the password's.
            Dim Copy As List(Of Button) = App.Main.detailsPanel.Controls.OfType(Of Button)().Where(Function(b) TypeOf b.Tag Is String AndAlso CStr(b.Tag) <> "NoDelete").OrderBy(Function(b) b.Top).ToList()
            Copy(1).PerformClick()
            Assert.Equal("Secret12", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub EmailHandsTheEntryToTheMailProgram()
        Using App As Running = NewDatabase()
            NewEntry(App, Sub(d) Boxes(d.PasswordControl1)(0).Text = "alice")
            Item(App.Main.ListView, "New entry").Selected = True
            ' Opener is emptied first so that what Opened returns comes from this click.
            Opener.Clear()
            ' The click is raised with the label's first link, as a user's click on it would be.
            Raise(App.Main.butEmail, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(App.Main.butEmail.Links(0)))
            Assert.StartsWith("mailto:?body=", Opener.Opened())
            Assert.Contains("alice", Opener.Opened())
        End Using
    End Sub

    <Fact>
    Public Sub LaunchRunsTheTemplatesMacroWithTheEntrysValues()
        Dim Folder As String = Running.NewFolder()
        Using App As Running = NewDatabase()
            Dim Template As New PasswordStorage
            Dim TemplateGuid As Guid = Sheets.Template(Template, PasswordStorage.FieldType.Password)
            ' %Field0% in the macro should become the entry's first field, so alice gives
            ' alice.txt in the folder.
            Template.ShortcutMacro(TemplateGuid) = "touch " & Path.Combine(Folder, "%Field0%.txt")
            ' The template is saved into the product's template folder, where the next entry can
            ' use it.
            Template.Save(Path.Combine(ProductFolder, "My Password Templates", "Macro.pmt"))
            NewEntry(App, Sub(d) Boxes(d.PasswordControl1)(0).Text = "alice", "Test")
            Item(App.Main.ListView, "New entry").Selected = True
            App.Main.butShortcut.PerformClick()
            ' The macro runs touch outside the test, so the file is polled for up to ten seconds.
            Assert.True(Threading.SpinWait.SpinUntil(Function() File.Exists(Path.Combine(Folder, "alice.txt")), 10000))
        End Using
    End Sub

    ''' <summary>Needs a default printer: .ci/run starts CUPS with cups-pdf, which prints to ~/PDF.</summary>
    <Fact>
    Public Sub PrintSendsTheEntryToThePrinter()
        Dim Printed As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Files already in the folder are set aside so that only a new PDF is examined.
        Dim Before As String() = If(Directory.Exists(Printed), Directory.GetFiles(Printed), {})
        ' No "f" in it: the PDF sets "ff" as one ligature glyph, which the text extraction misreads.
        Dim Value As String = "print" & Guid.NewGuid().ToString("N").Substring(0, 8).Replace("f", "x")
        ' Notes that reach the lower part of the page: every line is printed.
        Dim Lines As String() = Enumerable.Range(1, 24).Select(Function(i) Value & "-" & i.ToString("00")).ToArray()
        Using App As Running = NewDatabase()
            NewEntry(App, Sub(d)
                              Boxes(d.PasswordControl1)(0).Text = Value
                              Boxes(d.PasswordControl1)(3).Text = String.Join(vbLf, Lines)
                          End Sub)
            Item(App.Main.ListView, "New entry").Selected = True
            ' Answer(Of Form) takes the first modal dialog of any kind, here the print dialog, and
            ' presses its accept button.
            App.Dialogs.Answer(Of Form)(Sub(d) CType(d.AcceptButton, Button).PerformClick())
            App.Main.mnuPrint.PerformClick()
            Assert.True(App.Dialogs.Done)
        End Using
        ' After the app has closed, new PDFs are polled for up to a minute until one of them holds
        ' every notes line.
        Assert.True(Threading.SpinWait.SpinUntil(Function() Directory.Exists(Printed) AndAlso Directory.GetFiles(Printed).Except(Before).Select(AddressOf Text).Any(Function(t) Lines.All(Function(l) t.Contains(l))), 60000))
    End Sub

    ''' <summary>The text of a PDF, through Ghostscript (which cups-pdf prints with).</summary>
    Private Shared Function Text(ByVal Pdf As String) As String
        ' The txtwrite device turns the PDF into text, and -sOutputFile=- sends that text to
        ' standard output; the path is quoted in case it has spaces.
        Dim Start As New ProcessStartInfo("gs", "-q -dNOPAUSE -dBATCH -sDEVICE=txtwrite -sOutputFile=- """ & Pdf & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using Gs As Process = Process.Start(Start)
            ' Reading the output to the end before WaitForExit keeps a full output pipe from
            ' stalling Ghostscript.
            Dim Result As String = Gs.StandardOutput.ReadToEnd()
            Gs.WaitForExit()
            Return Result
        End Using
    End Function
End Class
