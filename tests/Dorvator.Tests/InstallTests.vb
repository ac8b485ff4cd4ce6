Imports System.IO

Public Class InstallTests
    <Fact>
    Public Sub FirstStartPutsTheOptionFilesAndTemplatesInTheUsersFolder()
        Install()
        Using Main As New Dorvator.Application.MainForm()
            For Each Name As String In {"MainForm", "Intro", "TreeView", "TemplateDesigner", "TemplateList", "AdvancedPolicies", "ChangePasswordDialog"}
                Assert.True(File.Exists(Path.Combine(ProductFolder, "Options", Name & ".xml")), Name)
            Next
            Assert.True(File.Exists(Path.Combine(ProductFolder, "My Password Templates", "Login.pmt")))
            Assert.True(Directory.Exists(Path.Combine(ProductFolder, "My Passwords")))
        End Using
    End Sub
End Class
