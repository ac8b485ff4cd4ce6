Imports Dorvator.Data.DataStorage

Public Class PasswordFormTests
    <Fact>
    Public Sub OkStoresWhatIsTypedIntoTheSheet()
        Dim DS As New PasswordStorage
        Dim Row As Guid = Entry(DS, Template(DS, PasswordStorage.FieldType.Password, PasswordStorage.FieldType.Checkbox))
        Using Form As New Dorvator.Application.PasswordForm(AppInfo, DS, Row, False)
            Form.Show()
            Dim Box As RichTextBox = All(Of RichTextBox)(Form.PasswordControl1).First(Function(b) b.Tag IsNot Nothing)
            Dim Check As CheckBox = All(Of CheckBox)(Form.PasswordControl1).First()
            Box.Text = "s3cret"
            Check.Checked = True
            Form.butOk.PerformClick()
            Assert.Equal(DialogResult.OK, Form.DialogResult)
            Assert.Equal("s3cret", DS.Name("", New Guid(CStr(Box.Tag).Split(","c)(3))))
            Assert.Equal("1", DS.Name("", New Guid(CStr(Check.Tag).Split(","c)(3))))
        End Using
    End Sub
End Class
