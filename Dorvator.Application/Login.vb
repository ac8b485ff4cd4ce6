' Password prompt for a database file: the constructor stores the path and flags, Load uses them
' to set the title, retry error and locked notice, and the caller reads Password afterwards.
Imports System.IO.Path

Public Class Login

    Public Sub New(Filename As String, IsFileNew As Boolean, IsLoginRetry As Boolean, IsDBLocked As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        DBFile = Filename
        IsNew = IsFileNew
        IsRetry = IsLoginRetry
        IsLocked = IsDBLocked
    End Sub

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        ' Close reuses whatever Cancel's click does.
        butCancel.PerformClick()
    End Sub

#Region "General Form Routines"
    Public ReadOnly Property Password() As String
        Get
            Return txtPassword.Text
        End Get
    End Property
    Private DBFile As String, IsNew As Boolean, IsRetry As Boolean, IsLocked As Boolean
#End Region


    Private Sub Login_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IsRetry Then lblError.Visible = True Else lblError.Visible = False

        If IsNew Then
            lblTitle.Text = GetFileNameWithoutExtension(DBFile)
        Else
            Dim s As String = DBFile
            ' Paths over 38 characters become the first 3 characters, "..." and the last 32, so a
            ' 50-character path shows as exactly 38.
            If s.Length > 38 Then s = DBFile.Substring(0, 3) & "..." & DBFile.Remove(0, DBFile.Length - 32)
            lblTitle.Text = s
        End If

        lblLocked.Visible = IsLocked
        lblText.Visible = Not IsLocked
    End Sub

End Class
