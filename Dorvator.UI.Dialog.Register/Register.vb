Imports Dorvator.Application
Imports Dorvator.Globalization.Language
Imports Dorvator.Data
Imports System.Net
Imports System.Text
Imports System.IO
Imports System.Security.Cryptography
''' <summary>
''' Trial and registration dialog. A key is stored only after the shop answers that it was
''' activated.
''' </summary>
Public Class Register
    Inherits System.Windows.Forms.Form
    Dim License As License
    Dim AppInfo As Dorvator.Application.Information
    Dim Res As Dorvator.Globalization.Language.Resource
    Dim Reg As Dorvator.Data.Registry
    Public Sub New(ByVal ApplicationInfo As Dorvator.Application.Information)
        MyBase.New()
        InitializeComponent()
        AppInfo = ApplicationInfo
        License = New License(AppInfo)
        Res = New Dorvator.Globalization.Language.Resource("Dorvator.UI.Dialog", "RegisterCustom")
        Reg = New Dorvator.Data.Registry(AppInfo)
    End Sub

    Private Sub Register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim TrialText As String

        'Die Bedienungstexte einstellen
        If License.TrialDaysLeft >= 0 Then
            TrialText = Res.GetString("TrialDaysLeft")
        Else
            TrialText = Res.GetString("TrialEnded")
            ' Once the trial has ended, Continue is disabled and Escape no longer closes the
            ' dialog with the Continue button's OK result.
            Me.butContinueTrial.Enabled = False
            Me.CancelButton = Nothing
        End If
        TrialText += " " + Res.GetString("HowTo")
        ' Filled in after HowTo is appended, so placeholders in both texts are replaced. The shown
        ' count is one more than TrialDaysLeft: 0 left shows "1".
        TrialText = TrialText.Replace("[TrialDaysLeft]", CStr(License.TrialDaysLeft + 1))
        TrialText = TrialText.Replace("[TrialDays]", CStr(License.TrialDays))
        TrialText = TrialText.Replace("[AppName]", AppInfo.Name)
        lblTrialText.Text = TrialText
    End Sub


    Private Sub butRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRegister.Click
        Dim uid As System.Guid

        'try to parse the licensekey you entered to the validation function 
        'if that fails show an error message and return //  die Eingabe in die Überprüfungsfunktion übergeben 
        'wenn das fehlschlägt wird eine Fehlermeldung ausgegeben und dann in die Trials zurückgekehrt
        Try
            uid = New System.Guid(txtLicenseKey.Text)
        Catch
            MsgBox(Res.GetString("InvalidLicenseKey"), 48, Res.GetString("InvalidLicenseKeyTitle"))
            Return
        End Try

        'Sehen ob wir Zugriff auf die Registry haben // look if we have access to the registry 
        Try
            ' Writes the current value back, so write access is tested without changing the stored
            ' key.
            Reg.SetValue("Licensekey", Reg.GetValue("Licensekey"))
        Catch
            MsgBox(Res.GetString("RegistryAccessDenied"), 48, Res.GetString("RegistryAccessDeniedTitle"))
            Return
        End Try

        Dim WebReq As HttpWebRequest
        Dim WebResp As HttpWebResponse
        Dim Answer As String
        Dim APIReader As StreamReader
        Dim Storage As String
        Dim i As Integer


        Try
            WebReq = HttpWebRequest.Create(If(System.Configuration.ConfigurationManager.AppSettings("ShopServer"), "https://www.shopvendor.example") & "/shop/activatelicense.asp?licensekey=" + txtLicenseKey.Text + "&product=" + License.UpgradeCode)
            WebReq.KeepAlive = False
            WebResp = WebReq.GetResponse

            ' Error statuses make GetResponse throw and land in the Catch below. This branch only
            ' sees other non-200 codes.
            If WebResp.StatusCode <> 200 Then
                'Seite nicht erreichbar
                MsgBox(Res.GetString("ValidationFailed2") + Chr(13) + Chr(10) + CStr(WebResp.StatusCode) + "/" + WebResp.StatusDescription, 48, Res.GetString("RegistrationFailed"))
                WebResp.Close()
                Return
            End If

            ' Get the response stream.
            APIReader = New StreamReader(WebResp.GetResponseStream, System.Text.Encoding.GetEncoding("iso-8859-1"))
            Answer = APIReader.ReadToEnd()

            ' Only these two exact answers are understood. Any other text raises an error and
            ' shows the generic ValidationFailed message.
            If Answer = "<answer>1</answer>" Then
                'Validation ok
                'Der eingegebene Wert ist die Lizenz
                Dim aString As String
                aString = txtLicenseKey.Text
                ' The upper bound is Len, so the array has one extra trailing zero byte. Both the
                ' Base64 and the MD5 values include it.
                Dim inArray(Len(aString)) As Byte
                For i = 0 To Len(aString) - 1
                    ' The Guid parse above limits the text to characters that fit in one byte.
                    inArray(i) = CByte(Asc(Mid(aString, (i + 1), 1)))
                Next
                Storage = Convert.ToBase64String(inArray)
                License.LicenseKey = Storage
                Dim md5Service As New MD5CryptoServiceProvider()
                'hash the bytearray into a new one using MD5 //  das bytearray mithilfe der MD5 Funktion in ein neues hashen
                Dim outArray As Byte()
                Dim MD5String As String
                outArray = md5Service.ComputeHash(inArray)
                'go through every byte in the array and attach it as decimal to a unique string
                'durch die Liste gehen und jede Ziffer als Dezimalzahl aneinanderhängen
                For i = 0 To outArray.Length - 1
                    If i > 0 Then
                        ' Decimal bytes joined by commas, for example {212, 29} gives "212,29".
                        MD5String = MD5String & "," & outArray(i)
                    Else
                        MD5String = CStr(outArray(i))
                    End If

                Next
                License.MD5LicenseKey = MD5String

                'Registrierung erfolgreich
                MsgBox(Res.GetString("SuccessfullRegistration"), 64, Res.GetString("SuccessfullRegistrationTitle"))

            ElseIf Answer = "<answer>0</answer>" Then
                'Validation failed
                'Überprüfung gescheitert
                MsgBox(Res.GetString("LicenseInUse"), 48, Res.GetString("RegistrationFailed"))
                ' Returns with the dialog still open, so another key can be entered.
                Return

            Else
                'Neues Answer format
                Err.Raise(-1)
            End If

            WebResp.Close()
            Me.Close()

        Catch
            MsgBox(Res.GetString("ValidationFailed"), 48, Res.GetString("RegistrationFailed"))
        End Try

    End Sub

    Private Sub butBuyNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butBuyNow.Click
        System.Diagnostics.Process.Start("xdg-open", "https://www.shopvendor.example/Shop/?guid=" + License.UpgradeCode)
    End Sub

    Private Sub Register_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        If License.TrialDaysLeft < 0 And License.IsTrialLicense(License.LicenseKey) Then
            Me.Close()
        End If
    End Sub

    Private Sub butContinueTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butContinueTrial.Click

    End Sub
End Class
