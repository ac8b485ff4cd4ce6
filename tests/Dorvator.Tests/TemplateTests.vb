Imports System.IO
Imports System.Reflection
Imports Dorvator.Application
Imports Dorvator.Data.DataStorage
Imports Dorvator.UI.Dialog
Imports Policy = Dorvator.Data.DataStorage.PasswordStorage.Field.PolicyType
Imports CharPolicy = Dorvator.Data.DataStorage.PasswordStorage.Field.CharacterPolicyType

''' <summary>
''' Tests the template designer, the template list, the advanced-policy and dynamic-password
''' dialogs, and templates read back from .pmt files. The program is driven through MainForm's
''' menus, with answers queued on Running's Dialogs for the dialogs the menus open and on Inner
''' Dialogs objects for dialogs opened from inside them.
''' </summary>
Public Class TemplateTests
    Private Shared ReadOnly Property TemplateFolder As String
        Get
            ' The designer saves templates here and the template list lists this folder. Tests
            ' read saved files from it and put prepared files into it.
            Return Path.Combine(ProductFolder, "My Password Templates")
        End Get
    End Property

    ''' <summary>File→New template: names the template, adds a field of each given combo type and
    ''' goes on to the policies tab, where Act goes on (Inner answers the dialogs it opens).</summary>
    Private Shared Sub NewTemplate(ByVal App As Running, ByVal Name As String, ByVal Types As Integer(), ByVal Act As Action(Of TemplateDesigner, Dialogs))
        ' The whole script runs inside the designer's queued answer, while the designer is open.
        ' Inner is disposed when the script ends.
        App.Dialogs.Answer(Of TemplateDesigner)(
            Sub(d)
                Using Inner As New Dialogs
                    d.txtName.Text = Name
                    ' Two Next clicks move from the name page to the page where fields are added.
                    d.butNext.PerformClick()
                    d.butNext.PerformClick()
                    For i As Integer = 0 To Types.Length - 1
                        d.txtFieldName.Text = "F" & i
                        ' Types are indexes into the field-type combo. The first test shows 0, 1,
                        ' 2 and 3 saved as TextBox, Password, DateField and Checkbox.
                        d.cboFieldType.SelectedIndex = Types(i)
                        d.butAdd.PerformClick()
                    Next
                    d.butNext.PerformClick()
                    Act(d, Inner)
                End Using
            End Sub)
        ' The menu click shows the designer, and the queued answer above runs while it is open.
        App.Main.mnuNewTemplate.PerformClick()
    End Sub

    ''' <summary>Types Text into a box as the user does: the box gets the text and its key handler
    ''' sees the last key (Backspace for an emptied box).</summary>
    Private Shared Sub Typed(ByVal Box As TextBox, ByVal Text As String)
        Box.Text = Text
        ' Setting Text raises no KeyPress, so the protected OnKeyPress is raised through Raise. An
        ' emptied box sends ChrW(8), so ",9" gives the minimum box ChrW(8) and the maximum box
        ' '9'.
        Raise(Box, "OnKeyPress", New KeyPressEventArgs(If(Text = "", ChrW(8), Text.Last())))
    End Sub

    Private Shared Function Texts(ByVal Items As IEnumerable) As String()
        ' ListView rows give their Text and other items, such as list box strings, go through
        ' CStr, so one helper reads both kinds of list.
        Return Items.Cast(Of Object)().Select(Function(i) If(TypeOf i Is ListViewItem, CType(i, ListViewItem).Text, CStr(i))).ToArray()
    End Function

    ''' <summary>
    ''' Builds a template whose name is the file name without extension, "Other" for a path ending
    ''' in Other.pmt, and whose description is "About " plus that name. The policy type is set on
    ''' field 0 only.
    ''' </summary>
    Private Shared Function SavedTemplate(ByVal FileName As String, ByVal Policy As Policy, ByVal ParamArray Fields As PasswordStorage.FieldType()) As PasswordStorage
        Dim DS As New PasswordStorage
        Dim T As Guid = Template(DS, Fields)
        DS.TemplateName("", T) = Path.GetFileNameWithoutExtension(FileName)
        DS.TemplateDescription("", T) = "About " & DS.TemplateName("", T)
        DS.Fields.SetPolicyType(T, 0, Policy)
        Return DS
    End Function

    <Fact>
    Public Sub NewTemplateIsSavedWithEachFieldTypeAndItsPolicy()
        Using App As New Running()
            Dim Tested As String = Nothing, Icon As Integer
            ' Five fields: F0 to F4 of combo types 0, 1, 2, 3 and 0. F1 is the only password
            ' field.
            NewTemplate(App, "Each", {0, 1, 2, 3, 0},
                Sub(d, Inner)
                    ' Back on the fields page, F0 is renamed Notes and Apply stores the change.
                    ' Clear resets the edit boxes, and the fifth field, F4, is removed.
                    d.butPrev.PerformClick()
                    d.lstCreated.Items(0).Selected = True
                    d.txtFieldName.Text = "Notes"
                    d.butApply.PerformClick()
                    d.butClear.PerformClick()
                    d.lstCreated.Items(4).Selected = True
                    d.butRemove.PerformClick()
                    ' A second Prev reaches the icon page. The chosen icon's ImageIndex is kept
                    ' and compared with the saved TemplateIcon1.
                    d.butPrev.PerformClick()
                    d.lstIcons.Items(0).Selected = True
                    Icon = d.lstIcons.Items(0).ImageIndex
                    ' Selecting tab 3 directly shows the password-field list again, without going
                    ' through Next.
                    d.TabControl.SelectedIndex = 3
                    ' Row 0 is F1. Its limits are read back from the saved file at index 0 even
                    ' though F1 is the template's second field.
                    d.lstPasswordFields.Items(0).Selected = True
                    d.txtMinimumChars.Text = "4"
                    d.txtMaximumChars.Text = "8"
                    ' Works because the combo's order matches the PolicyType values, so the enum
                    ' value serves as the index.
                    d.cboPolicyType.SelectedIndex = Policy.OnlyDigits
                    d.butApplyPolicy.PerformClick()
                    d.butNext.PerformClick()
                    ' Queued on Inner before butTest, whose test sheet is a PasswordForm. Its
                    ' title is captured and the sheet is cancelled.
                    Inner.Answer(Of PasswordForm)(Sub(p)
                                                      Tested = p.Text
                                                      p.butCancel.PerformClick()
                                                  End Sub)
                    d.butTest.PerformClick()
                    ' Finished saves the template as Each.pmt in TemplateFolder, which the asserts
                    ' below open.
                    d.butFinished.PerformClick()
                End Sub)
            Assert.True(App.Dialogs.Done)
            Assert.Equal("Test entry", Tested)

            Dim DS As New PasswordStorage(Path.Combine(TemplateFolder, "Each.pmt"))
            Dim T As Guid = DS.TemplateGUIDbyIndex(0)
            Assert.Equal(Icon, DS.TemplateIcon1(T))
            ' Notes replaced F0's name and F4 was removed, so four fields remain in their original
            ' order.
            Assert.Equal({"Notes", "F1", "F2", "F3"}, Enumerable.Range(0, DS.Fields.Count(T)).Select(Function(i) DS.Fields.GetFieldName(T, i, "")))
            Assert.Equal(New PasswordStorage.FieldType() {PasswordStorage.FieldType.TextBox, PasswordStorage.FieldType.Password, PasswordStorage.FieldType.DateField, PasswordStorage.FieldType.Checkbox},
                         Enumerable.Range(0, 4).Select(Function(i) DS.Fields.GetFieldType(T, i)).ToArray())
            Assert.Equal({4, 8}, {DS.Fields.GetMinimumNumberOfCharacters(T, 0), DS.Fields.GetMaximumNumberOfCharacters(T, 0)})
            Assert.Equal(Policy.OnlyDigits, DS.Fields.GetPolicyType(T, 0))
        End Using
    End Sub

    <Fact>
    Public Sub OpenTemplateListsTheFolderOpensAnotherFileAndReopensItInTheDesigner()
        Using App As New Running()
            ' Listed goes into the template folder. Other and the text file go into fresh folders
            ' elsewhere and are reached only through the open-file dialog.
            SavedTemplate("Listed", Policy.OnlyLetters, PasswordStorage.FieldType.Password).Save(Path.Combine(TemplateFolder, "Listed.pmt"))
            Dim Other As String = Path.Combine(Running.NewFolder(), "Other.pmt")
            SavedTemplate(Other, Policy.DynamicPassword, PasswordStorage.FieldType.Password, PasswordStorage.FieldType.Checkbox).Save(Other)
            Dim NotATemplate As String = Path.Combine(Running.NewFolder(), "Words.txt")
            File.WriteAllText(NotATemplate, "pass" & vbCrLf)
            Dim Listed As String() = Nothing, Chosen As String() = Nothing, Tested As String = Nothing
            Dim Told As String = Nothing
            Dim Reopened As String() = Nothing, Policies As String() = Nothing

            App.Dialogs.Answer(Of TemplateList)(
                Sub(t)
                    Using Inner As New Dialogs
                        Listed = Texts(t.lstTemplates.Items)
                        t.lstTemplates.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Listed").Selected = True
                        ' Backslashes become slashes, so GetFileName splits off the name whichever
                        ' separator the path uses.
                        Chosen = {t.txtDescription.Text, Path.GetFileName(t.txtFilename.Text.Replace("\", "/"))}
                        ' Inner answers two file dialogs in turn. The text file comes first and is
                        ' refused with a message, answered OK. Other.pmt comes second, and its
                        ' test sheet meets the PasswordForm answer. Told is read between the two
                        ' open-file clicks.
                        Inner.File(NotATemplate).Message(DialogResult.OK).File(Other).Answer(Of PasswordForm)(
                            Sub(p)
                                ' Joins the sheet's label texts. A field named Field0 shows up as
                                ' "Field0:".
                                Tested = String.Join(",", Sheets.All(Of Label)(p.PasswordControl1).Select(Function(l) l.Text))
                                p.butCancel.PerformClick()
                            End Sub)
                        t.butOpenFile.PerformClick()
                        Told = Inner.Messages.Single()
                        t.butOpenFile.PerformClick()
                        t.butTest.PerformClick()
                        ' OK opens the template opened last, Other.pmt, in the designer: its
                        ' fields Field0 and Field1 and its dynamic policy, not Listed's, appear in
                        ' the assertions.
                        t.butOk.PerformClick()
                    End Using
                End Sub).Answer(Of TemplateDesigner)(
                Sub(d)
                    Reopened = Texts(d.lstCreated.Items)
                    ' The password row's cells are name, minimum, maximum and policy text.
                    ' Template stored 0 and 100 as the limits.
                    Policies = d.lstPasswordFields.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()
                    d.butCancel.PerformClick()
                End Sub)
            App.Main.mnuOpenTemplate.PerformClick()

            Assert.True(App.Dialogs.Done)
            Assert.Contains("Listed", Listed)
            Assert.Equal({"About Listed", "Listed.pmt"}, Chosen)
            Assert.Contains("not a valid password template", Told)
            Assert.Contains("Field0:", Tested)
            Assert.Equal({"Field0", "Field1"}, Reopened)
            Assert.Equal({"Field0", "0", "100", "Dynamic password"}, Policies)
        End Using
    End Sub

    <Fact>
    Public Sub AdvancedPoliciesOfTheSecondPasswordFieldAreKeptOnOkAndDroppedOnCancel()
        Using App As New Running()
            Dim Positions As Integer
            ' Two password fields. The policies below go to the second, and the first must keep
            ' Template's defaults.
            NewTemplate(App, "Advanced", {1, 1},
                Sub(d, Inner)
                    d.lstPasswordFields.Items(1).Selected = True
                    d.txtMinimumChars.Text = "6"
                    d.txtMaximumChars.Text = "10"
                    d.cboPolicyType.SelectedIndex = Policy.AdvancedPolicies
                    ' Two AdvancedPolicies answers, one for each butAdvanced click: the first
                    ' before Apply and the second after it.
                    Inner.Answer(Of AdvancedPolicies)(
                        Sub(a)
                            ' With 10 typed as the maximum, cboChar has 11 entries. A later test
                            ' finds 5 entries for a maximum of 4, one more than the maximum each
                            ' time.
                            Positions = a.cboChar.Items.Count
                            ' Entry 1 stands for character 1: the stored character indexes read
                            ' back as -1 and 1.
                            a.cboChar.SelectedIndex = 1
                            a.cboPolicyType.SelectedIndex = CharPolicy.CharacterMustBeCapitalLetter
                            a.butAddPolicy.PerformClick()
                            a.tbMain.SelectedIndex = 1
                            a.txtWord.Text = "qwerty"
                            a.butAddWord.PerformClick()
                            a.butOk.PerformClick()
                        End Sub).Answer(Of AdvancedPolicies)(
                        Sub(a)
                            ' Adds a rule for character 2 and then cancels. Character 2 is missing
                            ' from the stored indexes, so the cancel dropped it.
                            a.cboChar.SelectedIndex = 2
                            a.butAddPolicy.PerformClick()
                            a.butCancel.PerformClick()
                        End Sub)
                    d.butAdvanced.PerformClick()
                    ' Apply stores 6 to 10 and the AdvancedPolicies type for the second field,
                    ' together with what the first dialog kept.
                    d.butApplyPolicy.PerformClick()
                    d.butAdvanced.PerformClick()
                    d.butNext.PerformClick()
                    d.butFinished.PerformClick()
                End Sub)
            Assert.True(App.Dialogs.Done)
            Assert.Equal(11, Positions)

            Dim DS As New PasswordStorage(Path.Combine(TemplateFolder, "Advanced.pmt"))
            Dim T As Guid = DS.TemplateGUIDbyIndex(0)
            ' The first password field keeps the 0 to 100 limits and has no character policies.
            Assert.Equal({0, 100, 0}, {DS.Fields.GetMinimumNumberOfCharacters(T, 0), DS.Fields.GetMaximumNumberOfCharacters(T, 0), DS.Fields.CountPasswordPolicies(T, 0)})
            Assert.Equal({6, 10}, {DS.Fields.GetMinimumNumberOfCharacters(T, 1), DS.Fields.GetMaximumNumberOfCharacters(T, 1)})
            Assert.Equal(Policy.AdvancedPolicies, DS.Fields.GetPolicyType(T, 1))
            ' A -1 row is stored though only character 1 was added. The general row is always
            ' there, as the first AdvancedPolicies list in a later test also shows.
            Assert.Equal({-1, 1}, Enumerable.Range(0, DS.Fields.CountPasswordPolicies(T, 1)).Select(Function(i) DS.Fields.GetCharacterIndexByPolicyIndex(T, 1, i)))
            Assert.Equal(CharPolicy.CharacterMustBeCapitalLetter, DS.Fields.GetCharacterPolicyTypeByCharacterIndex(T, 1, 1))
            Assert.Equal("qwerty", DS.Fields.GetIllegalWord(T, 1, 0))
        End Using
    End Sub

    <Fact>
    Public Sub DynamicPasswordOpensForThatPolicyAndOkClosesIt()
        Using App As New Running()
            Dim Result As DialogResult, Port As String = Nothing, Row As String = Nothing
            NewTemplate(App, "Dynamic", {1},
                Sub(d, Inner)
                    d.lstPasswordFields.Items(0).Selected = True
                    d.cboPolicyType.SelectedIndex = Policy.DynamicPassword
                    Inner.Answer(Of DynamicPassword)(
                        Sub(p)
                            p.txtServerAddress.Text = "otp.example"
                            p.txtPort.Select()
                            ' The port is typed as "0080" and read back as "80" once focus has
                            ' moved to txtKey.
                            p.txtPort.Text = "0080"
                            p.txtKey.Select()
                            p.txtKey.Text = "k3y"
                            Port = p.txtPort.Text
                            p.butOk.PerformClick()
                            Result = p.DialogResult
                            p.Close()
                        End Sub)
                    d.butDynamicPassword.PerformClick()
                    d.butApplyPolicy.PerformClick()
                    ' SubItems(3) is the policy column of the password row.
                    Row = d.lstPasswordFields.Items(0).SubItems(3).Text
                    ' Cancel closes the designer without saving.
                    d.butCancel.PerformClick()
                End Sub)
            Assert.True(App.Dialogs.Done)
            Assert.Equal(DialogResult.OK, Result)
            Assert.Equal("80", Port)
            Assert.Equal("Dynamic password", Row)
        End Using
    End Sub

    <Fact>
    Public Sub NewEntryFromATemplateKeepsItsPoliciesWhenAPasswordIsGenerated()
        Using App As New Running()
            ' A 6-character field: every character must be a or b by the general rule, character 1
            ' must be a digit, and "aaa" is banned. The file is saved into the template folder, so
            ' the template list offers it as "Pin".
            Dim DS As PasswordStorage = SavedTemplate("Pin", Policy.AdvancedPolicies, PasswordStorage.FieldType.Password)
            Dim T As Guid = DS.TemplateGUIDbyIndex(0)
            DS.Fields.SetMinimumNumberOfCharacters(T, 0, "6")
            DS.Fields.SetMaximumNumberOfCharacters(T, 0, "6")
            DS.Fields.AddPolicy(T, 0, CharPolicy.CharacterMustBeOneOfTheseSpecifiedCharacters, -1, "ab")
            DS.Fields.AddPolicy(T, 0, CharPolicy.CharacterMustBeDigit, 1)
            DS.Fields.AddIllegalWord(T, 0, "aaa")
            DS.Save(Path.Combine(TemplateFolder, "Pin.pmt"))
            Dim Generated As New List(Of String), Result As DialogResult

            ' A new database is opened first. The answers queued next are for mnuViewNewDataSheet,
            ' which shows the template list and then an entry sheet of the chosen template.
            App.Main.mnuNewDatabase.PerformClick()
            App.Dialogs.Answer(Of TemplateList)(
                Sub(l)
                    l.lstTemplates.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Pin").Selected = True
                    l.butOk.PerformClick()
                End Sub).Answer(Of PasswordForm)(
                Sub(p)
                    Dim Box As RichTextBox = Sheets.All(Of RichTextBox)(p.PasswordControl1).First(Function(b) b.Tag IsNot Nothing)
                    For i As Integer = 1 To 20
                        ' Takes the first button whose Tag is a string containing a comma, which
                        ' is the generator for the password box.
                        Sheets.All(Of Button)(p.PasswordControl1).First(Function(b) TypeOf b.Tag Is String AndAlso CStr(b.Tag).Contains(",")).PerformClick()
                        Generated.Add(Box.Text)
                    Next
                    p.butOk.PerformClick()
                    Result = p.DialogResult
                End Sub)
            App.Main.mnuViewNewDataSheet.PerformClick()

            Assert.True(App.Dialogs.Done)
            Assert.Equal(DialogResult.OK, Result)
            Assert.All(Generated, Sub(g)
                                      ' The digit rule for character 1 wins over the general rule
                                      ' there, so a correct value reads like "7abbab".
                                      Assert.Matches("^[0-9][ab]{5}$", g)
                                      Assert.DoesNotContain("aaa", g)
                                  End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub MinimumAndMaximumAreStoredOnlyWhenGivenAndInOrder()
        Using App As New Running()
            Dim Told As New List(Of String), Rows As New List(Of String)
            NewTemplate(App, "Lengths", {1},
                Sub(d, Inner)
                    d.lstPasswordFields.Items(0).Selected = True
                    ' ",9" has no minimum, "5," has no maximum, "9,5" has the minimum above the
                    ' maximum, and "5,9" is valid. Each of the first three is refused with an
                    ' InformationDialog, which gets an answer queued only for those pairs.
                    For Each Pair As String In {",9", "5,", "9,5", "5,9"}
                        Dim MinMax As String() = Pair.Split(","c)
                        Typed(d.txtMinimumChars, MinMax(0))
                        Typed(d.txtMaximumChars, MinMax(1))
                        If Pair <> "5,9" Then Inner.Answer(Of InformationDialog)(Sub(i)
                                                                                         Told.Add(i.txtMessage.Text)
                                                                                         i.butClose.PerformClick()
                                                                                     End Sub)
                        d.butApplyPolicy.PerformClick()
                        ' Cells 1 and 2 are the stored minimum and maximum. They stay 0-100 until
                        ' the valid pair is applied.
                        Rows.Add(d.lstPasswordFields.Items(0).SubItems(1).Text & "-" & d.lstPasswordFields.Items(0).SubItems(2).Text)
                    Next
                    d.butCancel.PerformClick()
                End Sub)
            Assert.True(App.Dialogs.Done)
            Assert.Equal({"0-100", "0-100", "0-100", "5-9"}, Rows)
            Assert.Equal(3, Told.Count)
            ' Told(2) belongs to "9,5", the pair with the minimum larger than the maximum.
            Assert.Contains("must not be smaller", Told(2))
        End Using
    End Sub

    <Fact>
    Public Sub WordsNeedThreeCharactersOnceAndAListIsImportedLineByLine()
        Using App As New Running(), Answers As New Dialogs
            Dim DS As New PasswordStorage
            Dim T As Guid = Template(DS, PasswordStorage.FieldType.Password)
            Dim List As String = Path.Combine(Running.NewFolder(), "words.txt")
            ' The lines are separated by CRLF, LF and CR, and "last" has no break after it. "#
            ' list" is a line starting with #, "xy" has two characters, and the quotes around
            ' secret and the apostrophe in it's are to be dropped.
            File.WriteAllText(List, "# list" & vbCrLf & "pass" & vbCrLf & "xy" & vbCrLf & """secret""" & vbLf & "it's" & vbCr & "last")
            Dim Told As New List(Of String)
            Dim Close As Action(Of InformationDialog) = Sub(i)
                                                            Told.Add(i.txtMessage.Text)
                                                            i.butClose.PerformClick()
                                                        End Sub
            Using Form As New AdvancedPolicies(AppInfo, DS, 0)
                Form.Show()
                Form.tbMain.SelectedIndex = 1
                ' Two Close answers are queued for the two refusal messages, then the word-list
                ' file for the import's open dialog.
                Answers.Answer(Close).Answer(Close).File(List)
                ' "a b" and the second "qwerty" are refused with a message each, which is why Told
                ' ends with two entries. Only the first "qwerty" is added.
                For Each Word As String In {"a b", "qwerty", "qwerty"}
                    Form.txtWord.Text = Word
                    Form.butAddWord.PerformClick()
                Next
                Form.butImportWordlist.PerformClick()
                ' "# list" and "xy" are left out without a message: Told stays at two.
                Assert.Equal({"qwerty", "pass", "secret", "its", "last"}, Texts(Form.lstWords.Items))
            End Using
            ' A last line without a line break follows the same rules as the others.
            File.WriteAllText(List, "more" & vbCrLf & "#end")
            ' A second form on the same storage starts from the words stored so far and imports
            ' "more". "#end" is left out like "# list".
            Using Form As New AdvancedPolicies(AppInfo, DS, 0)
                Form.Show()
                Form.tbMain.SelectedIndex = 1
                Answers.File(List)
                Form.butImportWordlist.PerformClick()
            End Using
            Assert.True(Answers.Done)
            Assert.Equal(2, Told.Count)
            ' Neither form's OK is clicked, yet the storage holds all six words, so the dialog
            ' writes them to the storage as it goes.
            Assert.Equal({"qwerty", "pass", "secret", "its", "last", "more"}, Enumerable.Range(0, DS.Fields.CountIllegalWords(T, 0)).Select(Function(i) DS.Fields.GetIllegalWord(T, 0, i)))
        End Using
    End Sub

    <Fact>
    Public Sub CharacterPoliciesKeepOneRowPerCharacterAndTheCatchAll()
        Using App As New Running(), Answers As New Dialogs
            Dim DS As New PasswordStorage
            Dim T As Guid = Template(DS, PasswordStorage.FieldType.Password)
            ' A maximum of 4 gives cboChar 5 entries, as asserted below.
            DS.Fields.SetMaximumNumberOfCharacters(T, 0, "4")
            Using Form As New AdvancedPolicies(AppInfo, DS, 0)
                Form.Show()
                Assert.Equal({"-1"}, Form.lstPolicies.Items.Cast(Of ListViewItem).Select(Function(i) CStr(i.Tag)))
                Assert.Equal(5, Form.cboChar.Items.Count)
                ' Character 2 gets the can-not-be rule. Duplicates in "a1a2!1" are removed when
                ' focus leaves the box, with a message, leaving "a12!" in first-seen order.
                Form.cboChar.SelectedIndex = 2
                Form.cboPolicyType.SelectedIndex = CharPolicy.CharacterCanNotBeOneOfTheseSpecifiedCharacters
                Form.txtCharacters.Select()
                Form.txtCharacters.Text = "a1a2!1"
                Answers.Answer(Of InformationDialog)(Sub(i) i.butClose.PerformClick())
                Form.cboChar.Select()
                Assert.Equal("a12!", Form.txtCharacters.Text)
                Form.butAddPolicy.PerformClick()
                ' Character 2 now has a row, so Add is disabled until another character, here 3,
                ' is chosen.
                Assert.False(Form.butAddPolicy.Enabled)
                Form.cboChar.SelectedIndex = 3
                Assert.True(Form.butAddPolicy.Enabled)
                Form.butAddPolicy.PerformClick()
                Assert.Equal("a12!", DS.Fields.GetSpecifiedCharactersByCharacterIndex(T, 0, 2))

                Answers.Answer(Of QuestionDialog)(Sub(q) q.butYes.PerformClick())
                ' Every row except character 2's is selected, the general -1 row included. After
                ' Delete, -1 and 2 remain, so the general row is never deleted.
                For Each Row As ListViewItem In Form.lstPolicies.Items
                    Row.Selected = CInt(Row.Tag) <> 2
                Next
                Form.butDelete.PerformClick()
                Assert.Equal({-1, 2}, Enumerable.Range(0, DS.Fields.CountPasswordPolicies(T, 0)).Select(Function(i) DS.Fields.GetCharacterIndexByPolicyIndex(T, 0, i)))

                Answers.Answer(Of QuestionDialog)(Sub(q) q.butYes.PerformClick())
                ' Clear removes every character row after the Yes confirmation, leaving only the
                ' general -1 row.
                Form.butClear.PerformClick()
                Assert.Equal({"-1"}, Form.lstPolicies.Items.Cast(Of ListViewItem).Select(Function(i) CStr(i.Tag)))
            End Using
            Assert.True(Answers.Done)
        End Using
    End Sub

    <Fact>
    Public Sub OverwritePasswordFieldCopiesTheSourceField()
        Dim Target As New PasswordStorage
        Dim T As Guid = Template(Target, PasswordStorage.FieldType.Password, PasswordStorage.FieldType.Password)
        ' Source is a separate storage loaded from Target's XML, so the last assert only passes if
        ' the two share no field data.
        Dim Source As New PasswordStorage With {.XML = Target.XML}
        Source.Fields.SetMinimumNumberOfCharacters(T, 1, "7")
        Source.Fields.AddIllegalWord(T, 1, "secret")
        ' Copies password field 1 of Source onto field 0 of Target, bringing its minimum of 7 and
        ' the word "secret". Target's own field 1 keeps 0.
        Target.Fields.OverwritePasswordField(T, 0, 1, Source)
        Assert.Equal(7, Target.Fields.GetMinimumNumberOfCharacters(T, 0))
        Assert.Equal("secret", Target.Fields.GetIllegalWord(T, 0, 0))
        Assert.Equal(0, Target.Fields.GetMinimumNumberOfCharacters(T, 1))
    End Sub
End Class
