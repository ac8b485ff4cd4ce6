Imports System.IO

Public Class InstallTests
    <Fact>
    Public Sub FirstStartPutsTheOptionFilesTemplatesAndLinksInTheUsersFolders()
        ' A new user, whose desktop folder does not exist yet.
        Using App As New Running()
            For Each Name As String In {"MainForm", "Intro", "TreeView", "TemplateDesigner", "TemplateList", "AdvancedPolicies", "ChangePasswordDialog"}
                Assert.True(File.Exists(Path.Combine(ProductFolder, "Options", Name & ".xml")), Name)
            Next
            Assert.True(File.Exists(Path.Combine(ProductFolder, "My Password Templates", "Login.pmt")))
            Assert.True(Directory.Exists(Path.Combine(ProductFolder, "My Passwords")))
            ' A trial's links: the shop, the product folder and the program on the desktop; the web
            ' pages, the FAQ and the shop in the product folder.
            Dim Desktop As String = Environment.GetEnvironmentVariable("XDG_DESKTOP_DIR")
            Assert.Equal({"Buy Password Manager.url", "My Password Manager.lnk", "Password Manager.lnk"},
                         Directory.GetFiles(Desktop).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
            Assert.Equal({"Buy Password Manager.url", "Password Manager FAQ.url", "Password Manager home page.url", "Visit Dorvator.url"},
                         Directory.GetFiles(ProductFolder, "*.url").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())
        End Using
    End Sub
End Class
