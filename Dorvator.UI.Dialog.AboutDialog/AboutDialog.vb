' Shows an About window for the application described by the Information object given to the
' constructor, which also builds a License from it; on Load the name, version and development
' stage are appended to the designer-set texts, and the license key is shown when one exists.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Dorvator.License
Public Class AboutDialog
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    Dim License As License
    Dim AppInfo As Dorvator.Application.Information
    Public Sub New(ByVal ApplicationInformation As Dorvator.Application.Information)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        AppInfo = ApplicationInformation
        'Add any initialization after the InitializeComponent() call
        Me.License = New License(AppInfo)
    End Sub
#End Region
    ''' <summary>
    ''' Replaces the body text label, independently of what About_Load fills in.
    ''' </summary>
    Public Sub SetText(ByVal InText As String)
        lblText.Text = InText
    End Sub
    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set Text
        Me.Text = Me.Text & " " & AppInfo.Name
        'Set Title
        lblName.Text = lblName.Text & " " & AppInfo.Name
        If AppInfo.LicenseKey IsNot Nothing Then
            ' The key labels appear whenever a key exists, but the key text is filled in only for
            ' a non-trial license, so a trial license leaves the label's designer text in place.
            If Not Me.License.IsTrialLicense(Me.License.LicenseKey) Then
                lblLicenseKeyGuid.Text = Me.License.LicenseKey
            End If
            lblLicenseKey.Visible = True
            lblLicenseKeyGuid.Visible = True
        Else
            lblLicenseKey.Visible = False
            lblLicenseKeyGuid.Visible = False
        End If
        Dim DevStageName As String
        DevStageName = " (" & AppInfo.CurrentDevelopmentStageName & ")"
        ' For example, version 2.1 at stage Beta makes the label end in " 2.1 (Beta)".
        lblVersion.Text = lblVersion.Text & " " & AppInfo.Version & DevStageName
        'Set Focus
        butOk.Select()
    End Sub

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click
        Me.Close()
    End Sub
End Class
