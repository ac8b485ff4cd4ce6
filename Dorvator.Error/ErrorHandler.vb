' Raises numbered application errors through the Visual Basic Err object and shows them in an
' error dialog, ending the process after too many. Each Raise overload checks whether the number
' lies in the reserved application range, takes the message from the Errors resource keyed by that
' number, and builds the error source from an assembly name plus optional file, method, line and
' column. ProcessVariables fills %n placeholders in the message. ShowDialog and Show share one
' error counter that is never reset. The parameterless display methods read the current Err, so
' they are used after an error has been raised and caught.
Imports Dorvator.UI.Dialog
Imports Dorvator.Utilities
Imports Dorvator.Globalization.Language

Public Class ErrorHandler

    ' Don't touch this values
    Public Const ErrorBaseNumber As Integer = vbObjectError + 1
    ''' <summary>
    ''' The range checks below are exclusive at both ends, so only ErrorBaseNumber+1 through
    ''' ErrorBaseNumber+9999 get a per-number message.
    ''' </summary>
    Public Const ErrorMaxNumber As Integer = ErrorBaseNumber + 10000

    Private Shared Resource As New Dorvator.Globalization.Language.Resource("Dorvator.Error", "Errors")
    ''' <summary>
    ''' Shared by all four display methods and incremented on every call, whether or not a dialog
    ''' appears.
    ''' </summary>
    Private Shared ErrorCounter As Integer = 0
    ''' <summary>
    ''' Dialogs appear only while the counter is below this value, so only the first four display
    ''' calls show one. Calls five through ninety-nine show nothing and leave Err uncleared.
    ''' </summary>
    Private Const MaxAllowedErrors As Integer = 5
    Private Const MaxAllowedErrorsEndProcess As Integer = 100

