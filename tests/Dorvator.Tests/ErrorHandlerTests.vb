''' <summary>
''' Checks that Raise with vbObjectError + 4 puts its two arguments into the message's placeholders,
''' first argument first.
''' </summary>
Public Class ErrorHandlerTests
    <Fact>
    Public Sub RaiseFillsTheMessagesPlaceholdersInOrder()
        Dim Raised As Exception = Assert.ThrowsAny(Of Exception)(Sub() Dorvator.Error.ErrorHandler.Raise(vbObjectError + 4, New Object() {"Width", "MainForm.xml"}))
        Assert.Equal("The option or attribute ""Width"" is missing from the options file MainForm.xml.", Raised.Message)
    End Sub
End Class
