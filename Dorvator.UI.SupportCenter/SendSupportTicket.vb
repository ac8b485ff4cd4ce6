' Builds a support-ticket form that lays out its controls on resize and posts the typed
' description to a support server. The constructor stores the application info, builds a license
' object and a string resource set from it, and records whether this is a new ticket. Clicking OK
' escapes the description by hand, adds culture, product, version, license key and the new-ticket
' flag, and sends them as a form POST. The server's reply text, or a localized error, is shown in
' a message box.
Imports System.Net
Imports System.IO
Imports System.Text

Partial Public Class SendSupportTicket
    Inherits System.Windows.Forms.Form

    Public Sub New(ByVal ApplicationInfo As Dorvator.Application.Information, ByVal NewTicket As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        AppInfo = ApplicationInfo
        License = New DorvaTor.License(AppInfo)
        Res = New Dorvator.Globalization.Language.Resource("DorvaTor.UI", "SendSupportTicketCustom")

        IsNew = NewTicket
    End Sub

    ''' <summary>
    ''' When False, OK just closes the form and sends nothing.
    ''' </summary>
    Dim sendIt As Boolean = True
    Private License As Dorvator.License
    Private AppInfo As Dorvator.Application.Information
    Private IsNew As Boolean
    Private Res As Dorvator.Globalization.Language.Resource

    Private Sub SendSupportTicket_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        panTitle.Width = Me.Width - lblTitlePadding.Width - pbLeft.Width - 8
        lblTitle.Width = panTitle.Width
        lblTitlePadding.Left = panTitle.Left + panTitle.Width

        Dim newHeight As Integer
        ' The description box gets what is left after the button row, the title and 72 pixels of
        ' margin, but at least 48; for example, 400 - 48 - 40 - 72 = 240.
        newHeight = Me.Height - pbButtonRow.Height - panTitle.Height - 72
        If newHeight < 48 Then
            newHeight = 48
        End If
        gbDescription.Height = newHeight

        newHeight = Me.Width - 24
        If newHeight < 8 Then
            newHeight = 8
        End If
        gbDescription.Width = newHeight

        ' The text box stays inset inside its group box, 40 pixels shorter and 16 narrower.
        txtDescription.Height = gbDescription.Height - 40
        txtDescription.Width = gbDescription.Width - 16

        pbButtonRow.Width = Me.Width
        pbButtonRow.Top = Me.Height - pbButtonRow.Height - 56
        butOk.Top = pbButtonRow.Top + 8
        butOk.Left = gbDescription.Left + gbDescription.Width - butOk.Width
        butCancel.Top = butOk.Top

    End Sub

    Private Sub butOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butOk.Click

        If sendIt = False Then
            Me.Close()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim strParam As String
            ' If the ShopServer app setting is missing, the built-in address is used instead.
            Dim Req As HttpWebRequest = WebRequest.Create(If(System.Configuration.ConfigurationManager.AppSettings("ShopServer"), "https://support.vendor.example") & "/shop/sendsupportticket.asp")
            Req.KeepAlive = False
            Req.Method = "POST"

            Dim Replace As String = Me.txtDescription.Text

            ' '%' has to be escaped first; otherwise the '%' added by the later escapes would be
            ' escaped again.
            Replace = Microsoft.VisualBasic.Replace(Replace, "%", "%25")
            Replace = Microsoft.VisualBasic.Replace(Replace, "&", "%26")
            Replace = Microsoft.VisualBasic.Replace(Replace, "#", "%23")

            Dim i As Integer
            For i = 0 To 15
                ' Codes 0-15 need a leading zero to make two hex digits; for example, Chr(10)
                ' becomes %0A.
                Replace = Microsoft.VisualBasic.Replace(Replace, Chr(i), "%0" & Hex(i))
            Next
            For i = 16 To 32
                ' This range includes the space, so Chr(32) becomes %20.
                Replace = Microsoft.VisualBasic.Replace(Replace, Chr(i), "%" & Hex(i))
            Next
            For i = 127 To 255
                Replace = Microsoft.VisualBasic.Replace(Replace, Chr(i), "%" & Hex(i))
            Next

            strParam = "Culture=" & System.Threading.Thread.CurrentThread.CurrentCulture.ToString & _
                        "&Product=" & AppInfo.Name.Replace(" ", "%20") & _
                        "&Version=" & License.Version & _
                        If(IsNew, "&new=1", "") & "&guid=" & License.LicenseKey & "&dialog=" & Replace

            Req.ContentLength = System.Text.Encoding.UTF8.GetByteCount(strParam)
            Req.ContentType = "application/x-www-form-urlencoded"

            Using Writer As New StreamWriter(Req.GetRequestStream())
                Writer.Write(strParam)
            End Using

            Dim Resp As HttpWebResponse = Req.GetResponse()
            ' A reply that is not OK shows its code and description and leaves the form open.
            If Not (Resp.StatusCode = HttpStatusCode.OK) Then
                MsgBox(Res.GetString("SendFailed") & CStr(CInt(Resp.StatusCode)) & "/" & Resp.StatusDescription, MsgBoxStyle.Exclamation, Res.GetString("Failed"))
                Resp.Close()
                Exit Sub
            End If

            Dim ReplyText As String = ReadAndClose(Resp)

            MsgBox(ReplyText, MsgBoxStyle.Information, "")

            Me.Close()

        Catch

            Dim Msg As String
            Msg = Res.GetString("SendFailed") & " " & Res.GetString("CheckConnection")
            MsgBox(Msg, MsgBoxStyle.Exclamation, Res.GetString("Failed"))

        Finally
            ' This runs on every path, including the early Exit Sub, so the wait cursor never
            ' sticks.
            Me.Cursor = Cursors.Default
        End Try

    End Sub
End Class
