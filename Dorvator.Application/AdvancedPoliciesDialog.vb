' Edits the per-character password policies and the illegal-word list of one field (TemplateGUID,
' SelectedIndex) held in DataStorage.Fields. Every edit is written straight to storage.
' RefreshPolicies or RefreshWords then rebuilds the matching list from storage, and
' EnablePolicyControls decides which policy buttons are usable from the current selection and
' editor values. Each policy row's Tag holds its character index, with -1 marking the catch-all
' row that RefreshPolicies re-adds whenever the field has no policies. Window size, position and
' state are kept through ClassOptions: GetOptions loads them, the resize and move handlers update
' them, and closing saves them.
Imports Dorvator.Data
Imports Dorvator.Data.DataStorage
Imports Dorvator.Data.DataStorage.PasswordStorage
Imports Dorvator.Error.ErrorHandler
Imports Dorvator.Globalization.Language

Partial Public Class AdvancedPolicies
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column order of lstPolicies.
    ''' </summary>
    Private Enum ListPoliciesColumn
        ''' <summary>
        ''' The values double as indices into lstPolicies.Columns and into each row's SubItems, so
        ''' they must match the order in which RefreshPolicies adds the three cells.
        ''' </summary>
        CharacterNumber
        PolicyType
        SpecifiedCharacters
    End Enum

    ' Window Resizing
    Private Sub AdvancedPolicies_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' Every size and position here is derived from the form's Width and Height. Layout is
        ' suspended so the many property changes don't each trigger a layout pass, and
        ' ResumeLayout(False) at the end doesn't force one.
        Me.SuspendLayout()

        ' ================================
        ' Temp variables
        ' ================================
        Dim i As Integer
        Dim w As Integer

        ' ================================
        ' Move Dialog title
        ' ================================

        panTitle.Width = Me.Width - lblTitlePadding.Width - pbLeft.Width - 8
        lblTitle.Width = panTitle.Width
        ' Places the padding label directly after panTitle, so the title strip always ends at the
        ' same distance from the form's right edge.
        lblTitlePadding.Left = panTitle.Left + panTitle.Width

        '' ================================
        '' Move bottom buttons
        '' ================================

        i = butOk.Height + 64

        ' ================================
        ' Resize Tabcontrol
        ' ================================

        i = Me.Height - i - panTitle.Height - 40
        ' The tab control gets the height left after the button area (button height plus 64), the
        ' title and 40 more pixels, with a floor of 48. Example: Height 500, butOk.Height 23,
        ' panTitle.Height 60 gives 500 - 87 - 60 - 40 = 313.
        If i < 48 Then i = 48
        tbMain.Height = i

        ' The tab control fills the form width less 24, but never narrower than 8.
        i = Me.Width - 24
        If i < 8 Then i = 8
        tbMain.Width = i

        ' Determine Button placement

        w = butCancel.Width + butOk.Width + 48
        ' Cancel stays 16 pixels from the right edge. When the form is narrower than both buttons
        ' plus 48, its position is taken from that minimum width instead. Example: both buttons 75
        ' wide gives w = 198, so at form width 150 Cancel.Left = 198 - 75 - 16 = 107.
        If Me.Width > w Then
            butCancel.Left = Me.Width - butCancel.Width - 16
        Else
            butCancel.Left = w - butCancel.Width - 16
        End If

        pbButtonRow.Width = Me.Width
        ' The button row sits 72 pixels above the form's bottom, and both dialog buttons sit 8
        ' pixels below the row's top.
        pbButtonRow.Top = Me.Height - pbButtonRow.Height - 72
        butOk.Top = pbButtonRow.Top + 8
        butCancel.Top = butOk.Top

        ' ================================
        ' Tab Control (Main Policies)
        ' ================================
        Dim nWidth As Integer
        Dim nHeight As Integer
        Dim nCount As Integer

        ' ================================
        ' Resize picturebox
        ' ================================
        nWidth = tbMain.Width - pbCharacters.Width - 24  ' account for control
        ' nWidth is the width left in a tab page beside pbCharacters, with a minimum of 32. The
        ' controls of both tab pages are sized from it below.
        If nWidth < 32 Then nWidth = 32

        ' nHeight is the usable tab-page height, with a minimum of 32, and is shared by both
        ' pages' list layouts.
        nHeight = tbMain.Height - 24
        If nHeight < 32 Then nHeight = 32

        nCount = tbMain.Height - 24
        If nCount < 8 Then nCount = 8
        ' pbCharacters gets the same height as nHeight, but with a floor of 8 instead of 32.
        pbCharacters.Height = nCount

        ' Policy Type
        nCount = nWidth - cboChar.Width - 8
        ' The policy-type combo takes the width left beside cboChar, with an 8-pixel gap. Its
        ' label is matched to it.
        If nCount < 8 Then nCount = 8

        cboPolicyType.Width = nCount
        lblPolicyType.Width = cboPolicyType.Width
        lblCharacters.Width = nWidth
        txtCharacters.Width = nWidth

        lblActivePolicies.Width = nWidth
        lstPolicies.Width = nWidth

        pbTab1ButtonRow.Width = nWidth + 16

        ' The policy list fills the height below its own top, leaving room for the tab's button
        ' row plus 16 pixels, with a minimum of 16.
        nCount = nHeight - lstPolicies.Top - pbTab1ButtonRow.Height - 16
        If nCount < 16 Then nCount = 16
        lstPolicies.Height = nCount

        ' Resize Listview Columns
        With lstPolicies.Columns
            ' After the fixed CharacterNumber column, the remaining width is split two thirds to
            ' the policy type and one third to the specified characters. Example: list width 400
            ' and column 0 at 100 gives nCount 300, so the columns get 200 and 100. With nCount
            ' 301, CInt rounds the parts to 201 and 100.
            nCount = lstPolicies.Width - CInt(.Item(ListPoliciesColumn.CharacterNumber).Width)
            If nCount < 24 Then nCount = 24
            .Item(ListPoliciesColumn.PolicyType).Width = CInt(nCount / 3 * 2)
            .Item(ListPoliciesColumn.SpecifiedCharacters).Width = CInt(nCount / 3)
        End With

        ' Move Buttonrow
        pbTab1ButtonRow.Top = lstPolicies.Top + lstPolicies.Height + 8
        ' All four policy buttons share one top, 4 pixels into the button row.
        butAddPolicy.Top = pbTab1ButtonRow.Top + 4
        butApply.Top = butAddPolicy.Top
        butClear.Top = butAddPolicy.Top
        butDelete.Top = butAddPolicy.Top

        ' ================================
        ' Tab Control (Illegal Words)
        ' ================================

        pbWords.Height = nHeight

        lblWord.Width = nWidth
        ' txtWord takes half the width less 8, and lblNumWords fills the rest to its right after
        ' an 8-pixel gap. Example: nWidth 300 gives txtWord 142, and lblNumWords is 158 wide
        ' starting 150 pixels right of txtWord.Left.
        txtWord.Width = CInt(nWidth / 2 - 8)
        lblNumWords.Width = nWidth - txtWord.Width
        lblNumWords.Left = txtWord.Left + txtWord.Width + 8

        lblWordList.Width = nWidth
        lstWords.Width = nWidth

        ' The word list is sized the same way as lstPolicies, and its button row follows 8 pixels
        ' below it.
        nCount = nHeight - lstWords.Top - pbTab2ButtonRow.Height - 16
        If nCount < 16 Then nCount = 16
        lstWords.Height = nCount
        pbTab2ButtonRow.Top = lstWords.Top + nCount + 8
        pbTab2ButtonRow.Width = nWidth + 16

        butAddWord.Top = pbTab2ButtonRow.Top + 4
        butClearWordlist.Top = butAddWord.Top
        butDeleteWord.Top = butAddWord.Top
        butImportWordlist.Top = butAddWord.Top

        ' ClassOptions is Nothing until GetOptions creates it, so early resize events store
        ' nothing. Size is stored only in the Normal state, so a maximized or minimized size never
        ' replaces the restore size. WindowState itself is always stored.
        If ClassOptions IsNot Nothing Then
            If Me.WindowState = FormWindowState.Normal Then
                ClassOptions.SetOption("Width", Me.Width)
                ClassOptions.SetOption("Height", Me.Height)
            End If

            ClassOptions.SetOption("WindowState", Me.WindowState)
        End If

        Me.ResumeLayout(False)

    End Sub

    Private Sub AdvancedPolicies_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Move
        ' Position is stored only in the Normal state, for the same reason as size in the resize
        ' handler. A failing SetOption is reported through the error dialog instead of escaping
        ' the event.
        If ClassOptions IsNot Nothing Then
            If Me.WindowState = FormWindowState.Normal Then
                Try
                    ClassOptions.SetOption("Left", Me.Left)
                    ClassOptions.SetOption("Top", Me.Top)
                Catch ex As Exception
                    Dorvator.Error.ErrorHandler.ShowDialog()
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes repeated characters from txtCharacters one at a time, keeping the first occurrence
    ''' of each. After each removal the scan restarts on the updated text, and the loop ends after a
    ''' pass that finds none. Show remembers that something was removed, so the notice appears only
    ''' once. Each assignment to Text also raises TextChanged, which re-runs EnablePolicyControls.
    ''' </summary>
    Private Sub txtCharacters_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCharacters.Leave

        Dim Show As Boolean
        Dim Found As Boolean

        ' Check for Duplicate Characters
        Do

            Dim i As Integer
            Dim x As Integer
            Dim s As String
            Dim TmpText As String

            Found = False

            TmpText = txtCharacters.Text

            ' The scan stops before the last character, because nothing follows it. Text of length
            ' 0 or 1 skips the loop entirely and leaves Found False.
            For i = 1 To Len(TmpText) - 1
                s = Mid(TmpText, i + 1)

                ' InStr with CompareMethod.Binary is case-sensitive, so "a" and "A" are both kept.
                x = InStr(s, Mid(TmpText, i, 1), CompareMethod.Binary)
                If x <> 0 Then
                    ' The duplicate sits at position i + x of TmpText, and the two Mid calls keep
                    ' everything before and after it. Example: "abca" at i = 1 finds "a" at x = 3
                    ' in "bca", which gives "abc" & "" = "abc".
                    txtCharacters.Text = Mid(TmpText, 1, i + x - 1) & Mid(TmpText, i + x + 1)
                    Found = True
                    Show = True
                    Exit For
                End If

            Next

        Loop Until Found = False

        If Show = True Then
            RemovedDuplicateCharactersDialog.DisplayDialog()
        End If

    End Sub

    ''' <summary>
    ''' Writes the editor values back to the first selected policy row. The policy is moved from the
    ''' row's character index (its Tag) to the character chosen in cboChar. Type and, for the two
    ''' specified-character types, the characters are then set under that new character.
    ''' EnablePolicyControls only enables Apply while a row is selected. RefreshPolicies re-enables
    ''' the button through EnablePolicyControls when appropriate.
    ''' </summary>
    Private Sub butApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butApply.Click

        Dim iPolicyType As Field.CharacterPolicyType
        Dim i As Integer

        iPolicyType = cboPolicyType.SelectedValue

        butApply.Enabled = False

        i = lstPolicies.SelectedItems(0).Tag

        ' The index change has to come first, because the next calls look the policy up by
        ' cboChar.SelectedValue. Reversing them would address the old character's policy under the
        ' new index.
        DataStorage.Fields.AlterCharacterIndex(TemplateGUID, SelectedIndex, i, cboChar.SelectedValue)
        DataStorage.Fields.AlterCharacterPolicyType(TemplateGUID, SelectedIndex, cboChar.SelectedValue, iPolicyType)

        If (iPolicyType = Field.CharacterPolicyType.CharacterMustBeOneOfTheseSpecifiedCharacters) Or (iPolicyType = Field.CharacterPolicyType.CharacterCanNotBeOneOfTheseSpecifiedCharacters) Then
            DataStorage.Fields.AlterCharacterPolicySpecifiedCharacters(TemplateGUID, SelectedIndex, cboChar.SelectedValue, txtCharacters.Text)
        End If

        RefreshPolicies()

    End Sub

    ''' <summary>
    ''' Adds a policy for the character chosen in cboChar. Specified characters are passed only for
    ''' the two types that use them. EnablePolicyControls disables Add when that character already
    ''' has a row, which keeps one entry per character through this path.
    ''' </summary>
    Private Sub butAddPolicy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAddPolicy.Click

        Dim iPolicyType As Field.CharacterPolicyType

        iPolicyType = cboPolicyType.SelectedValue

        If (iPolicyType = Field.CharacterPolicyType.CharacterMustBeOneOfTheseSpecifiedCharacters) Or (iPolicyType = Field.CharacterPolicyType.CharacterCanNotBeOneOfTheseSpecifiedCharacters) Then
            DataStorage.Fields.AddPolicy(TemplateGUID, SelectedIndex, iPolicyType, cboChar.SelectedValue, txtCharacters.Text)
        Else
            DataStorage.Fields.AddPolicy(TemplateGUID, SelectedIndex, iPolicyType, cboChar.SelectedValue)
        End If

        RefreshPolicies()

    End Sub

    Private Sub cboPolicyType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPolicyType.SelectedIndexChanged
        EnablePolicyControls()
    End Sub

    Private Sub cboChar_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChar.SelectedIndexChanged
        EnablePolicyControls()
    End Sub

    Private Sub butClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butClear.Click

        Dim x As DialogResult

        ' Storage is changed only when the confirmation returns Yes; any other result leaves the
        ' policies untouched.
        x = DeleteAllPoliciesDialog.DisplayDialog(Windows.Forms.DialogResult.Yes)

        If x = Windows.Forms.DialogResult.Yes Then
            DataStorage.Fields.DeleteAllPolicies(TemplateGUID, SelectedIndex)
            ' After clearing, the -1 catch-all is reset to NotSpecified. RefreshPolicies then
            ' recreates its entry because the count is zero.
            DataStorage.Fields.SetCharacterPolicyType(TemplateGUID, SelectedIndex, -1, Field.CharacterPolicyType.CharacterCanBeAnything)
            RefreshPolicies()
        End If

        Exit Sub
    End Sub

    ''' <summary>
    ''' Loads the first selected row into cboChar, cboPolicyType and txtCharacters. With no
    ''' selection, only Apply is disabled and the editors keep their values.
    ''' </summary>
    Private Sub lstPolicies_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPolicies.SelectedIndexChanged

        If lstPolicies.SelectedItems.Count = 0 Then
            butApply.Enabled = False
            Exit Sub
        End If

        Me.SuspendLayout()

        Dim iCharacter As Integer
        Dim i As Integer
        Dim iPolicyType As Field.CharacterPolicyType
        Dim x As SimpleStorage

        iCharacter = lstPolicies.SelectedItems(0).Tag

        ' Tag -1 maps to the first cboChar item. Other tags are matched against each item's
        ' ShortName as a decimal string. When no item matches, cboChar keeps its current
        ' selection.
        If iCharacter = -1 Then
            cboChar.SelectedIndex = 0
        Else
            For i = 0 To cboChar.Items.Count - 1
                x = cboChar.Items(i)
                If x.ShortName = iCharacter.ToString Then
                    cboChar.SelectedIndex = i
                    Exit For
                End If
            Next
        End If

        ' Temp Policy Type
        iPolicyType = DataStorage.Fields.GetCharacterPolicyTypeByCharacterIndex(TemplateGUID, SelectedIndex, iCharacter)

        ' This relies on the items of cboPolicyType being in the same order as the
        ' CharacterPolicyType values. The same holds where EnablePolicyControls reads SelectedIndex
        ' as a policy type.
        cboPolicyType.SelectedIndex = iPolicyType

        If iPolicyType = Field.CharacterPolicyType.CharacterMustBeOneOfTheseSpecifiedCharacters Or _
            iPolicyType = Field.CharacterPolicyType.CharacterCanNotBeOneOfTheseSpecifiedCharacters Then

            ' For the other types the box is emptied, which matches the empty cell RefreshPolicies
            ' writes. That lets EnablePolicyControls treat the text as unchanged.
            txtCharacters.Text = DataStorage.Fields.GetSpecifiedCharactersByCharacterIndex(TemplateGUID, SelectedIndex, iCharacter)

        Else
            txtCharacters.Text = ""
        End If

        ' The combo assignments above already raise EnablePolicyControls before txtCharacters is
        ' updated. This final call evaluates the buttons with all three editors loaded.
        EnablePolicyControls()

        Me.ResumeLayout(False)
    End Sub

    Private Sub lstPolicies_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstPolicies.KeyUp
        If e.KeyCode = Keys.Delete Then
            ' Delete is enabled only when the selection holds at least one non-catch-all row, so
            ' the key does nothing for a lone catch-all selection.
            If butDelete.Enabled = True Then
                butDelete_Click(Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub butDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butDelete.Click

        Dim x As DialogResult
        Dim i As Integer
        Dim intCharacter As Integer

        ' One confirmation covers every selected row.
        x = DeleteSelectedPoliciesDialog.DisplayDialog(Windows.Forms.DialogResult.Yes)

        If x = Windows.Forms.DialogResult.Yes Then

            For i = 0 To lstPolicies.SelectedItems.Count - 1

                intCharacter = lstPolicies.SelectedItems(i).Tag

                ' The catch-all entry (tag -1) is passed over. All tags are read before
                ' RefreshPolicies rebuilds the list.
                If intCharacter = -1 Then
                Else
                    DataStorage.Fields.DeleteCharacterPolicyByCharacterIndex(TemplateGUID, SelectedIndex, intCharacter)
                End If

            Next

            RefreshPolicies()

        End If
    End Sub

    Private Sub butAddWord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butAddWord.Click

        Dim s As String
        ' Spaces are stripped before AddWord checks the length. For example, "a b" becomes "ab"
        ' and is rejected as too short. The text box is cleared whatever the outcome.
        s = Replace(txtWord.Text, " ", "")

        AddWord(s, False)

        txtWord.Text = ""

        RefreshWords()
    End Sub

    Private Sub butDeleteWord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butDeleteWord.Click

        Dim x As DialogResult
        Dim i As Integer
        Dim s As String

        x = DeleteSelectedWordsDialog.DisplayDialog(Windows.Forms.DialogResult.Yes)

        If x = Windows.Forms.DialogResult.Yes Then

            ' lstWords is not changed until RefreshWords, so the selected indices stay valid for
            ' the whole loop. Each word is deleted from storage by its text.
            For i = 0 To lstWords.SelectedIndices.Count - 1
                s = lstWords.Items(lstWords.SelectedIndices(i))
                DataStorage.Fields.DeleteIllegalWord(TemplateGUID, SelectedIndex, s)
            Next

            RefreshWords()

        End If

    End Sub

    Private Sub butClearWordlist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butClearWordlist.Click

        Dim x As DialogResult

        x = DeleteAllWordsDialog.DisplayDialog(Windows.Forms.DialogResult.Yes)

        ' The whole word list is removed from storage only on a Yes confirmation.
        If x = Windows.Forms.DialogResult.Yes Then
            DataStorage.Fields.DeleteAllIllegalWords(TemplateGUID, SelectedIndex)
            RefreshWords()
        End If

        Exit Sub
    End Sub

    Private Sub lstWords_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstWords.SelectedIndexChanged
        ' Delete is usable exactly while a word is selected.
        If lstWords.SelectedIndex <> -1 Then
            butDeleteWord.Enabled = True
        Else
            butDeleteWord.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Imports illegal words from a text file, one per line. The whole file is read into a byte
    ''' buffer and split into lines at CR or LF. Double quotes (34), apostrophes (39) and bytes
    ''' below 32 are dropped from the line text. Lines of at least 3 characters that don't start
    ''' with "#" are added through AddWord with messages suppressed, so duplicate checks and dialogs
    ''' are skipped. Cancelling the file dialog exits before any file is opened.
    ''' </summary>
    Private Sub butImportWordlist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butImportWordlist.Click
        Dim aFile As IO.Stream
        Dim s As String
        Dim NumberOfWords As Integer
        Dim x As Integer
        Dim Character As Byte
        Dim bBuffer() As Byte
        Dim Temp As String

        s = ""

        OpenFileDialog.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        OpenFileDialog.FilterIndex = 1
        OpenFileDialog.RestoreDirectory = True

        If OpenFileDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        aFile = OpenFileDialog.OpenFile

        Try

            Dim FileSize As Long
            FileSize = aFile.Length

            Me.Cursor = Cursors.WaitCursor

            ' An empty file leaves through Exit Sub inside Try, so the Finally block still closes
            ' the stream, restores the cursor and reloads the list.
            If FileSize <= 0 Then Exit Sub

            Temp = ""

            ' The limit is counted from the words already in the list, so importing into a nearly
            ' full list stops early.
            NumberOfWords = lstWords.Items.Count

            ReDim bBuffer(FileSize)

            aFile.Read(bBuffer, 0, FileSize)

            aFile.Close()

            ' Each byte becomes one character through Chr, so the text is read one byte per
            ' character.
            For x = 0 To CInt(FileSize - 1)

                Character = bBuffer(x)

                ' LF and CR
                If Character = 10 OrElse Character = 13 Then
                    ' Example: "ab" is dropped without counting. "#abc" is not added but, being 3
                    ' or more characters, still counts toward MaxWords.
                    If Len(Temp) >= 3 Then
                        If Mid(Temp, 1, 1) <> "#" Then
                            AddWord(Temp, True)
                        End If
                        Temp = ""
                        NumberOfWords = NumberOfWords + 1
                        ' Once the count reaches MaxWords, the notice is shown and reading stops,
                        ' so any remaining lines are ignored.
                        If NumberOfWords >= MaxWords Then
                            MaxWordLimitReachedDialog.DisplayDialog()
                            Exit For
                        End If
                    Else
                        Temp = ""
                    End If

                ElseIf Character = 34 Then  ' Quote does not need to be a word
                ElseIf Character = 39 Then  ' No Quote's
                ElseIf Character >= 32 Then   ' Make sure we only add real text to the stream!
                    Temp = Temp & Chr(bBuffer(x))
                End If

            Next


            ' Picks up a final line with no trailing line break, under the same length, comment
            ' and limit rules as the loop.
            If Len(Temp) >= 3 AndAlso Mid(Temp, 1, 1) <> "#" AndAlso NumberOfWords < MaxWords Then
                AddWord(Temp, True)
            End If

        Catch ex As Exception
            Dorvator.Error.ErrorHandler.ShowDialog()
        Finally
            ' Finally runs on every exit from the Try, including errors, so the cursor is always
            ' restored and the list is rebuilt from storage.
            If aFile IsNot Nothing Then aFile.Close()
            Me.Cursor = Cursors.Default
            RefreshWords()
        End Try

        Exit Sub
    End Sub

    Private Sub lstWords_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstWords.KeyUp
        Select Case e.KeyCode
            Case Keys.Delete
                ' The Delete key goes through the same confirmation as the button, and only while
                ' a word is selected.
                If lstWords.SelectedIndex <> -1 Then
                    butDeleteWord_Click(Nothing, Nothing)
                End If
        End Select
    End Sub

    Private Sub txtCharacters_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCharacters.TextChanged
        ' Apply depends on whether this text matches the selected row, so every edit re-evaluates
        ' the buttons.
        EnablePolicyControls()
    End Sub

    ''' <summary>
    ''' Sets the policy buttons from the selection and editors, and needs both combos to have a
    ''' selection. Delete is enabled when any selected row is not the catch-all. Apply is enabled
    ''' when a row is selected and the editor type or text differs from the first selected row, or
    ''' both match but cboChar's character has no row yet. Add is enabled when cboChar's character
    ''' has no row. Without both combo selections, Add and Apply are disabled, while Delete and
    ''' txtCharacters keep their state.
    ''' </summary>
    Private Sub EnablePolicyControls()

        If cboPolicyType.SelectedIndex <> -1 And cboChar.SelectedIndex <> -1 Then

            Dim Cnt As Integer
            Dim InList As Boolean
            Dim x As Integer
            Dim iSelected As Integer
            Dim iCharacterPolicyType As Field.CharacterPolicyType

            ' Enable Delete
            If lstPolicies.SelectedItems.Count > 0 Then
                Dim iDelete As Boolean
                Dim i As Integer

                iDelete = False
                For i = 0 To lstPolicies.SelectedItems.Count - 1
                    If CInt(lstPolicies.SelectedItems(i).Tag) <> -1 Then
                        iDelete = True
                        Exit For
                    End If
                Next

                butDelete.Enabled = iDelete

                iSelected = lstPolicies.SelectedItems(0).Tag

                ' Example: the selected row is for character 3 with type T and text "ab". Picking
                ' character 5 in cboChar without touching type or text enables Apply, because 5
                ' has no row, and applying moves the policy to 5. Keeping 3 leaves Apply disabled,
                ' since nothing differs.
                If CInt(cboPolicyType.SelectedValue) = DataStorage.Fields.GetCharacterPolicyTypeByCharacterIndex(TemplateGUID, SelectedIndex, iSelected) And txtCharacters.Text = lstPolicies.SelectedItems(0).SubItems(ListPoliciesColumn.SpecifiedCharacters).Text Then

                    Dim bInList As Boolean
                    bInList = False

                    For i = 0 To lstPolicies.Items.Count - 1

                        If CInt(lstPolicies.Items(i).Tag) = CInt(cboChar.SelectedValue) Then
                            bInList = True
                            Exit For
                        End If

                    Next

                    butApply.Enabled = Not bInList

                Else
                    butApply.Enabled = True
                End If
            Else
                butApply.Enabled = False
            End If

            x = cboChar.SelectedValue

            InList = False

            For Cnt = 0 To lstPolicies.Items.Count - 1
                If CInt(lstPolicies.Items(Cnt).Tag) = x Then
                    InList = True
                    Exit For
                End If
            Next

            ' Add stays disabled for any character that already has a row, including the
            ' catch-all.
            butAddPolicy.Enabled = Not InList

            iCharacterPolicyType = cboPolicyType.SelectedIndex

            ' Enable Specified Characters
            Select Case iCharacterPolicyType
                Case Field.CharacterPolicyType.CharacterMustBeOneOfTheseSpecifiedCharacters, Field.CharacterPolicyType.CharacterCanNotBeOneOfTheseSpecifiedCharacters
                    txtCharacters.Enabled = True
                Case Else
                    txtCharacters.Enabled = False
            End Select

            lblCharacters.Enabled = txtCharacters.Enabled

        Else
            butAddPolicy.Enabled = False
            butApply.Enabled = False
        End If

        ' Clear needs more than one entry, because RefreshPolicies always restores a lone catch-all
        ' entry.
        If lstPolicies.Items.Count > 1 Then
            butClear.Enabled = True
        Else
            butClear.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds lstPolicies from storage. If the field has no policies, a catch-all policy
    ''' (character -1, CharacterCanBeAnything) is stored first. Each policy then becomes one row
    ''' with its character number, or the localized "Unspecified" for -1, its type text and its
    ''' specified characters (empty for other types). The row whose Tag equals the cboChar value
    ''' captured at the start is reselected, otherwise the first row. Selecting raises
    ''' lstPolicies_SelectedIndexChanged, which reloads the editors.
    ''' </summary>
    Private Sub RefreshPolicies()

        Me.SuspendLayout()

        Dim PolicyFound As Boolean
        Dim CmpChar As Integer
        ' Captured before the rebuild, so the same character's row can be found and reselected
        ' afterwards.
        Dim i As Integer = cboChar.SelectedValue
        Dim TmpPolicy As String
        Dim Cnt As Integer
        Dim iCharacter As Integer
        Dim TmpCharacter As String
        Dim TmpLvItem As ListViewItem
        Dim x As Field.CharacterPolicyType

        Try

            ' Make sure there are no policies deleted on last item
            If DataStorage.Fields.CountPasswordPolicies(TemplateGUID, SelectedIndex) = 0 Then
                DataStorage.Fields.AddPolicy(TemplateGUID, SelectedIndex, Field.CharacterPolicyType.CharacterCanBeAnything, -1)
            End If

            With lstPolicies
                .Items.Clear()
                ' The count is read again here, so it includes a catch-all that was just added.
                For Cnt = 0 To DataStorage.Fields.CountPasswordPolicies(TemplateGUID, SelectedIndex) - 1

                    iCharacter = DataStorage.Fields.GetCharacterIndexByPolicyIndex(TemplateGUID, SelectedIndex, Cnt)

                    If iCharacter = -1 Then
                        TmpCharacter = Res.GetString("Unspecified")
                    Else
                        TmpCharacter = iCharacter
                    End If

                    TmpLvItem = .Items.Add(TmpCharacter)

                    TmpLvItem.Tag = iCharacter

                    ' Display Policy Type
                    TmpPolicy = DataStorage.Fields.GetCharacterPolicyTypeString(TemplateGUID, SelectedIndex, Cnt)
                    TmpLvItem.SubItems.Add(TmpPolicy)

                    ' Display Specified Characters
                    x = DataStorage.Fields.GetCharacterPolicyTypeByPolicyIndex(TemplateGUID, SelectedIndex, Cnt)

                    If x = Field.CharacterPolicyType.CharacterMustBeOneOfTheseSpecifiedCharacters Or x = Field.CharacterPolicyType.CharacterCanNotBeOneOfTheseSpecifiedCharacters Then
                        TmpLvItem.SubItems.Add(DataStorage.Fields.GetSpecifiedCharactersByPolicyIndex(TemplateGUID, SelectedIndex, Cnt))
                    Else
                        TmpLvItem.SubItems.Add("")
                    End If

                Next

            End With

            ' This runs before the reselection below. The selection handler calls it again with
            ' the final selection.
            EnablePolicyControls()

        Catch ex As Exception
            Dorvator.Error.ErrorHandler.ShowDialog()
        End Try

        Me.ResumeLayout(False)

        ' Highlight selected item
        PolicyFound = False

        For CmpChar = 0 To lstPolicies.Items.Count - 1
            If lstPolicies.Items(CmpChar).Tag = i Then
                lstPolicies.Items(CmpChar).Selected = True
                PolicyFound = True
                Exit For
            End If
        Next

        If PolicyFound = False Then
            ' Because a catch-all is added when no policies exist, the list normally has at least
            ' one row at this point.
            lstPolicies.Items(0).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Reloads lstWords from storage by index. The list is cleared first, so nothing is selected
    ''' afterwards and Delete ends up disabled. Clear is enabled when any word exists. The count
    ''' label is shown only for more than one word.
    ''' </summary>
    Private Sub RefreshWords()

        Dim Cnt As Integer
        Dim TmpWord As String

        ' Clear listbox
        lstWords.Items.Clear()

        ' Move word table into listbox
        lstWords.SuspendLayout()
        For Cnt = 0 To DataStorage.Fields.CountIllegalWords(TemplateGUID, SelectedIndex) - 1
            TmpWord = DataStorage.Fields.GetIllegalWord(TemplateGUID, SelectedIndex, Cnt)
            lstWords.Items.Add(TmpWord)
        Next
        lstWords.ResumeLayout(False)

        If lstWords.SelectedItems.Count > 0 Then
            butDeleteWord.Enabled = True
        Else
            butDeleteWord.Enabled = False
        End If

        If lstWords.Items.Count > 0 Then
            butClearWordlist.Enabled = True
        Else
            butClearWordlist.Enabled = False
        End If

        If lstWords.Items.Count > 1 Then
            lblNumWords.Text = "The list has " & lstWords.Items.Count & " words."
        Else
            lblNumWords.Text = ""
        End If

    End Sub

    Private Sub butApplyWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    ''' <summary>
    ''' With SuppressMessages False, words shorter than 3 characters and words already stored are
    ''' rejected with a dialog and not added. With True, both checks are skipped; the import path
    ''' does its own length check. A stored word is also appended to lstWords. Errors go to the
    ''' error dialog instead of reaching the caller.
    ''' </summary>
    Private Sub AddWord(ByVal TmpWord As String, ByVal SuppressMessages As Boolean)

        ' Add to List

        Try

            If SuppressMessages = False Then

                If Len(TmpWord) < 3 Then
                    WordTooShortDialog.DisplayDialog()
                    Exit Sub
                End If

                If DataStorage.Fields.IllegalWordExists(TemplateGUID, SelectedIndex, TmpWord) = True Then
                    WordExistsDialog.DisplayDialog()
                    Exit Sub
                End If
            End If

            DataStorage.Fields.AddIllegalWord(TemplateGUID, SelectedIndex, TmpWord)

            ' Adds the word to the list right away. The callers also call RefreshWords, which
            ' rebuilds the list from the stored words.
            lstWords.Items.Add(TmpWord)

        Catch ex As Exception
            Dorvator.Error.ErrorHandler.ShowDialog()
        End Try

    End Sub


    ''' <summary>
    ''' Creates ClassOptions from AdvancedPolicies.xml in the user options path, then restores size,
    ''' position and window state. The values are clamped to the primary screen's working area: a
    ''' left or top at or beyond its width or height becomes 0, and the size is shrunk to fit.
    ''' Example: width 1280, x 1000, w 400 gives 1000 + 400 &gt; 1280, so w = 280.
    ''' </summary>
    Private Sub GetOptions()
        Try

            ClassOptions = New Dorvator.Data.Option.OptionHandler(AppInfo, FileSystem.UserOptionsPath & "\AdvancedPolicies.xml")

            Dim x As Integer
            Dim y As Integer
            Dim w As Integer
            Dim h As Integer
            Dim s As Integer

            w = CInt(ClassOptions.GetOption("Width"))
            h = CInt(ClassOptions.GetOption("Height"))
            x = CInt(ClassOptions.GetOption("Left"))
            y = CInt(ClassOptions.GetOption("Top"))

            s = CInt(ClassOptions.GetOption("WindowState"))

            If x >= Screen.PrimaryScreen.WorkingArea.Width Then x = 0
            If y >= Screen.PrimaryScreen.WorkingArea.Height Then y = 0
            If w + x > Screen.PrimaryScreen.WorkingArea.Width Then w = Screen.PrimaryScreen.WorkingArea.Width - x
            If h + y > Screen.PrimaryScreen.WorkingArea.Height Then h = Screen.PrimaryScreen.WorkingArea.Height - y

            ' ClassOptions already exists here, so each assignment raises the move or resize
            ' handler, which writes the value back into the options.
            Me.Top = y
            Me.Left = x
            Me.Width = w
            Me.Height = h

            ' WindowState is applied last, so the Normal bounds are in place before the window is
            ' maximized or minimized.
            Me.WindowState = s

        Catch ex As Exception
            Dorvator.Error.ErrorHandler.ShowDialog()
        End Try
    End Sub
    Private Sub AdvancedPolicies_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Persists the options gathered by the resize and move handlers. ClassOptions must already
        ' have been created by GetOptions when the form closes.
        ClassOptions.Save()
    End Sub


End Class
