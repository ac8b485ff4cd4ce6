' Generates and checks passwords for the control's password fields, following per-field rules read
' from DataStorage.Fields, and lays out the selection outline around a chosen panel. Button and
' text box Tags are comma lists whose first item is a text box index and whose third is the
' template field GUID that keys every rule lookup. Generation picks a length between the field's
' minimum and maximum, then builds the password one character at a time from a cryptographic
' source, taking each character from the class that the field's policy type, or under advanced
' policies the policy for that position, allows. ValidateData applies the same length,
' illegal-word and character rules to typed text and stops at the first one broken.
' RedrawScaleRectangle places the handle buttons, and RedrawRectangle then fits the four border
' panels between them.
Imports System.Security.Cryptography
Imports System.Text
Imports Dorvator
Imports Dorvator.Utilities
Imports Dorvator.UI.Control
Imports AesLib
Imports Dorvator.Data
Imports Dorvator.Data.File
Imports Dorvator.Data.DataStorage
Imports Dorvator.Globalization.Language
Imports Dorvator.Error
Imports System.Xml.XPath

Partial Public Class PasswordControl
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' One cryptographic generator is shared by every instance of the control; SecureRnd locks on
    ''' it before each read, so concurrent callers draw from it one at a time.
    ''' </summary>
    Private Shared ReadOnly RandomGenerator As New RNGCryptoServiceProvider()
    ''' <summary>
    ''' Every random choice in the generator goes through this method, which turns four random bytes
    ''' into a fraction below one.
    ''' </summary>
    Private Shared Function SecureRnd() As Single
        'Returns a value in the range [0, 1) from a cryptographic random source
        Dim Bytes(3) As Byte
        SyncLock RandomGenerator
            RandomGenerator.GetBytes(Bytes)
        End SyncLock
        ' Shifting right by 8 keeps the top 24 bits, 0 to 16777215, and dividing by 2^24 gives at
        ' most 16777215/16777216. The numerator fits in 24 bits, so the Single conversion is exact
        ' and cannot round up to 1. Example: a value of &H80000000 shifts to 8388608, giving
        ' exactly 0.5.
        Return CSng((BitConverter.ToUInt32(Bytes, 0) >> 8) / 16777216.0)
    End Function
    ''' <summary>
    ''' Handler for a generator button. The first Tag item is the index of the target box in
    ''' PasswordTextBoxControls, and the third is the template field GUID used for every policy
    ''' lookup; the generated text replaces that box's content.
    ''' </summary>
    Private Sub PasswordGeneratorControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim butPasswordGenerator As Button = sender
        Dim RichTextBoxTag() As String = CType(butPasswordGenerator.Tag, String).Split(",")
        Dim FieldNumber As Integer = RichTextBoxTag(0)
        Dim TemplateFieldGuid As New Guid(RichTextBoxTag(2))
        Dim PassCode As String = ""
        Dim MinimumNumberOfCharacters As Integer = DataStorage.Fields.GetMinimumNumberOfCharacters(TemplateFieldGuid)
        Dim MaximumNumberOfCharacters As Integer = DataStorage.Fields.GetMaximumNumberOfCharacters(TemplateFieldGuid)
        Dim PasswordLength As Integer
        Dim PolicyType As PasswordStorage.Field.PolicyType
        Dim Character As String
        ' CInt rounds to nearest, so the length falls between the minimum and maximum inclusive.
        ' Example: minimum 8, maximum 12 and a random value of 0.6 give CInt(2.4) = 2, so 10
        ' characters.
        PasswordLength = CInt(SecureRnd() * (MaximumNumberOfCharacters - MinimumNumberOfCharacters)) + MinimumNumberOfCharacters
        PolicyType = DataStorage.Fields.GetPolicyType(TemplateFieldGuid)
        Dim N As Integer
        ' With a length of zero or less no characters are made and the text box receives an empty
        ' string.
        If PasswordLength > 0 Then
            For N = 0 To PasswordLength - 1 Step 1
                ' The policy type is read once before the loop and decides, for each position,
                ' which character class the next character comes from.
                Select Case PolicyType
                Case PasswordStorage.Field.PolicyType.AdvancedPolicies
                    ' Tries is set anew for each position, so the 10000 limit applies to each
                    ' character, not to the whole password.
                    Dim Tries As Integer = &H2710 'Try this many times to generate a word not included in the word list
                    Dim P As String
                    Dim N2, GetCharacterPolicyTypeByPolicyIndex, GeneralPolicyIndex As Integer
                    Dim CharacterPolicyTypeByCharacterIndex, CharacterPolicyTypeByPolicyIndex, IndexedCharacterPolicyType As PasswordStorage.Field.CharacterPolicyType
                    Dim UsesGeneralPolicy As Boolean
                    Dim SpecifiedCharacters As String
                    ' Each try restarts P from the characters accepted so far and appends one
                    ' candidate; it is kept only when the whole prefix P contains no illegal word,
                    ' so every accepted prefix is free of them.
                    Do
                        P = PassCode
                        CharacterPolicyTypeByCharacterIndex = PasswordStorage.Field.CharacterPolicyType.CharacterCanBeAnything
                        CharacterPolicyTypeByPolicyIndex = PasswordStorage.Field.CharacterPolicyType.Undefined 'First try to get a policy that applies on a specific character
                        ' Scans the field's policies in order. A policy whose character index is
                        ' -1 is general, and a later general one replaces an earlier one; a policy
                        ' whose character index equals N + 1, as those indices count from 1,
                        ' applies to this position and ends the scan, leaving the loop variable on
                        ' its index for the character-list lookup. Example: for N = 0 a policy
                        ' with index 1 matches.
                        For GetCharacterPolicyTypeByPolicyIndex = 0 To DataStorage.Fields.CountPasswordPolicies(TemplateFieldGuid) - 1
                            IndexedCharacterPolicyType = DataStorage.Fields.GetCharacterPolicyTypeByPolicyIndex(TemplateFieldGuid, GetCharacterPolicyTypeByPolicyIndex)
                            N2 = DataStorage.Fields.GetCharacterIndexByPolicyIndex(TemplateFieldGuid, GetCharacterPolicyTypeByPolicyIndex)
                            If N2 = -1 Then
                                CharacterPolicyTypeByCharacterIndex = IndexedCharacterPolicyType 'Get general policy
                                GeneralPolicyIndex = GetCharacterPolicyTypeByPolicyIndex
                            Else
                                If N2 - 1 = N Then
                                    CharacterPolicyTypeByPolicyIndex = IndexedCharacterPolicyType 'Get character specific policy
                                    Exit For
                                End If
                            End If
                        Next
                        ' UsesGeneralPolicy marks that no position-specific policy matched. It is used only to
                        ' choose which policy index supplies the character list below.
                        If CharacterPolicyTypeByPolicyIndex = PasswordStorage.Field.CharacterPolicyType.Undefined Then
                            ' When nothing matched and no general policy exists, this takes
                            ' CharacterCanBeAnything, the initial value set above.
                            CharacterPolicyTypeByPolicyIndex = CharacterPolicyTypeByCharacterIndex
                            UsesGeneralPolicy = True
                        Else
                            UsesGeneralPolicy = False
                        End If
                        Select Case CharacterPolicyTypeByPolicyIndex
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterCanBeAnything
                            ' Multiplying by 92.999 and truncating gives 0 to 92 before the
                            ' offset; for example 0.5 gives 46.4995, truncated to 46, so code 79,
                            ' which is "O".
                            Dim I As Integer = CInt(Fix(SecureRnd() * 92.999) + 33) 'ASCII 33-125
                            Character = Chr(I)
                            P = P & Character
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterCanNotBeOneOfTheseSpecifiedCharacters
                            If UsesGeneralPolicy Then 'General policy, has no conditions
                                ' For a general policy, the characters are read from that policy's
                                ' index.
                                SpecifiedCharacters = DataStorage.Fields.GetSpecifiedCharactersByPolicyIndex(TemplateFieldGuid, GeneralPolicyIndex)
                            Else 'Character specific policy, may have condition
                                SpecifiedCharacters = DataStorage.Fields.GetSpecifiedCharactersByPolicyIndex(TemplateFieldGuid, GetCharacterPolicyTypeByPolicyIndex)
                            End If
                            ' Characters are drawn until one is not in SpecifiedCharacters; if the
                            ' list covers every code from 33 to 125 the count reaches zero and
                            ' this throws instead of looping forever.
                            Dim TryForCharacter As Integer = &HF4240 'Try this many times to find a character not in the list of specified characters
                            Do
                                Dim I As Integer = CInt(Fix(SecureRnd() * 92.999) + 33) 'ASCII 33-125
                                Character = Chr(I)
                                TryForCharacter = TryForCharacter - 1
                                If TryForCharacter = 0 Then
                                    Throw New Exception("Too strict advanced policies, please remove some of the characters that can't be selected")
                                End If
                            Loop While InStr(SpecifiedCharacters, Character) > 0
                            P = P & Character
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterMustBeCapitalLetter
                            ' Offsets 0 to 25 from the code of "A" give "A" to "Z"; a random value
                            ' of 0.99 gives 25.74, truncated to 25, which is "Z".
                            Dim I As Integer = CInt(Fix(SecureRnd() * 25.999) + Asc("A"))
                            Character = Chr(I)
                            P = P & Character
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterMustBeDigit
                            ' Offsets 0 to 9 from the code of "0" give the digits "0" to "9".
                            Dim I As Integer = CInt(Fix(SecureRnd() * 9.999) + Asc("0"))
                            Character = Chr(I)
                            P = P & Character
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterMustBeEitherDigitOrLetter
                            ' A first draw picks letter or digit with even odds and, for letters,
                            ' a second draw picks the case, so a digit comes out about half the
                            ' time and each letter case about a quarter of the time.
                            If SecureRnd() >= 0.5 Then
                                Dim I As Integer = CInt(Fix(SecureRnd() * 25.999) + Asc("A"))
                                Character = Chr(I)
                                If SecureRnd() >= 0.5 Then Character = LCase(Character)
                                P = P & Character
                            Else
                                Dim I As Integer = CInt(Fix(SecureRnd() * 9.999) + Asc("0"))
                                Character = Chr(I)
                                P = P & Character
                            End If
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterMustBeLetter
                            Dim I As Integer = CInt(Fix(SecureRnd() * 25.999) + Asc("A"))
                            Character = Chr(I)
                            ' Lowercasing on half of the draws makes upper and lower case equally
                            ' likely.
                            If SecureRnd() >= 0.5 Then Character = LCase(Character)
                            P = P & Character
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterMustBeLowercaseLetter
                            ' Same offsets as capitals but from the code of "a", giving "a" to
                            ' "z".
                            Dim I As Integer = CInt(Fix(SecureRnd() * 25.999) + Asc("a"))
                            Character = Chr(I)
                            P = P & Character
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterMustBeOneOfTheseSpecifiedCharacters
                            If UsesGeneralPolicy Then 'General policy, has no conditions
                                SpecifiedCharacters = DataStorage.Fields.GetSpecifiedCharactersByPolicyIndex(TemplateFieldGuid, GeneralPolicyIndex)
                            Else 'Character specific policy, may have condition
                                SpecifiedCharacters = DataStorage.Fields.GetSpecifiedCharactersByPolicyIndex(TemplateFieldGuid, GetCharacterPolicyTypeByPolicyIndex)
                            End If
                            ' An empty list leaves no character to pick, so the policy is rejected
                            ' here before Substring is reached.
                            If SpecifiedCharacters.Length = 0 Then Throw New Exception("Bad character policy; no legal characters")
                            ' Subtracting 0.001 keeps the product below the list length, so the
                            ' index runs from 0 to Length - 1. Example: a four-character list and
                            ' 0.8 give 3.1992, truncated to 3, the last character.
                            Dim CharIndex As Integer = CInt(Fix(SecureRnd() * (SpecifiedCharacters.Length - 0.001)))
                            P = P & SpecifiedCharacters.Substring(CharIndex, 1)
                        Case Else
                            ' Unknown character policies stop generation with an exception;
                            ' ValidateData instead accepts characters under such policies.
                            Throw New Exception("Unknown character policy")
                        End Select
                        Tries = Tries - 1
                        ' Reaching zero means 10000 candidates for this position each completed an
                        ' illegal word, so generation gives up with an exception.
                        If Tries = 0 Then Throw New Exception("List of illegal words is too strict")
                    Loop Until DataStorage.Fields.ContainsIllegalWord(TemplateFieldGuid, P) = False
                    ' Only a candidate that passed is committed to PassCode, which the next
                    ' position builds on.
                    PassCode = P
                ' The simple policy types below append one character with no illegal-word check,
                ' using the same ranges as the matching advanced cases.
                Case PasswordStorage.Field.PolicyType.NoCharacterRestrictions
                    Dim I As Integer = CInt(Fix(SecureRnd() * 92.999) + 33) 'ASCII 33-125
                    Character = Chr(I)
                    PassCode = PassCode & Character
                Case PasswordStorage.Field.PolicyType.OnlyCapitalLetters
                    Dim I As Integer = CInt(Fix(SecureRnd() * 25.999) + Asc("A"))
                    Character = Chr(I)
                    PassCode = PassCode & Character
                Case PasswordStorage.Field.PolicyType.OnlyDigits
                    Dim I As Integer = CInt(Fix(SecureRnd() * 9.999) + Asc("0"))
                    Character = Chr(I)
                    PassCode = PassCode & Character
                Case PasswordStorage.Field.PolicyType.OnlyLetters
                    Dim I As Integer = CInt(Fix(SecureRnd() * 25.999) + Asc("A"))
                    Character = Chr(I)
                    If SecureRnd() >= 0.5 Then Character = LCase(Character)
                    PassCode = PassCode & Character
                Case PasswordStorage.Field.PolicyType.OnlyLettersAndDigits
                    If SecureRnd() >= 0.5 Then
                        Dim I As Integer = CInt(Fix(SecureRnd() * 25.999) + Asc("A"))
                        Character = Chr(I)
                        If SecureRnd() >= 0.5 Then Character = LCase(Character)
                        PassCode = PassCode & Character
                    Else
                        Dim I As Integer = CInt(Fix(SecureRnd() * 9.999) + Asc("0"))
                        Character = Chr(I)
                        PassCode = PassCode & Character
                    End If
                Case PasswordStorage.Field.PolicyType.OnlyLowercaseLetters
                    Dim I As Integer = CInt(Fix(SecureRnd() * 25.999) + Asc("a"))
                    Character = Chr(I)
                    PassCode = PassCode & Character
                ' An unrecognised policy type appends nothing, so the result is shorter than
                ' PasswordLength.
                Case Else
                End Select
            Next
        End If
        ' FieldNumber comes from the button's Tag and has to be a valid index into
        ' PasswordTextBoxControls.
        PasswordTextBoxControls(FieldNumber).Text = PassCode
    End Sub
    ''' <summary>
    ''' Returns False at the first rule broken, after showing a localised message and focusing the
    ''' box with the offending text selected; True means every box passed or was skipped. Checks run
    ''' in order: minimum length, maximum length, illegal words, then each character against the
    ''' field policy.
    ''' </summary>
    Public Function ValidateData() As Boolean
        If PasswordTextBoxControls Is Nothing Then Return True
        Dim N As Integer
        For N = 0 To UBound(PasswordTextBoxControls)
            Dim CurrentControl As RichTextBox = PasswordTextBoxControls(N)
            ' Missing boxes, empty boxes and fields whose template type is not Password are
            ' skipped, so an empty password passes whatever its minimum length.
            If CurrentControl Is Nothing Then GoTo NextField
            ' The text box Tag has the same layout as the generator button's, with the template
            ' field GUID as its third item.
            Dim RichTextBoxTag() As String = CType(CurrentControl.Tag, String).Split(",")
            Dim FieldInstanceGuid As New Guid(RichTextBoxTag(3))
            Dim TemplateFieldGuid As New Guid(RichTextBoxTag(2))
            Dim CurrentValue As String = CurrentControl.Text
            If CurrentValue.Length = 0 Then GoTo NextField
            If DataStorage.Fields.GetFieldType(TemplateFieldGuid) <> PasswordStorage.FieldType.Password Then GoTo NextField
            Dim MinimumNumberOfCharacters As Integer = DataStorage.Fields.GetMinimumNumberOfCharacters(TemplateFieldGuid)
            Dim MaximumNumberOfCharacters As Integer = DataStorage.Fields.GetMaximumNumberOfCharacters(TemplateFieldGuid)
            If CurrentValue.Length < MinimumNumberOfCharacters Then
                ' When minimum and maximum are equal the message names one exact length; otherwise
                ' %1 and %2 get the minimum and maximum.
                If MinimumNumberOfCharacters = MaximumNumberOfCharacters Then
                    MsgBox(Res.GetString("PasswordTooShortExactly").Replace("%1", MinimumNumberOfCharacters.ToString), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                Else
                    MsgBox(Res.GetString("PasswordTooShort").Replace("%1", MinimumNumberOfCharacters.ToString).Replace("%2", MaximumNumberOfCharacters.ToString), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                End If
                CurrentControl.Focus()
                CurrentControl.SelectAll()
                Return False
            End If
            ' The too-long message is filled like the too-short one, with the minimum as %1 and
            ' the maximum as %2.
            If CurrentValue.Length > MaximumNumberOfCharacters Then
                If MinimumNumberOfCharacters = MaximumNumberOfCharacters Then
                    MsgBox(Res.GetString("PasswordTooLongExactly").Replace("%1", MinimumNumberOfCharacters.ToString), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                Else
                    MsgBox(Res.GetString("PasswordTooLong").Replace("%1", MinimumNumberOfCharacters.ToString).Replace("%2", MaximumNumberOfCharacters.ToString), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                End If
                CurrentControl.Focus()
                CurrentControl.SelectAll()
                Return False
            End If
            ' The generator tests each growing prefix, while this tests the whole typed value at
            ' once.
            If DataStorage.Fields.ContainsIllegalWord(TemplateFieldGuid, CurrentValue) Then
                MsgBox(Res.GetString("IllegalWord"), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                CurrentControl.Focus()
                CurrentControl.SelectAll()
                Return False
            End If
            Dim PolicyType As PasswordStorage.Field.PolicyType = DataStorage.Fields.GetPolicyType(TemplateFieldGuid)
            Dim CurrentValueLength As Integer = CurrentValue.Length
            Dim Position As Integer
            If CurrentValueLength > 0 Then
                For Position = 0 To CurrentValueLength - 1
                    Dim CurrentCharacter As Char = CurrentValue.Substring(Position, 1)
                    Select Case PolicyType
                    Case PasswordStorage.Field.PolicyType.AdvancedPolicies
                        Dim GetCharacterPolicyTypeByPolicyIndex, GetCharacterIndexByPolicyIndex, GeneralPolicyIndex As Integer
                        Dim CharacterPolicyTypeByCharacterIndex, CharacterPolicyTypeByPolicyIndex, IndexedCharacterPolicyType As PasswordStorage.Field.CharacterPolicyType
                        Dim SpecifiedCharacters As String
                        CharacterPolicyTypeByCharacterIndex = PasswordStorage.Field.CharacterPolicyType.CharacterCanBeAnything
                        CharacterPolicyTypeByPolicyIndex = PasswordStorage.Field.CharacterPolicyType.Undefined 'First try to get a policy that applies on a specific character
                        ' Same resolution as the generator: the last general policy, index -1, is
                        ' the fallback, and the first policy whose 1-based character index equals
                        ' Position + 1 overrides it for this character.
                        For GetCharacterPolicyTypeByPolicyIndex = 0 To DataStorage.Fields.CountPasswordPolicies(TemplateFieldGuid) - 1
                            IndexedCharacterPolicyType = DataStorage.Fields.GetCharacterPolicyTypeByPolicyIndex(TemplateFieldGuid, GetCharacterPolicyTypeByPolicyIndex)
                            GetCharacterIndexByPolicyIndex = DataStorage.Fields.GetCharacterIndexByPolicyIndex(TemplateFieldGuid, GetCharacterPolicyTypeByPolicyIndex)
                            If GetCharacterIndexByPolicyIndex = -1 Then
                                CharacterPolicyTypeByCharacterIndex = IndexedCharacterPolicyType 'Get general policy
                                GeneralPolicyIndex = GetCharacterPolicyTypeByPolicyIndex
                            Else
                                If GetCharacterIndexByPolicyIndex - 1 = Position Then
                                    CharacterPolicyTypeByPolicyIndex = IndexedCharacterPolicyType 'Get character specific policy
                                    Exit For
                                End If
                            End If
                        Next
                        ' With no position-specific match this falls back to the last general
                        ' policy, or Any if there was none. Its characters are read from that
                        ' policy's index, as the generator reads them.
                        If CharacterPolicyTypeByPolicyIndex = PasswordStorage.Field.CharacterPolicyType.Undefined Then CharacterPolicyTypeByPolicyIndex = CharacterPolicyTypeByCharacterIndex : GetCharacterPolicyTypeByPolicyIndex = GeneralPolicyIndex
                        ' CharacterCanBeAnything accepts any character, and so does any policy
                        ' type with no case here.
                        Select Case CharacterPolicyTypeByPolicyIndex
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterCanBeAnything
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterCanNotBeOneOfTheseSpecifiedCharacters
                            SpecifiedCharacters = DataStorage.Fields.GetSpecifiedCharactersByPolicyIndex(TemplateFieldGuid, GetCharacterPolicyTypeByPolicyIndex)
                            If InStr(SpecifiedCharacters, CurrentCharacter.ToString) > 0 Then
                                ' The message gives the position counted from 1, while the
                                ' selection uses the 0-based Position to highlight just the
                                ' offending character.
                                MsgBox(Res.GetString("IllegalCharAtPos").Replace("%1", (Position + 1).ToString).Replace("%2", SpecifiedCharacters), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                                CurrentControl.Focus()
                                CurrentControl.Select(Position, 1)
                                Return False
                            End If
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterMustBeCapitalLetter
                            ' Char.IsUpper and the other Char tests below accept any Unicode
                            ' character of that class, a wider set than the ASCII ranges the
                            ' generator draws from.
                            If (Char.IsUpper(CurrentCharacter) = False) Then
                                MsgBox(Res.GetString("NotUppercaseAtPos").Replace("%1", (Position + 1).ToString), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                                CurrentControl.Focus()
                                CurrentControl.Select(Position, 1)
                                Return False
                            End If
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterMustBeDigit
                            If (Char.IsNumber(CurrentCharacter) = False) Then
                                MsgBox(Res.GetString("NotDigitAtPos").Replace("%1", (Position + 1).ToString), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                                CurrentControl.Focus()
                                CurrentControl.Select(Position, 1)
                                Return False
                            End If
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterMustBeEitherDigitOrLetter
                            If (Char.IsLetterOrDigit(CurrentCharacter) = False) Then
                                MsgBox(Res.GetString("NotLetterOrDigitAtPos").Replace("%1", (Position + 1).ToString), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                                CurrentControl.Focus()
                                CurrentControl.Select(Position, 1)
                                Return False
                            End If
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterMustBeLetter
                            If (Char.IsLetter(CurrentCharacter) = False) Then
                                MsgBox(Res.GetString("NotLetterAtPos").Replace("%1", (Position + 1).ToString), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                                CurrentControl.Focus()
                                CurrentControl.Select(Position, 1)
                                Return False
                            End If
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterMustBeLowercaseLetter
                            If (Char.IsLower(CurrentCharacter) = False) Then
                                MsgBox(Res.GetString("NotLowercaseAtPos").Replace("%1", (Position + 1).ToString), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                                CurrentControl.Focus()
                                CurrentControl.Select(Position, 1)
                                Return False
                            End If
                        Case PasswordStorage.Field.CharacterPolicyType.CharacterMustBeOneOfTheseSpecifiedCharacters
                            SpecifiedCharacters = DataStorage.Fields.GetSpecifiedCharactersByPolicyIndex(TemplateFieldGuid, GetCharacterPolicyTypeByPolicyIndex)
                            ' InStr returns 0 when the character is not in the list, so an empty
                            ' list rejects every character at this position.
                            If InStr(SpecifiedCharacters, CurrentCharacter.ToString) = 0 Then
                                MsgBox(Res.GetString("LegalCharAtPos").Replace("%1", (Position + 1).ToString).Replace("%2", SpecifiedCharacters), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                                CurrentControl.Focus()
                                CurrentControl.Select(Position, 1)
                                Return False
                            End If
                        End Select
                    ' No character check for unrestricted fields; length and illegal words were
                    ' already tested above.
                    Case PasswordStorage.Field.PolicyType.NoCharacterRestrictions
                    Case PasswordStorage.Field.PolicyType.OnlyCapitalLetters
                        ' The simple policy types show one message for the whole value and select
                        ' all of it rather than the offending character.
                        If (Char.IsUpper(CurrentCharacter) = False) Then
                            MsgBox(Res.GetString("NotUpper"), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                            CurrentControl.Focus()
                            CurrentControl.SelectAll()
                            Return False
                        End If
                    Case PasswordStorage.Field.PolicyType.OnlyDigits
                        If (Char.IsNumber(CurrentCharacter) = False) Then
                            MsgBox(Res.GetString("NotNumber"), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                            CurrentControl.Focus()
                            CurrentControl.SelectAll()
                            Return False
                        End If
                    Case PasswordStorage.Field.PolicyType.OnlyLetters
                        If (Char.IsLetter(CurrentCharacter) = False) Then
                            MsgBox(Res.GetString("NotLetter"), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                            CurrentControl.Focus()
                            CurrentControl.SelectAll()
                            Return False
                        End If
                    Case PasswordStorage.Field.PolicyType.OnlyLettersAndDigits
                        If (Char.IsLetterOrDigit(CurrentCharacter) = False) Then
                            MsgBox(Res.GetString("NotLetterOrDigit"), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                            CurrentControl.Focus()
                            CurrentControl.SelectAll()
                            Return False
                        End If
                    Case PasswordStorage.Field.PolicyType.OnlyLowercaseLetters
                        If (Char.IsLower(CurrentCharacter) = False) Then
                            MsgBox(Res.GetString("NotLower"), MsgBoxStyle.ApplicationModal Or MsgBoxStyle.Exclamation, AppInfo.Name)
                            CurrentControl.Focus()
                            CurrentControl.SelectAll()
                            Return False
                        End If
                    ' Unrecognised policy types accept every character.
                    Case Else
                    End Select
                Next
            End If
' Target of the skip jumps above; reaching here moves on to the next text box.
NextField:
        Next
        Return True
    End Function
    Private Function ValidatePasswordWithWordList(ByVal Password As String) As Boolean
        ' Passwords of zero or one character return True at once.
        If Password.Length > 1 Then
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Clicking the control's background hides the property panel and sets the selected panel index
    ''' to -1; RedrawScaleRectangle indexes PasswordPanelControls with that value, so it must not
    ''' run until a panel is selected again.
    ''' </summary>
    Private Sub PasswordControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        panProperties.Visible = False
        PasswordPanelControlsIndex = -1
        HideScaleRectangle()
    End Sub
    Private Sub PasswordControl_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Every mouse movement over the control calls UpdateCoords.
        UpdateCoords()
    End Sub
    Private Sub PasswordControls_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs)
        Try
            ' Hands the link text to xdg-open, which opens it with the registered handler. Any
            ' failure is shown through ErrorHandler instead of being raised.
            Process.Start("xdg-open", e.LinkText)
        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try
    End Sub
    ''' <summary>
    ''' Places the scale handles around the panel at PasswordPanelControlsIndex: corner handles just
    ''' outside each corner, side handles level with the panel's vertical middle, top and bottom
    ''' handles midway across, and butCenter in the middle.
    ''' </summary>
    Private Sub RedrawScaleRectangle()
        Dim Panel As Panel = PasswordPanelControls(PasswordPanelControlsIndex)
        ' Left handles end where the panel begins and right handles begin where it ends. Example:
        ' a panel at Left 50, width 200, with 8-pixel-wide handles puts the left column at 42 and
        ' the right column at 250.
        butLeftTop.Left = Panel.Left - butLeftTop.Width
        butLeft.Left = butLeftTop.Left
        butLeftBottom.Left = butLeftTop.Left
        butRightTop.Left = Panel.Left + Panel.Width
        butRight.Left = butRightTop.Left
        butRightBottom.Left = butRightTop.Left

        butLeftTop.Top = Panel.Top - butLeftTop.Height
        butCenterTop.Top = butLeftTop.Top
        butRightTop.Top = butLeftTop.Top
        butLeftBottom.Top = Panel.Top + Panel.Height
        butCenterBottom.Top = butLeftBottom.Top
        butRightBottom.Top = butLeftBottom.Top
        ' (Height + h) / 2 + Top - h equals Top + (Height - h) / 2, centring the handle
        ' vertically. Example: Top 100, Height 60 and a handle 8 high give 68 / 2 + 100 - 8 = 126.
        butLeft.Top = (Panel.Height + butLeft.Height) / 2 + Panel.Top - butLeft.Height
        butRight.Top = butLeft.Top

        ' The middle handles' left edge is the midpoint between the left and right columns: with
        ' columns at 42 and 250 it is 146. The Double from "/" is rounded to a whole number, ties
        ' to even, when assigned to the Integer property.
        butCenterBottom.Left = (butRightBottom.Left - butLeftBottom.Left) / 2 + butLeftBottom.Left
        butCenterTop.Left = butCenterBottom.Left
        butCenter.Left = butCenterTop.Left
        butCenter.Top = butLeft.Top

        Panel = Nothing
    End Sub
    ''' <summary>
    ''' Fits the four border panels between the handles, reading only handle positions, so it
    ''' reflects whatever RedrawScaleRectangle last placed and must run after it.
    ''' </summary>
    Private Sub RedrawRectangle()
        panLeft.Left = butLeftTop.Left + butLeftTop.Width
        panTop.Left = panLeft.Left
        panLeft.Top = butLeftTop.Top + butLeftTop.Height
        panTop.Top = panLeft.Top

        ' The top edge spans from the right side of the top-left handle to the left side of the
        ' top-right handle; with the numbers above, 250 - 42 - 8 = 200, the panel width.
        panTop.Width = butRightTop.Left - butLeftTop.Left - butLeftTop.Width
        panBottom.Width = panTop.Width
        panLeft.Height = butLeftBottom.Top - butLeftTop.Top - butLeftTop.Width
        panRight.Height = panLeft.Height
        panRight.Top = panLeft.Top
        ' The right edge starts where the top edge ends, on the panel's right side.
        panRight.Left = panTop.Left + panTop.Width

        panBottom.Left = panLeft.Left
        ' The bottom edge sits directly below the lower end of the left edge.
        panBottom.Top = panLeft.Top + panLeft.Height
    End Sub
End Class
