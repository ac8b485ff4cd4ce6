' Keeps each password panel's font-size box and its rich text box selection in step, one panel per
' index in parallel control arrays. The key handler lets through only plain digits, the culture's
' decimal separator and Backspace. Enter applies the typed size to the selection, Escape restores
' the selection's current size, and any other key is swallowed with a beep. RefreshEditMenu works
' the other way, copying the selection's font name, size and color into the panel's controls. The
' key handler takes its panel index from the first comma-separated field of the text box Tag.
Imports AesLib
Imports Dorvator.Data.FileIO
Imports Dorvator.Globalization.Language
Imports Dorvator.Error
Imports Dorvator.Utilities
Imports Microsoft.VisualBasic
Imports System
Imports System.Threading
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class PasswordControl
    Inherits System.Windows.Forms.UserControl
#Region "Declarations"

    ''' <summary>
    ''' Positions of the comma-separated fields in a control's Tag; only PanelIndex is read here.
    ''' </summary>
    Private Enum PasswordPanelControl
        PanelIndex
        MainIndex
        TemplateFieldGuid
        FieldGuid
    End Enum

#End Region

#Region "Events"

    Private Sub PasswordSizeControls_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' EVENT: PasswordSizeControls.KeyDown; DATA: KeyEventArgs; PURPOSE: Allows to intercept the various keyCodes and parse values.
        '---------------------------------------------------------------------------------------------------------------------------

        Try

            Dim oTextBox As TextBox = CType(sender, TextBox)
            ' A Tag such as "3,..." gives nIndex 3, selecting the fourth entry of every control
            ' array.
            Dim sIndex As String() = CStr(oTextBox.Tag).Split(CChar(","))
            Dim nIndex As Integer = CInt(sIndex(PasswordPanelControl.PanelIndex))
            Dim sSeparator As String = Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator
            ' The keypad decimal key always counts, but period and comma count only when they
            ' match the culture, so under a "," culture the period key is rejected.
            Dim bSeparator As Boolean = e.KeyCode = Keys.Decimal OrElse (e.KeyCode = Keys.OemPeriod AndAlso sSeparator = ".") OrElse (e.KeyCode = Keys.Oemcomma AndAlso sSeparator = ",")
            Dim bDigit As Boolean = (e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) OrElse (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9)
            ' Allowed keys are left unhandled and typed normally; requiring no modifiers rejects
            ' Shift plus a digit.
            If Not ((e.Modifiers = Keys.None AndAlso (bDigit OrElse bSeparator)) Or e.KeyData = Keys.Back) Then
                If e.KeyData = Keys.Enter Then
                    ' SelectionFont is Nothing when the selection mixes fonts, so no size is
                    ' applied then.
                    If Not PasswordTextBoxControls(nIndex).SelectionFont Is Nothing Then
                        ' Parsed with the current culture; text like "1.2.3" throws and reaches
                        ' the error dialog.
                        Dim fSize As Single = CSng(PasswordSizeControls(nIndex).Text)
                        Dim fFont As New Font(PasswordTextBoxControls(nIndex).SelectionFont.Name, fSize, PasswordTextBoxControls(nIndex).SelectionFont.Style, GraphicsUnit.Point)
                        PasswordTextBoxControls(nIndex).SelectionFont = fFont
                        PasswordTextBoxControls(nIndex).Focus()
                    End If
                Else
                    If e.KeyData = Keys.Escape Then
                        If Not PasswordTextBoxControls(nIndex).SelectionFont Is Nothing Then
                            PasswordSizeControls(nIndex).Text = PasswordTextBoxControls(nIndex).SelectionFont.SizeInPoints.ToString()
                        End If
                        ' Moves focus off the size box, leaving its edit.
                        Me.Focus()
                    Else
                        e.Handled = True
                        e.SuppressKeyPress = True
                        Beep()
                    End If
                End If

            End If

        Catch ex As Exception
            ErrorHandler.ShowDialog()
        End Try

    End Sub

#End Region

#Region "Functions"

    Private Sub RefreshEditMenu(ByRef sender As RichTextBox, ByVal PanelIndex As Integer)
        ' FUNC: RefreshEditMenu; DATA: sender;  PURPOSE: Selects the current font for a specific RichTextBox control.
        '---------------------------------------------------------------------------------------------------------------------------

        Try
            'Check if the font controls are not null just in case...
            If PasswordFontControls(PanelIndex) Is Nothing Then Exit Sub
            If Not sender.SelectionFont Is Nothing Then
                PasswordFontControls(PanelIndex).Text = sender.SelectionFont.Name
                PasswordSizeControls(PanelIndex).Text = sender.SelectionFont.SizeInPoints.ToString()
            End If
            ' Runs even when the selection mixes fonts, so the color box still updates.
            PasswordColorControls(PanelIndex).BackColor = sender.SelectionColor
        Catch ex As Exception
            ' Error data
            ErrorHandler.ShowDialog()
        End Try

    End Sub

#End Region

End Class