#Region " Raising One-way Errors "

    ' Raise the given error number. Do not show Dialog
    Public Shared Sub Raise(ByVal Number As Integer)
        ' Numbers outside the range skip the resource lookup by number. The "SystemError" string
        ' is passed as the second argument of Err.Raise, which is the Source parameter.
        If Number > ErrorBaseNumber And Number < ErrorMaxNumber Then
            ' This is the assembly of the method that called Raise, not this library's assembly.
            Dim Assembly As Reflection.Assembly = Reflection.Assembly.GetCallingAssembly
            Err.Raise(Number, Assembly.FullName, Resource.GetString(CStr(Number)))
        Else
            Err.Raise(Number, Resource.GetString("SystemError"))
        End If
    End Sub

    ' Raise the given error number. Do not show Dialog
    Public Shared Sub Raise(ByVal Number As Integer, ByRef ST As StackTrace)
        If Number > ErrorBaseNumber And Number < ErrorMaxNumber Then
            Dim Assembly As Reflection.Assembly = Reflection.Assembly.GetCallingAssembly
            Err.Raise(Number, Assembly.FullName & StackInfo(ST), Resource.GetString(CStr(Number)))
        Else
            Err.Raise(Number, Resource.GetString("SystemError"))
        End If
    End Sub

    ' Raise the given error number. Do not show Dialog
    Public Shared Sub Raise(ByVal Number As Integer, ByRef Variables() As Object)
        If Number > ErrorBaseNumber And Number < ErrorMaxNumber Then
            Dim Assembly As Reflection.Assembly = Reflection.Assembly.GetCallingAssembly
            Dim ST As Diagnostics.StackTrace = New Diagnostics.StackTrace(True)
            ' Frame 0 is this method, and frame 1 is the method that called it.
            Dim SF As Diagnostics.StackFrame = ST.GetFrame(1)
            ' GetFileName returns Nothing when no debug symbols are available, so it falls back to
            ' an empty string.
            Dim FileInfo As String = ", File=" & Dorvator.Utilities.File.GetFilenameFromPath(If(SF.GetFileName(), "")) & ", Method=" & SF.GetMethod.Name & ", Line=" & SF.GetFileLineNumber & ", Column=" & SF.GetFileColumnNumber()
            Err.Raise(Number, Assembly.FullName & FileInfo, ProcessVariables(Resource.GetString(CStr(Number)), Variables))
        Else
            Err.Raise(Number, Resource.GetString("SystemError"))
        End If
    End Sub

    ' Raise the given error number. Do not show Dialog
    Public Shared Sub Raise(ByVal Number As Integer, ByRef Source As Reflection.Assembly)
        If Number > ErrorBaseNumber And Number < ErrorMaxNumber Then
            Err.Raise(Number, Source.FullName, Resource.GetString(CStr(Number)))
        Else
            Err.Raise(Number, Resource.GetString("SystemError"))
        End If
    End Sub

    ' Raise the given error number. Do not show Dialog
    Public Shared Sub Raise(ByVal Number As Integer, ByRef Source As Reflection.Assembly, ByRef ST As StackTrace)
        If Number > ErrorBaseNumber And Number < ErrorMaxNumber Then
            Err.Raise(Number, Source.FullName & StackInfo(ST), Resource.GetString(CStr(Number)))
        Else
            Err.Raise(Number, Resource.GetString("SystemError"))
        End If
    End Sub

    ' Raise the given error number. Do not show Dialog
    Public Shared Sub Raise(ByVal Number As Integer, ByVal Source As Reflection.Assembly, ByRef Variables() As Object)
        If Number > ErrorBaseNumber And Number < ErrorMaxNumber Then
            Err.Raise(Number, Source.FullName, ProcessVariables(Resource.GetString(CStr(Number)), Variables))
        Else
            Err.Raise(Number, Resource.GetString("SystemError"))
        End If
    End Sub

    ''' <summary>
    ''' Shows a blocking message box first, then Kill ends the process at once without normal
    ''' shutdown.
    ''' </summary>
    Private Shared Sub CloseProcess()
        MsgBox(Resource.GetString("ToManyErrors"), MsgBoxStyle.Critical)
        Diagnostics.Process.GetCurrentProcess().Kill()
    End Sub

    ' Show an Errordialog (Modal)
    Public Shared Sub ShowDialog()
        ErrorCounter += 1
        ' The process is closed only when the counter equals the limit exactly, on the hundredth
        ' call. Later calls neither show a dialog nor close the process again.
        If ErrorCounter < MaxAllowedErrors Then
            Dim Dialog As New ErrorDialog(Err())
            Dialog.ShowDialog()
            ' The dialog is modal, so Err is cleared only after the user closes it.
            Err.Clear()
        ElseIf ErrorCounter = MaxAllowedErrorsEndProcess Then
            CloseProcess()
        End If
    End Sub

    ' Show an Errordialog (Modal)
    Public Shared Sub ShowDialog(ByRef Err1 As ErrObject)
        ErrorCounter += 1
        If ErrorCounter < MaxAllowedErrors Then
            Dim Dialog As New ErrorDialog(Err1)
            Dialog.ShowDialog()
            ' This clears the global Err, not the passed Err1.
            Err.Clear()
        ElseIf ErrorCounter = MaxAllowedErrorsEndProcess Then
            CloseProcess()
        End If

    End Sub

    ' Show an Errordialog
    Public Shared Sub Show()

        ErrorCounter += 1
        If ErrorCounter < MaxAllowedErrors Then
            Dim Dialog As New ErrorDialog(Err())
            Dialog.Show()
            ' Show returns immediately, so Err is cleared while the dialog is still open.
            Err.Clear()
        ElseIf ErrorCounter = MaxAllowedErrorsEndProcess Then
            CloseProcess()
        End If
    End Sub

    ' Show an Errordialog
    Public Shared Sub Show(ByRef Err1 As ErrObject)
        ErrorCounter += 1
        If ErrorCounter < MaxAllowedErrors Then
            Dim Dialog As New ErrorDialog(Err1)
            Dialog.Show()
            Err.Clear()
        ElseIf ErrorCounter = MaxAllowedErrorsEndProcess Then
            CloseProcess()
        End If
    End Sub

#End Region

#Region " Private Functions "

    ''' <summary>
    ''' Replaces each %i with the text of Variables(i). For example, "%0 at %1" with {"Load", "5"}
    ''' becomes "Load at 5". When Variables is Nothing, the string comes back unchanged.
    ''' </summary>
    Private Shared Function ProcessVariables(ByVal InString As String, ByRef Variables() As Object) As String
        Dim Builder As String = InString
        If Not Variables Is Nothing Then
            For i As Integer = UBound(Variables) To 0 Step -1
                ' Placeholders are replaced from the highest index downward, so %10 is
                ' replaced before %1 and keeps its own value.
                Builder = Builder.Replace("%" & i, CStr(Variables(i)))
            Next
        End If
        Return Builder
    End Function

#End Region

#Region " General Sub/Functions "

    Private Shared Function StackInfo(ByRef ST As StackTrace) As String
        ' Requires more than three frames and counts from the outermost end. For example, with ten
        ' frames it reads frame 7, which is three frames below the bottom of the stack.
        If Not ST Is Nothing AndAlso ST.FrameCount > 3 Then
            Dim SF As Diagnostics.StackFrame = ST.GetFrame(ST.FrameCount - 3)
            Return ", File=" & Dorvator.Utilities.File.GetFilenameFromPath(SF.GetFileName()) & ", Method=" & SF.GetMethod.Name & ", Line=" & SF.GetFileLineNumber & ", Column=" & SF.GetFileColumnNumber()
        End If
        ' Concatenating this Nothing with & leaves the caller's source as just the assembly name.
        Return Nothing
    End Function

#End Region

End Class
