' Asks for a new password typed twice and accepts it only when both boxes match. On a match it
' stores the text in NewPassword and closes with OK, so callers read NewPassword after ShowDialog
' returns OK; a mismatch shows a localized warning and keeps the dialog open.
Imports Dorvator.Globalization.Language
Public Class NewPasswordDialog

    Dim oConsts As New Constants
    Dim Res As Resource
    Dim NewPass As String

    Public Sub New(ByVal ApplicationInformation As Information)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Instanciate Language Resource
        Res = New Resource(oConsts.RootNamespace, "NewPasswordDialogCustom")

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Property NewPassword() As String
        Get
            Return NewPass
        End Get
        Set(ByVal Value As String)
            NewPass = Value
        End Set
    End Property

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click

        ' Two empty boxes count as a match and yield an empty password.
        If StrComp(txtNew.Text, txtConfirm.Text) <> 0 Then
            MsgBox(Res.GetString("PasswordMismatch"), MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Res.GetString("PasswordMismatchTitle"))
        Else
            NewPassword = txtNew.Text
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If

    End Sub

End Class
