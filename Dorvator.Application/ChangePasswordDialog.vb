' Windows Forms dialog that collects the current password and a new one typed twice. When Retry is
' set, a wrong-password notice is shown during construction, before the caller can display the
' form. After the dialog closes with OK, the caller reads OldPassword and NewPassword.
Option Strict On
Option Explicit On 

Imports System.Resources
Imports Dorvator.UI.Dialog
Imports Dorvator.Globalization.Language


Public Class ChangePasswordDialog
    Inherits System.Windows.Forms.Form
    Private oConsts As New Constants
    Private Res As Resource
    Private NewPass As String
    Private AppInfo As Information

    Public Sub New(ApplicationInformation As Information, Retry As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        AppInfo = ApplicationInformation
        ' Localized message text comes from this resource for both the retry notice and the
        ' mismatch notice in butOk_Click.
        Res = New Resource(oConsts.RootNamespace, "ChangePasswordDialogCustom")
        If Retry Then
            Dim d As New InformationDialog(AppInfo, "ChangePasswordDialog.xml", "ShowWrongPassword", Res.GetString("WrongPassword"))
            d.DisplayDialog()
        End If

    End Sub

    Public Property NewPassword As String
        Get
            Return NewPass
        End Get
        Set(value As String)
            NewPass = value
        End Set
    End Property

    Public ReadOnly Property OldPassword As String
        Get
            Return txtOldPassword.Text
        End Get
    End Property

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click
        ' On a mismatch no DialogResult is set, so the form stays open for correction.
        If Not (txtNew.Text = txtConfirm.Text) Then
            Dim d As New InformationDialog(AppInfo, "ChangePasswordDialog.xml", "ShowPasswordMismatchDialog", Res.GetString("PasswordMismatch"))
            d.DisplayDialog()
        Else
            ' NewPassword is only filled once both entries match.
            NewPassword = txtNew.Text
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
End Class
