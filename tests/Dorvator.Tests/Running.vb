Imports Dorvator.Application

''' <summary>
''' The program started as a user starts it: MainForm is made and shown, its Load shows the
''' trial's Register dialog (answered with Continue) and the start page (closed); the splash is
''' switched off in the user's options, as the Options dialog does. Dialogs answers the rest.
''' </summary>
Friend Class Running
    Implements IDisposable

    Friend ReadOnly Main As MainForm
    Friend ReadOnly Dialogs As New Dialogs

    ''' <summary>BeforeShow may set stored options and add answers for the dialogs that the start
    ''' shows after the Register dialog and before the start page. Each start is a new user's,
    ''' unless SameUser.</summary>
    Friend Sub New(Optional ByVal BeforeShow As Action(Of Running) = Nothing, Optional ByVal SameUser As Boolean = False)
        Install()
        If Not SameUser Then NewUser()
        Main = New MainForm()
        Dim Intro As New Dorvator.Data.Option.OptionHandler(Sheets.AppInfo, IO.Path.Combine(ProductFolder, "Options", "Intro.xml"))
        Intro.SetOption("ShowDialog", "0")
        Intro.Save()
        Dialogs.Answer(Of Dorvator.UI.Dialog.Register)(Sub(d) d.butContinueTrial.PerformClick())
        If BeforeShow IsNot Nothing Then BeforeShow(Me)
        Dialogs.Answer(Of StartPage)(Sub(d) d.butCancel.PerformClick())
        Main.Show()
        ' The start page opens once the main window is on screen.
        Dim Limit As Date = Date.Now.AddSeconds(30)
        While Not Dialogs.Done AndAlso Date.Now < Limit
            System.Windows.Forms.Application.DoEvents()
        End While
        Assert.True(Dialogs.Done)
    End Sub

    ''' <summary>Folder for the databases a test saves.</summary>
    Friend Shared Function NewFolder() As String
        Dim Folder As String = IO.Path.Combine(Root, "files", Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing asks about each open database: the tests answer No to those questions.
        Main.Dispose()
        Dialogs.Dispose()
    End Sub
End Class
