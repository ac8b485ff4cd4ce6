Imports System.Reflection

''' <summary>
''' Plays the user at the modal dialogs a job opens: each answer waits, in turn, for a dialog of
''' its kind to be shown and then acts on it. Message boxes and file dialogs are Mono's own forms.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Private ReadOnly Answers As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly Seen As New HashSet(Of Form)
    Private WithEvents Clock As New Timer With {.Interval = 20}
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
        Clock.Start()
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
        If Answers.Count = 0 Then Clock.Stop() : Return
        Dim Next1 = Answers.Peek()
        For Each f As Form In System.Windows.Forms.Application.OpenForms.Cast(Of Form)().ToList()
            If f.Visible AndAlso f.Modal AndAlso Not Seen.Contains(f) AndAlso Next1.Key.Invoke(f) Then
                Seen.Add(f)
                Answers.Dequeue()
                Next1.Value.Invoke(f)
                Return
            End If
        Next
    End Sub

    ''' <summary>True when every answer was used.</summary>
    Friend ReadOnly Property Done As Boolean
        Get
            Return Answers.Count = 0
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class
