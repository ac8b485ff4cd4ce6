''' <summary>
''' Shows the recent-databases dialog with two file names, selects the second and presses OK. The
''' test checks that the dialog returns OK and reports that name as Filename.
''' </summary>
Public Class RecentListTests
    <Fact>
    Public Sub ReturnsTheChosenDatabase()
        Using Dlg As New Dorvator.Application.RecentList(New Dorvator.Application.Information("Password Manager"), New String() {"a.pdb", "b.pdb"})
            Dlg.Show()
            Dlg.lstRecent.SelectedIndex = 1
            Dlg.butOk.PerformClick()
            Assert.Equal(DialogResult.OK, Dlg.DialogResult)
            Assert.Equal("b.pdb", Dlg.Filename)
        End Using
    End Sub
End Class
