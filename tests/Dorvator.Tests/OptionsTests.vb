Imports System.IO
Imports Dorvator.Data.Option
Imports Dorvator.UI

''' <summary>
''' Each test drives the Options dialog or an OptionHandler, then reads the option files back from
''' the user's product folder.
''' </summary>
Public Class OptionsTests
    ''' <summary>A value as the option file now holds it.</summary>
    Friend Shared Function Stored(ByVal OptionFile As String, ByVal Name As String) As String
        ' Each call builds its own handler on the file, so the result reflects only values already
        ' saved.
        Return New OptionHandler(AppInfo, Path.Combine(ProductFolder, "Options", OptionFile)).GetOption(Name)
    End Function

    ''' <summary>The editor the dialog made for an option; its tag holds the option's name.</summary>
    Private Shared Function Editor(Of T As Control)(ByVal d As Options, ByVal Name As String) As T
        ' The second part of a ';'-separated tag is the option name: for a tag "a;NumberOfSec",
        ' Split gives {"a", "NumberOfSec"} and index 1 matches; First throws if no editor has that
        ' name.
        Return All(Of T)(d).First(Function(c) CStr(c.Tag).Split(";"c)(1) = Name)
    End Function

    ''' <summary>Types into a box of the splash screen's page and tabs on; the box takes it on Leave.</summary>
    Private Shared Sub TypeInto(ByVal d As Options, ByVal Name As String, ByVal Text As String)
        ' Selecting item 1 of the list brings up the page whose box is typed into.
        d.lstObjects.Items(1).Selected = True
        Dim Box As TextBox = Editor(Of TextBox)(d, Name)
        ' Activate and Focus make the box the active control, so SelectNextControl moves focus
        ' away from it and its Leave runs.
        d.Activate()
        Box.Focus()
        Box.Text = Text
        d.SelectNextControl(Box, True, True, True, True)
    End Sub

    ''' <summary>
    ''' One OK changes an option in TreeView.xml and one in Intro.xml, then both files and the live
    ''' tree view are checked.
    ''' </summary>
    <Fact>
    Public Sub OkSavesEveryFileAndTheProgramActsOnIt()
        Using App As New Running()
            App.Main.mnuNewDatabase.PerformClick()
            Dim Lines As Boolean = App.Main.treeViewGfx.ShowLines
            App.Dialogs.Answer(Of Options)(Sub(d)
                                               Editor(Of CheckBox)(d, "ShowLines").Checked = Not Lines
                                               TypeInto(d, "NumberOfSec", "7")
                                               d.butOk.PerformClick()
                                           End Sub)
            App.Main.mnuOptions.PerformClick()
            Assert.True(App.Dialogs.Done)
            ' The flipped flag is stored as "1" or "0": with lines shown beforehand, the file must
            ' hold "0".
            Assert.Equal(If(Lines, "0", "1"), Stored("TreeView.xml", "ShowLines"))
            Assert.Equal("7", Stored("Intro.xml", "NumberOfSec"))
            Assert.Equal(Not Lines, App.Main.treeViewGfx.ShowLines)

            ' Closing the new database asks a question; it is answered No, so nothing is saved.
            App.Dialogs.Answer(Of Dorvator.UI.Dialog.QuestionDialog)(Sub(d) d.butNo.PerformClick())
            App.Main.mnuClose.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub CancelLeavesTheOptionFilesAsTheyWere()
        Dim Folder As String = Path.Combine(ProductFolder, "Options")
        Dim Before As String() = Nothing
        Using App As New Running()
            App.Dialogs.Answer(Of Options)(Sub(d)
                                               ' This is captured inside the answer, after the
                                               ' dialog has opened, so the comparison covers only
                                               ' what happens between opening and Cancel.
                                               Before = Directory.GetFiles(Folder).Select(AddressOf File.ReadAllText).ToArray()
                                               Dim Box As CheckBox = Editor(Of CheckBox)(d, "ShowLines")
                                               Box.Checked = Not Box.Checked
                                               TypeInto(d, "NumberOfSec", "9")
                                               d.butCancel.PerformClick()
                                           End Sub)
            App.Main.mnuOptions.PerformClick()
            Assert.True(App.Dialogs.Done)
            Assert.Equal(Before, Directory.GetFiles(Folder).Select(AddressOf File.ReadAllText).ToArray())
        End Using
    End Sub

    ''' <summary>
    ''' The seconds box rejects 31 and 0; a rejected value puts back the last value taken, which at
    ''' first is the value the dialog opened with.
    ''' </summary>
    <Fact>
    Public Sub NumbersOutsideMinAndMaxAreRejected()
        Dim Before As String = Nothing
        Dim Shown As New List(Of String)
        Using App As New Running()
            App.Dialogs.Answer(Of Options)(Sub(d)
                                               Before = Editor(Of TextBox)(d, "NumberOfSec").Text
                                               TypeInto(d, "NumberOfSec", "31")
                                               Shown.Add(Editor(Of TextBox)(d, "NumberOfSec").Text)
                                               TypeInto(d, "NumberOfSec", "0")
                                               Shown.Add(Editor(Of TextBox)(d, "NumberOfSec").Text)
                                               ' After a number is taken, a rejected one gives that number back.
                                               TypeInto(d, "NumberOfSec", "7")
                                               TypeInto(d, "NumberOfSec", "31")
                                               Shown.Add(Editor(Of TextBox)(d, "NumberOfSec").Text)
                                               d.butOk.PerformClick()
                                           End Sub)
            App.Main.mnuOptions.PerformClick()
            Assert.True(App.Dialogs.Done)
        End Using
        ' Before, Before, "7": the first two rejections restore the opening value, and the last
        ' restores the 7 taken just before it.
        Assert.Equal({Before, Before, "7"}, Shown)
        Assert.Equal("7", Stored("Intro.xml", "NumberOfSec"))
    End Sub

    ''' <summary>
    ''' ErrorHandler shows the first four errors of a process only; each test here stands for a
    ''' start of the program, so the count starts again.
    ''' </summary>
    Friend Shared Sub FreshErrorCount()
        ' The field is shared, so SetValue takes Nothing as its target.
        GetType(Dorvator.Error.ErrorHandler).GetField("ErrorCounter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(Nothing, 0)
    End Sub

    Private Shared Function OptionFile(ByVal Options As String) As String
        ' Wrapping the given XML in a Root element in a new folder gives an options file with
        ' exactly the content under test.
        Dim Name As String = Path.Combine(Running.NewFolder(), "Broken.xml")
        File.WriteAllText(Name, "<Root>" & Options & "</Root>")
        Return Name
    End Function

    ''' <summary>
    ''' Queues one ErrorDialog answer that records the description and closes; it returns Answers so
    ''' calls can nest, one per expected error.
    ''' </summary>
    Private Shared Function Answered(ByVal Answers As Dialogs, ByVal Texts As List(Of String)) As Dialogs
        Return Answers.Answer(Of Dorvator.UI.Dialog.ErrorDialog)(Sub(d)
                                                                     Texts.Add(d.txtErrDescription.Text)
                                                                     d.butClose.PerformClick()
                                                                 End Sub)
    End Function

    ''' <summary>
    ''' The file holds only version 0.9 while the handler wants 1.0, so exactly one error is shown
    ''' while the handler is built.
    ''' </summary>
    <Fact>
    Public Sub AFileWithoutThisVersionsSectionIsReported()
        FreshErrorCount()
        Dim Name As String = OptionFile("<Options Version=""0.9"" Type=""Form""><Option Name=""Width"" Value=""1"" Public=""0"" /></Options>")
        Dim Texts As New List(Of String)
        Using Answers As New Dialogs
            Answered(Answers, Texts)
            Dim Handler As New OptionHandler(AppInfo, Name)
            Assert.True(Answers.Done)
            Assert.Equal({"The options file " & Name & " has no settings for version 1.0."}, Texts)
            ' As its comments say, the handler is made all the same, and Type then throws.
            Assert.Throws(Of NullReferenceException)(Function() Handler.Type)
        End Using
    End Sub

    ''' <summary>
    ''' The Width option has no Public attribute and there is no Height option; each lookup below
    ''' reports one error, in call order.
    ''' </summary>
    <Fact>
    Public Sub AMissingAttributeOrOptionIsReportedByName()
        FreshErrorCount()
        Dim Name As String = OptionFile("<Options Version=""1.0"" Type=""Form""><Option Name=""Width"" Value=""1"" /></Options>")
        Dim Texts As New List(Of String)
        Using Answers As New Dialogs
            ' Two nested calls queue two ErrorDialog answers, one for each lookup.
            Answered(Answered(Answers, Texts), Texts)
            Dim Handler As New OptionHandler(AppInfo, Name)
            ' IsPublic gives False for the absent attribute after reporting it.
            Assert.False(Handler.IsPublic(0))
            ' GetOption gives Nothing for an absent option after reporting it.
            Assert.Null(Handler.GetOption("Height"))
            Assert.True(Answers.Done)
        End Using
        ' Public comes first because IsPublic is called before GetOption.
        Assert.Equal({"The option or attribute ""Public"" is missing from the options file " & Name & ".",
                      "The option or attribute ""Height"" is missing from the options file " & Name & "."}, Texts)
    End Sub
End Class
