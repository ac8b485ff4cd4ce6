' Shows a splash form that fades in and closes itself after a configured number of seconds. The
' constructor loads per-user options from Intro.xml and adds the version and stage name to the
' version label. It also builds a 50 ms timer whose ticks run on the form's UI thread. Loading the
' form starts that timer, and each tick fades the form in or closes it. Closing the form, whether
' by timer, Escape or click, stops and disposes the timer.
Imports Dorvator.Data

Public Class Intro
    Private oConsts As New Constants()
    ''' <summary>
    ''' Counts timer ticks since the timer started; it is compared against a tick limit derived from
    ''' the NumberOfSec option.
    ''' </summary>
    Private cntr As Integer = 0
    Private AppInfo As Information
    Private FileSystem As Dorvator.Data.File
    Private FormHasClosed As Boolean
    Private aTimer As System.Timers.Timer
    Public ClassOptions As Dorvator.Data.Option.OptionHandler

    Private Const OnTimerIntervalMS As Integer = 50
    Private Const MillisecondsPerSecond As Integer = 1000

    Public Sub New(ByVal ApplicationInformation As Information)
        MyBase.New()

        InitializeComponent()

        AppInfo = ApplicationInformation
        FileSystem = New Dorvator.Data.File(AppInfo)

        GetOptions()

        'Add any initialization after the InitializeComponent() call

        'use for changing to differnt versions of the same app
        Dim versionString As String = " (" & AppInfo.CurrentDevelopmentStageName & ")"

        lblVersion.Text = lblVersion.Text & " " & AppInfo.Version & versionString

        aTimer = New System.Timers.Timer

        'Hook up the element handler for the Elapsed Timer event
        AddHandler aTimer.Elapsed, AddressOf OnTimerOpacity

        'Set the timer interval
        aTimer.Interval = OnTimerIntervalMS

        'Raise the Elapsed event on the form's UI thread
        aTimer.SynchronizingObject = Me

    End Sub

    Public Property HasClosed() As Boolean
        Get
            Return FormHasClosed
        End Get
        Set(ByVal Value As Boolean)
            FormHasClosed = Value
        End Set
    End Property

    Private Sub OnTimerOpacity(ByVal source As Object, _
                                ByVal e As System.Timers.ElapsedEventArgs)
        Dim SecondsToDisplay As Integer

        ' A tick can still arrive after closing has begun, so this guard keeps it from touching a
        ' closed or disposed form.
        If Me.HasClosed OrElse Me.IsDisposed Then Exit Sub

        Try
            SecondsToDisplay = CInt(ClassOptions.GetOption("NumberOfSec"))

        Catch ex As Exception
            Dorvator.Error.ErrorHandler.ShowDialog()
        End Try

        cntr += 1

        ' The seconds are converted to ticks; for example, NumberOfSec of 3 gives 3 * 1000 / 50 =
        ' 60 ticks.
        If cntr >= (SecondsToDisplay * MillisecondsPerSecond) / OnTimerIntervalMS Then
            Me.Close()
        Else
            If Me.Opacity >= 1 Then
                Exit Sub
            Else
                Me.Opacity += 0.1
            End If
        End If
    End Sub

    Public Function DisplayDialog() As System.Windows.Forms.DialogResult
        Try
            ' A ShowDialog option of 0 suppresses the intro; this path returns the default
            ' DialogResult.None.
            If CInt(ClassOptions.GetOption("ShowDialog")) = 0 Then
                Me.Close()
            Else
                Return Me.ShowDialog
            End If
        Catch ex As Exception
            Dorvator.Error.ErrorHandler.ShowDialog()
        End Try
    End Function

    Public Sub Display()
        Try
            If CInt(ClassOptions.GetOption("ShowDialog")) = 0 Then
                Me.Close()
            Else
                Me.Show()
            End If
        Catch ex As Exception
            Dorvator.Error.ErrorHandler.ShowDialog()
        End Try
    End Sub

    Private Sub frmIntro_KeyUp(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp

        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frmIntro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        Me.Close()
    End Sub

    Private Sub GetOptions()

        Try
            ' DisplayDialog, Display and each tick read ClassOptions, so it must be built here
            ' before any of them run.
            ClassOptions = New Dorvator.Data.Option.OptionHandler(AppInfo, FileSystem.UserOptionsPath & "\Intro.xml")
        Catch ex As Exception
            Dorvator.Error.ErrorHandler.ShowDialog()
        End Try
    End Sub

    Private Sub Intro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The countdown starts only once the form loads, not when it is constructed.
        Me.HasClosed = False

        'Activate the timer
        aTimer.Enabled = True
    End Sub

    Private Sub Intro_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' The flag is set first so that any pending tick exits early; the handler is then detached
        ' before the timer is disposed.
        Me.HasClosed = True
        aTimer.Stop()
        RemoveHandler aTimer.Elapsed, AddressOf OnTimerOpacity
        aTimer.Dispose()
    End Sub
End Class
