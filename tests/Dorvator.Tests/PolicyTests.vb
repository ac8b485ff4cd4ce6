Imports Dorvator.Application
Imports Dorvator.Data.DataStorage
Imports Policy = Dorvator.Data.DataStorage.PasswordStorage.Field.PolicyType
Imports CharPolicy = Dorvator.Data.DataStorage.PasswordStorage.Field.CharacterPolicyType

''' <summary>
''' The rules the entry sheet keeps for a password field: what its generator button makes for
''' each policy, and the message OK shows when a typed value breaks the policy.
''' </summary>
Public Class PolicyTests
    ''' <summary>
    ''' An entry of a template with one password field of the given policy and length; Rule may
    ''' add character policies (-1 is the general one, n the nth character) or a banned word;
    ''' DigitFirst stores a rule that character 1 is a digit ahead of it.
    ''' </summary>
    Private Shared Function Sheet(ByVal Type As Policy, ByVal Min As Integer, ByVal Max As Integer, ByVal Rule As CharPolicy, ByVal Index As Integer, ByVal Chars As String, Optional ByVal Banned As String = Nothing, Optional ByVal DigitFirst As Boolean = False) As PasswordForm
        ' Each call builds a new storage and form, so sheets made in the same test share no state.
        ' The caller must dispose the returned form.
        Dim DS As New PasswordStorage
        Dim TemplateGuid As Guid = DS.AddTemplateRow()
        ' The password field is field 0 of the template, and every AddPolicy and AddIllegalWord
        ' call below addresses it as 0.
        DS.Fields.AddRow(TemplateGuid, "Password", "", PasswordStorage.FieldType.Password, Min, Max, Type, "")
        ' Stored before Rule, so a general rule (Index -1) then follows a rule for character 1.
        ' The Behind sheets check that both rules still hold.
        If DigitFirst Then DS.Fields.AddPolicy(TemplateGuid, 0, CharPolicy.CharacterMustBeDigit, 1)
        ' Undefined adds no character policy. The length-only and type-only cases use it.
        If Rule <> CharPolicy.Undefined Then DS.Fields.AddPolicy(TemplateGuid, 0, Rule, Index, Chars)
        If Banned IsNot Nothing Then DS.Fields.AddIllegalWord(TemplateGuid, 0, Banned)
        Dim Form As New PasswordForm(AppInfo, DS, Entry(DS, TemplateGuid), False)
        Form.Show()
        Return Form
    End Function

    Private Shared Function Generated(ByVal Form As PasswordForm) As String
        ' Single throws unless exactly one box is found, which holds because each sheet has one
        ' password field.
        Dim Box As RichTextBox = Jobs.Boxes(Form.PasswordControl1).Single()
        ' The generator button is taken as the only Button among the box's siblings. Clicking it
        ' writes a new value into the box, which is then read back.
        Box.Parent.Controls.OfType(Of Button)().Single().PerformClick()
        Return Box.Text
    End Function

    <Theory>
    <InlineData(Policy.NoCharacterRestrictions, "^[!-}]{8,12}$")>
    <InlineData(Policy.OnlyDigits, "^[0-9]{8,12}$")>
    <InlineData(Policy.OnlyLetters, "^[A-Za-z]{8,12}$")>
    <InlineData(Policy.OnlyCapitalLetters, "^[A-Z]{8,12}$")>
    <InlineData(Policy.OnlyLowercaseLetters, "^[a-z]{8,12}$")>
    <InlineData(Policy.OnlyLettersAndDigits, "^[A-Za-z0-9]{8,12}$")>
    <InlineData(Policy.AdvancedPolicies, "^[!-}]{8,12}$")>
    Public Sub GeneratedPasswordKeepsThePolicyTypeAndLength(ByVal Type As Policy, ByVal Pattern As String)
        ' Lengths 8 to 12 and no character policy. Twenty rounds make a random value that breaks
        ' the pattern likely to show. [!-}] is the ASCII range from ! to }, so space and ~ must
        ' never be generated.
        Using Form As PasswordForm = Sheet(Type, 8, 12, CharPolicy.Undefined, 0, "")
            For Round As Integer = 1 To 20
                Assert.Matches(Pattern, Generated(Form))
            Next
        End Using
    End Sub

    ''' <summary>Each character policy, as the general rule (also when stored after the rule of
    ''' character 1) and as the rule of character 2 only.</summary>
    <Theory>
    <InlineData(CharPolicy.CharacterMustBeDigit, "[0-9]")>
    <InlineData(CharPolicy.CharacterMustBeLetter, "[A-Za-z]")>
    <InlineData(CharPolicy.CharacterMustBeCapitalLetter, "[A-Z]")>
    <InlineData(CharPolicy.CharacterMustBeLowercaseLetter, "[a-z]")>
    <InlineData(CharPolicy.CharacterMustBeEitherDigitOrLetter, "[A-Za-z0-9]")>
    <InlineData(CharPolicy.CharacterMustBeOneOfTheseSpecifiedCharacters, "[x#7]")>
    <InlineData(CharPolicy.CharacterCanNotBeOneOfTheseSpecifiedCharacters, "[^x#7]")>
    <InlineData(CharPolicy.CharacterCanBeAnything, "[!-}]")>
    Public Sub GeneratedPasswordKeepsEachCharacterPolicy(ByVal Rule As CharPolicy, ByVal Character As String)
        ' Three sheets with length exactly 10. General has only the tested rule for every
        ' character. Behind has a digit rule for character 1 stored ahead of the same general
        ' rule. Second applies the rule to character 2 alone. For example, with "x#7" and
        ' must-be-one-of, General yields ten characters out of x, # and 7.
        Using General As PasswordForm = Sheet(Policy.AdvancedPolicies, 10, 10, Rule, -1, "x#7"),
              Behind As PasswordForm = Sheet(Policy.AdvancedPolicies, 10, 10, Rule, -1, "x#7", DigitFirst:=True),
              Second As PasswordForm = Sheet(Policy.AdvancedPolicies, 10, 10, Rule, 2, "x#7")
            For Round As Integer = 1 To 20
                Assert.Matches("^" & Character & "{10}$", Generated(General))
                ' The rule for character 1 wins over the general rule at position 1, so only the
                ' other nine characters follow Character.
                Assert.Matches("^[0-9]" & Character & "{9}$", Generated(Behind))
                ' Character 2 keeps the rule, and positions 1 and 3 to 10 only need to lie in ! to
                ' }.
                Assert.Matches("^[!-}]" & Character & "[!-}]{8}$", Generated(Second))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub GeneratedPasswordLeavesOutBannedWords()
        ' With only a and b allowed over 12 characters, "aab" would turn up often by chance. Its
        ' absence in 20 rounds shows that the generator avoids the banned word.
        Using Form As PasswordForm = Sheet(Policy.AdvancedPolicies, 12, 12, CharPolicy.CharacterMustBeOneOfTheseSpecifiedCharacters, -1, "ab", "aab")
            For Round As Integer = 1 To 20
                Assert.DoesNotContain("aab", Generated(Form))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Each row gives the field setup, the typed value and the exact message. Positions count from
    ''' 1: "ab1" breaks the digit rule at position 2 because 'b' is there. When Min equals Max the
    ''' wording changes to "exactly 5". In the last row, '1' passes the digit rule for character 1
    ''' though it is not in "ab", 'a' passes the general rule, and 'c' at position 3 is reported.
    ''' </summary>
    <Theory>
    <InlineData(Policy.NoCharacterRestrictions, 5, 12, CharPolicy.Undefined, 0, "", "abc", "The password is too short. It must be between 5 and 12 characters long.")>
    <InlineData(Policy.NoCharacterRestrictions, 5, 5, CharPolicy.Undefined, 0, "", "abc", "The password is too short. It must be exactly 5 characters long.")>
    <InlineData(Policy.NoCharacterRestrictions, 1, 2, CharPolicy.Undefined, 0, "", "abc", "The password is too long. It must be between 1 and 2 characters long.")>
    <InlineData(Policy.OnlyDigits, 1, 9, CharPolicy.Undefined, 0, "", "12a", "The password may contain digits only.")>
    <InlineData(Policy.OnlyLowercaseLetters, 1, 9, CharPolicy.Undefined, 0, "", "abC", "The password may contain lower-case letters only.")>
    <InlineData(Policy.AdvancedPolicies, 1, 9, CharPolicy.CharacterMustBeDigit, 2, "", "ab1", "The character at position 2 must be a digit.")>
    <InlineData(Policy.AdvancedPolicies, 1, 9, CharPolicy.CharacterMustBeOneOfTheseSpecifiedCharacters, -1, "ab", "abc", "The character at position 3 must be one of these characters: ab")>
    <InlineData(Policy.AdvancedPolicies, 1, 9, CharPolicy.CharacterCanNotBeOneOfTheseSpecifiedCharacters, -1, "c", "abc", "The character at position 3 must not be one of these characters: c")>
    <InlineData(Policy.AdvancedPolicies, 1, 9, CharPolicy.CharacterMustBeOneOfTheseSpecifiedCharacters, -1, "ab", "1ac", "The character at position 3 must be one of these characters: ab", True)>
    Public Sub OkNamesTheBrokenRuleAndKeepsTheSheetOpen(ByVal Type As Policy, ByVal Min As Integer, ByVal Max As Integer, ByVal Rule As CharPolicy, ByVal Index As Integer, ByVal Chars As String, ByVal Value As String, ByVal Message As String, Optional ByVal DigitFirst As Boolean = False)
        Using Form As PasswordForm = Sheet(Type, Min, Max, Rule, Index, Chars, DigitFirst:=DigitFirst), Answers As New Dialogs
            Jobs.Boxes(Form.PasswordControl1).Single().Text = Value
            ' Queues OK as the answer to the message box that the refused OK shows. Messages
            ' collects the box texts.
            Answers.Message(DialogResult.OK)
            Form.butOk.PerformClick()
            Assert.Equal({Message}, Answers.Messages)
            ' DialogResult stays None, so the sheet is not closed.
            Assert.Equal(DialogResult.None, Form.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub OkRefusesABannedWordInAnyCase()
        ' The banned word is "secret" in lower case. It is found inside "mySecret1", with a
        ' capital S and other characters around it.
        Using Form As PasswordForm = Sheet(Policy.NoCharacterRestrictions, 1, 30, CharPolicy.Undefined, 0, "", "secret"), Answers As New Dialogs
            Jobs.Boxes(Form.PasswordControl1).Single().Text = "mySecret1"
            Answers.Message(DialogResult.OK)
            Form.butOk.PerformClick()
            Assert.Equal({"The password contains a word that is not allowed."}, Answers.Messages)
        End Using
    End Sub
End Class
