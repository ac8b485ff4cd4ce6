' Shows how far an encryption has got by polling a Progress object that the caller keeps updating.
' A timer fires once a second on the dialog's own thread, and one tick also runs right away. Each
' tick refreshes the percent label and the bar from EncryptChunkNumber. The dialog closes itself
' when the total is reached, and disposing the form stops the timer.
Option Strict On
Option Explicit On 

Imports System
Imports System.Windows.Forms
Imports System.Threading
Imports System.Timers

Public Class EncryptingProgress : Inherits Windows.Forms.Form

    Private ProgressTimer As Timers.Timer = Nothing
    Private CurrentProgress As Progress
    ''' <summary>
    ''' Holds the label's original text so that each tick replaces "%1" in the template, not in text
    ''' that was already filled in.
    ''' </summary>
    Private PercentText As String
    Public Sub New(ByRef ProgressRef As Progress)

        'The InitializeComponent() is required for Windows Forms designer support
        Me.InitializeComponent()

        'Get the data structure
        CurrentProgress = ProgressRef

        'Set the values
        With ProgressBarControl
            .Value = 0
            .Minimum = 0
            ' With Maximum set to the chunk total, the current chunk number can be used as the bar
            ' value directly.
            .Maximum = CurrentProgress.EncryptChunks
        End With
        PercentText = lblPercent.Text

        ProgressTimer = New System.Timers.Timer
        ' Ticks run on this dialog's own thread, which owns its controls.
        ProgressTimer.SynchronizingObject = Me
        AddHandler ProgressTimer.Elapsed, AddressOf OnTimerProgress
        ProgressTimer.Interval = 1000
        ProgressTimer.Enabled = True
        'Start the progress
        Call OnTimerProgress(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' The caller and this dialog share one instance: the caller increments EncryptChunkNumber, and
    ''' each tick reads it.
    ''' </summary>
    Public Class Progress
        Public EncryptChunkNumber As Integer
        Public EncryptChunks As Integer
    End Class

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Stopping and unhooking the timer here keeps a later tick from touching controls that have
    ''' been disposed.
    ''' </summary>
    Private Sub EncryptingProgress_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        If Not ProgressTimer Is Nothing Then
            ProgressTimer.Enabled = False
            RemoveHandler ProgressTimer.Elapsed, AddressOf OnTimerProgress
            ProgressTimer.Dispose()
            ProgressTimer = Nothing
        End If
    End Sub
    Private Sub OnTimerProgress(ByVal Source As Object, ByVal e As System.Timers.ElapsedEventArgs)
        'Calculate Percent
        Dim ProgressPercent As Double = CurrentProgress.EncryptChunkNumber / ((CDbl(ProgressBarControl.Maximum) - CDbl(ProgressBarControl.Minimum)) / 100)
        ' For example, with 200 chunks and chunk 50, the percent is 50 / (200 / 100) = 25, so "%1"
        ' becomes "25".
        lblPercent.Text = PercentText.Replace("%1", CStr(FormatNumber(ProgressPercent, 0)))
        Me.ProgressBarControl.Value = CurrentProgress.EncryptChunkNumber
        ' Once the chunk number reaches the total, the dialog closes without the user pressing
        ' Close.
        If CurrentProgress.EncryptChunkNumber >= Me.ProgressBarControl.Maximum Then
            Call Me.Close()
        Else

        End If
    End Sub

End Class
