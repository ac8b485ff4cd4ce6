''' <summary>
''' Lists the recently opened databases and returns the one chosen in Filename.
''' </summary>
Public Class RecentList

    Private ChosenFilename As String

    Public Sub New(ByVal ApplicationInformation As Information, ByVal AllRecent As String())
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.Text = ApplicationInformation.Name
        ' The recent list holds one empty entry when nothing was opened yet.
        For Each RecentFile As String In AllRecent
            If RecentFile.Length > 0 Then lstRecent.Items.Add(RecentFile)
        Next
        If lstRecent.Items.Count > 0 Then lstRecent.SelectedIndex = 0
        butOk.Enabled = lstRecent.Items.Count > 0
    End Sub

    Public ReadOnly Property Filename() As String
        Get
            Return ChosenFilename
        End Get
    End Property

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click, lstRecent.DoubleClick
        If lstRecent.SelectedItem Is Nothing Then Exit Sub
        ChosenFilename = CStr(lstRecent.SelectedItem)
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
