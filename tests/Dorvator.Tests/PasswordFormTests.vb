Imports Dorvator.Data.DataStorage

''' <summary>
''' Drives the entry sheet, PasswordForm, directly on an in-memory storage. Template builds the
''' template, Entry makes an entry of it, and the form is shown modelessly so that All can find its
''' controls and the test can operate them. One test types into a password box and ticks a checkbox,
''' presses OK and reads both values back from the storage through the id held in each control's
''' Tag. The other raises key-down events on the font-size box of a multi-line text field, checks
''' which keys get through, and checks that Enter applies the size to the selected text.
''' </summary>
Public Class PasswordFormTests
    <Fact>
    Public Sub OkStoresWhatIsTypedIntoTheSheet()
        Dim DS As New PasswordStorage
        Dim Row As Guid = Entry(DS, Template(DS, PasswordStorage.FieldType.Password, PasswordStorage.FieldType.Checkbox))
        Using Form As New Dorvator.Application.PasswordForm(AppInfo, DS, Row, False)
            Form.Show()
            ' The value box is the only RichTextBox with a Tag. Its Tag is a comma-separated
            ' string whose fourth item parses as the Guid that the storage keeps the typed value
            ' under, as the asserts below read it.
            Dim Box As RichTextBox = All(Of RichTextBox)(Form.PasswordControl1).First(Function(b) b.Tag IsNot Nothing)
            Dim Check As CheckBox = All(Of CheckBox)(Form.PasswordControl1).First()
            Box.Text = "s3cret"
            Check.Checked = True
            Form.butOk.PerformClick()
            Assert.Equal(DialogResult.OK, Form.DialogResult)
            Assert.Equal("s3cret", DS.Name("", New Guid(CStr(Box.Tag).Split(","c)(3))))
            ' A ticked checkbox is stored as the text "1".
            Assert.Equal("1", DS.Name("", New Guid(CStr(Check.Tag).Split(","c)(3))))
        End Using
    End Sub

    <Fact>
    Public Sub SizeBoxTakesDigitsAndTheSeparatorAndEnterSetsTheSize()
        Dim DS As New PasswordStorage
        Dim Note As Guid = Template(DS, PasswordStorage.FieldType.TextBox)
        ' A field high enough for more than one line gets the formatting bar.
        DS.Fields.SetFieldHeight(Note, 0, 200)
        Dim Row As Guid = Entry(DS, Note)
        Using Form As New Dorvator.Application.PasswordForm(AppInfo, DS, Row, False), Answers As New Dialogs
            Form.Show()
            Dim Box As RichTextBox = All(Of RichTextBox)(Form.PasswordControl1).First(Function(b) b.Tag IsNot Nothing)
            ' The size boxes sit in a private array field of PasswordControl, so they are reached
            ' through reflection. The array may have Nothing slots, so the first non-null box is
            ' taken.
            Dim Size As TextBox = CType(GetType(Dorvator.Application.PasswordControl).GetField("PasswordSizeControls", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(Form.PasswordControl1), TextBox()).First(Function(t) t IsNot Nothing)
            Dim Typed As Func(Of Keys, Boolean) = Function(k)
                                                      Dim Key As New KeyEventArgs(k)
                                                      Raise(Size, "OnKeyDown", Key)
                                                      ' A key counts as typed when the key-down handler
                                                      ' leaves SuppressKeyPress False. Raise calls the
                                                      ' protected OnKeyDown because setting Text alone
                                                      ' fires no key events.
                                                      Return Not Key.SuppressKeyPress
                                                  End Function
            ' "10.5" from the number row and the keypad is typed; Shift with a digit gives no digit.
            Assert.Equal({True, True, True, True, True, False}, {Keys.D1, Keys.NumPad0, Keys.OemPeriod, Keys.Decimal, Keys.D5, Keys.D5 Or Keys.Shift}.Select(Typed))
            Box.Text = "note"
            Box.SelectAll()
            Size.Text = "10.5"
            ' Enter applies the typed size to the current selection, which covers the whole text
            ' here, so the selection font reads back as 10.5 points.
            Typed(Keys.Enter)
            Assert.Equal(10.5F, Box.SelectionFont.SizeInPoints)
            Assert.True(Answers.Done)
        End Using
    End Sub
End Class
