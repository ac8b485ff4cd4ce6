''' <summary>
''' Sizes the dialog to fit its calendar on load, and on each resize stretches the button strip
''' across the bottom with Cancel right-aligned in it.
''' </summary>
Public Class CalendarDialog
  Private Sub CalendarDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Set size based on the calendar ctrl
    Dim targetWidth As Integer = Me.Calendar.Width + 8
    ' A zero-width calendar leaves the form's width unchanged.
    If targetWidth > 8 And targetWidth <> Me.Width Then Me.Width = targetWidth

    Dim targetHeight As Integer = Me.Calendar.Height + 80
    ' Changing Width or Height here raises Resize, which repositions the buttons.
    If targetHeight > 80 And targetHeight <> Me.Height Then Me.Height = targetHeight
  End Sub

  Private Sub CalendarDialog_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    Me.pbTab1ButtonRow.Width = Me.Width
    Me.pbTab1ButtonRow.Top = Me.Height - Me.pbTab1ButtonRow.Height - 48
    Me.butCancel.Left = Me.pbTab1ButtonRow.Width - Me.butCancel.Width - 8
    Me.butCancel.Top = Me.pbTab1ButtonRow.Top + 4
    ' OK keeps its horizontal position; only its row follows Cancel.
    Me.butOk.Top = Me.butCancel.Top
  End Sub
End Class
