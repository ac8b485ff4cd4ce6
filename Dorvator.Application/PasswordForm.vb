''' <summary>
''' Shows an entry, or a template's test sheet, through PasswordControl. OK checks the typed
''' values against the field policies and stores them; Cancel leaves the entry as it was.
''' </summary>
Public Class PasswordForm

    Public Sub New(ByVal ApplicationInfo As Information, ByVal DS As Data.DataStorage.PasswordStorage, ByVal RowGUID As Guid, ByVal IsLayoutMode As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Text = DS.Name(System.Threading.Thread.CurrentThread.CurrentCulture.Name, RowGUID)
        PasswordControl1.RefreshData(ApplicationInfo, DS, RowGUID, IsLayoutMode, Nothing)
    End Sub

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click
        ' A value that breaks its field's policy keeps the form open on that field.
        If PasswordControl1.ValidateData() Then
            PasswordControl1.StoreData()
            Me.DialogResult = DialogResult.OK
        End If
    End Sub

End Class
