Imports System.Math
Imports System.Security.Cryptography
Imports System.Net.Sockets

Imports Dorvator.Data.Registry
Imports Dorvator.Utilities
Imports AesLib
Public Class DynamicPassword

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub txtPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPort.KeyPress

        ' Backspace is allowed so digits can be deleted.
        If IsNumeric(e.KeyChar) = False And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
            Beep()
        End If
    End Sub

    Private Sub txtPort_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPort.Leave

        If txtPort.Text = "" Then
            MsgBox("You must enter a value", MsgBoxStyle.Exclamation, "Error")
            txtPort.Focus()
            ' Skips CInt below, which cannot convert empty text.
            Exit Sub
        End If


        ' Integer round-trip drops leading zeros: "0080" becomes "80".
        txtPort.Text = CInt(txtPort.Text)
    End Sub


End Class
