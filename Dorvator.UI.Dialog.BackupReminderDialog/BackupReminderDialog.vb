''' <summary>
''' Holds the backup reminder settings. The constructor copies the passed values into public fields
''' and onto the controls. The checkbox turns the editing controls on and off. The OK handler writes
''' the control values back into the fields for the caller to read.
''' </summary>
Public Class BackupReminderDialog

    Public Sub New(ByVal Enable As Boolean, ByVal NumOfDays As Integer, ByVal NextBackup As Date)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        NumberOfDays = NumOfDays
        NextBackupDate = NextBackup
        IsEnabled = Enable
        Me.txtNumberOfDays.Text = NumberOfDays.ToString
        Me.txtNextReminderDate.Text = NextBackupDate.ToString
        Me.chkEnable.Checked = IsEnabled
        ' Needed because setting Checked to the value it already has raises no CheckedChanged, so
        ' the controls would otherwise keep their designer enabled state.
        Me.RefreshControls()
    End Sub

    Public NumberOfDays As Integer
    Public NextBackupDate As Date
    Public IsEnabled As Boolean


    Private Sub RefreshControls()
        Me.txtNumberOfDays.Enabled = Me.chkEnable.Checked
        Me.txtNextReminderDate.Enabled = Me.chkEnable.Checked
        Me.butChangeDate.Enabled = Me.chkEnable.Checked
        ' IsEnabled follows every toggle immediately, even if the dialog is later closed without
        ' OK.
        Me.IsEnabled = Me.chkEnable.Checked
    End Sub

    Private Sub butChangeDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butChangeDate.Click
        Dim n As New CalendarDialog
        If n.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the text changes here; NextBackupDate is updated when OK is clicked.
            Me.txtNextReminderDate.Text = n.Calendar.SelectionStart.ToString
        End If

    End Sub

    Private Sub txtNumberOfDays_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumberOfDays.KeyPress
        ' Backspace is let through so digits can be deleted.
        If Not IsNumeric(e.KeyChar) And Not e.KeyChar = ControlChars.Back Then
            ' Marking the key handled keeps it out of the text box.
            e.Handled = True
            Beep()
        ElseIf txtNumberOfDays.Text.Length = 0 Then
            txtNumberOfDays.Enabled = True

        Else
            txtNumberOfDays.Enabled = True
        End If
    End Sub

    Private Sub chkEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEnable.CheckedChanged
        Me.RefreshControls()
    End Sub

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click
        Dim days As Integer
        ' Empty or out-of-range text, such as "" or "99999999999", leaves the previous
        ' NumberOfDays unchanged.
        If Integer.TryParse(Me.txtNumberOfDays.Text, days) Then NumberOfDays = days
        NextBackupDate = CDate(Me.txtNextReminderDate.Text)
        IsEnabled = Me.chkEnable.Checked
    End Sub
End Class
