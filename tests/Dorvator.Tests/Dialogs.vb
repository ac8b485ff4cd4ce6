Imports System.Reflection

''' <summary>
''' Plays the user at the modal dialogs a job opens: each answer waits, in turn, for a dialog of
''' its kind to be shown and then acts on it. Message boxes and file dialogs are Mono's own forms.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Private ReadOnly Answers As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly Seen As New HashSet(Of Form)
    Private ReadOnly Waiting As New Dictionary(Of Form, Date)
    ''' <summary>Dialogs that opened with no answer for them, which were cancelled.</summary>
    Friend ReadOnly Unexpected As New List(Of String)
    Private WithEvents Clock As New Timer With {.Interval = 20, .Enabled = True}
    ''' <summary>The texts of the message boxes answered, in order.</summary>
    Friend ReadOnly Messages As New List(Of String)

    Friend Function Answer(Of T As Form)(ByVal Act As Action(Of T)) As Dialogs
        Return Enqueue(Function(f) TypeOf f Is T, Sub(f) Act(CType(f, T)))
    End Function

    ''' <summary>Answers a message box with the given button, keeping its text.</summary>
    Friend Function Message(ByVal Result As DialogResult) As Dialogs
        Return Enqueue(Function(f) f.GetType().Name = "MessageBoxForm",
                       Sub(f)
                           Messages.Add(CStr(Field(f, "msgbox_text")))
                           f.DialogResult = Result
                       End Sub)
    End Function

    ''' <summary>Answers an open or save file dialog with a file name (Nothing cancels).</summary>
    Friend Function File(ByVal Name As String) As Dialogs
        Return Enqueue(Function(f) f.GetType().Name = "DialogForm",
                       Sub(f)
                           Dim Owner As Object = Field(f, "owner")
                           If Name Is Nothing Then f.DialogResult = DialogResult.Cancel : Return
                           CType(Field(Owner, "fileNameComboBox"), ComboBox).Text = Name
                           CType(Field(Owner, "openSaveButton"), Button).PerformClick()
                       End Sub)
    End Function

    Private Function Enqueue(ByVal Match As Func(Of Form, Boolean), ByVal Act As Action(Of Form)) As Dialogs
        Answers.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Match, Act))
        Return Me
    End Function

    Private Shared Function Field(ByVal Owner As Object, ByVal Name As String) As Object
        Dim t As Type = Owner.GetType()
        Do
            Dim Found As FieldInfo = t.GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If Found IsNot Nothing Then Return Found.GetValue(Owner)
            t = t.BaseType
        Loop
    End Function

    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal Then Continue For
            If Not Waiting.ContainsKey(f) Then Waiting(f) = Date.Now
            If Seen.Contains(f) Then
                ' An answered dialog that stays open would hang the job: it is closed and noted.
                If Date.Now - Waiting(f) > TimeSpan.FromSeconds(20) AndAlso Not Unexpected.Contains("Still open: " & f.GetType().Name) Then
                    Unexpected.Add("Still open: " & f.GetType().Name)
                    f.DialogResult = DialogResult.Cancel
                End If
                Continue For
            End If
            If Answers.Count > 0 AndAlso Answers.Peek().Key.Invoke(f) Then
                Seen.Add(f)
                Waiting(f) = Date.Now
                ' Acted on from the dialog's own message loop, not inside this tick, so dialogs
                ' that the answer opens in turn are answered too.
                Dim Act As Action(Of Form) = Answers.Dequeue().Value
                f.BeginInvoke(New MethodInvoker(Sub() Act.Invoke(f)))
                Return
            End If
            ' A dialog nobody expects is noted and cancelled after a while, so a job can't hang.
            If Date.Now - Waiting(f) > TimeSpan.FromSeconds(5) Then
                Seen.Add(f)
                Unexpected.Add(f.GetType().Name & ": " & f.Text)
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    ''' <summary>True when every answer was used and no other dialog opened.</summary>
    Friend ReadOnly Property Done As Boolean
        Get
            Return Answers.Count = 0 AndAlso Unexpected.Count = 0
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class
