' A modal Windows Forms dialog that fetches a support ticket from a shop server, shows its text
' quoted for a reply, and posts the user's reply back. ReplyToTicket is the entry point: it does a
' GET, reads the first row of the XML reply, fills the text box, sets the button and title from
' the ticket's isClosed flag, then shows the form modally. The OK handler percent-escapes the text
' and builds a form-encoded POST carrying culture, product, version and license key. Both requests
' take their base address from the ShopServer app setting, falling back to a fixed host when it is
' absent.
Imports System.Net
Imports System.IO

Public Class ReplyToSupportTicket
    Inherits System.Windows.Forms.Form

    Private sendIt As Boolean = True
    Private License As Dorvator.License
    Private AppInfo As Dorvator.Application.Information
    Private Res As Dorvator.Globalization.Language.Resource

    Public Sub New(ByVal ApplicationInfo As Dorvator.Application.Information)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AppInfo = ApplicationInfo
        ' Supplies the Version and LicenseKey values sent with both requests.
        License = New Dorvator.License(AppInfo)
        ' Supplies every localized caption and error text the dialog shows.
        Res = New Dorvator.Globalization.Language.Resource("Dorvator.UI", "ReplyToSupportTicketCustom")

    End Sub

    Private Sub ReplyToSupportTicket_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The title panel takes the width left after the padding label, the left image and an 8 px
        ' margin; e.g. Width 500, padding 20, image 60 gives 412.
        panTitle.Width = Me.Width - lblTitlePadding.Width - pbLeft.Width - 8
        lblTitle.Width = panTitle.Width
        lblTitlePadding.Left = panTitle.Left + panTitle.Width
        ' Clamped so the group box never collapses; e.g. Height 200, button row 40, title 60 gives
        ' 28, raised to 48.
        Dim newHeight As Integer = Me.Height - pbButtonRow.Height - panTitle.Height - 72
        If newHeight < 48 Then newHeight = 48
        gbDescription.Height = newHeight
        Dim newWidth As Integer = Me.Width - 24
        If newWidth < 8 Then newWidth = 8
        gbDescription.Width = newWidth
        txtDescription.Height = gbDescription.Height - 40
        txtDescription.Width = gbDescription.Width - 16
        pbButtonRow.Width = Me.Width
        pbButtonRow.Top = Me.Height - pbButtonRow.Height - 56
        butOk.Top = pbButtonRow.Top + 8
        ' Right-aligns OK with the group box; Cancel only follows its Top and keeps its own Left.
        butOk.Left = gbDescription.Left + gbDescription.Width - butOk.Width
        butCancel.Top = butOk.Top
    End Sub

    Private Sub butOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOk.Click
        If sendIt = False Then
            'This is a special case where reply is supposed to redirect to some custom url instead of sending
            'mail / creating ticket to some email.
            Me.Close()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            Dim strDescr As String
            Dim objRequest As HttpWebRequest
            ' If() returns the ShopServer setting unless it is Nothing, then the fallback host.
            objRequest = WebRequest.Create(If(System.Configuration.ConfigurationManager.AppSettings("ShopServer"), "https://www.vendor.example") & "/shop/sendsupportticket.asp")
            objRequest.KeepAlive = False
            objRequest.Method = "POST"

            strDescr = txtDescription.Text
            ' The percent sign is escaped first so later %XX sequences aren't escaped again; e.g.
            ' "a&b" becomes "a%26b" rather than "a%2526b".
            strDescr = Replace(strDescr, "%", "%25")
            strDescr = Replace(strDescr, "&", "%26")
            strDescr = Replace(strDescr, "#", "%23")
            strDescr = Replace(strDescr, "+", "%2B")
            'Use UTF8 Encoding since this is a Unicode Based Control
            'Parse For Special Characters (< 32 or > 127) and convert to their escape character
            Dim i As Integer
            ' Codes below 16 need a leading zero to stay two hex digits; Chr(10) becomes "%0A".
            ' The next loop covers 16 to 32, so a space becomes "%20".
            For i = 0 To 15
                strDescr = Replace(strDescr, Chr(i), "%0" & Hex(i))
            Next
            For i = 16 To 32
                strDescr = Replace(strDescr, Chr(i), "%" & Hex(i))
            Next
            For i = 127 To 255
                strDescr = Replace(strDescr, Chr(i), "%" & Hex(i))
            Next

            'create the post data
            Dim strPOSTString As String = _
                "Culture=" & System.Threading.Thread.CurrentThread.CurrentCulture.ToString & _
                "&Product=" & AppInfo.Name.Replace(" ", "%20") & _
                "&Version=" & License.Version & _
                "&guid=" & License.LicenseKey & _
                "&dialog=" & strDescr

            'set up the request object
            objRequest.ContentLength = System.Text.Encoding.UTF8.GetByteCount(strPOSTString)
            objRequest.ContentType = "application/x-www-form-urlencoded"

            'send the data to the asp page
            Using oStreamWriter As New StreamWriter(objRequest.GetRequestStream)
                ' StreamWriter's default UTF-8 encoding matches the byte count set as
                ' ContentLength; disposing it flushes and closes the request stream before
                ' GetResponse is called.
                oStreamWriter.Write(strPOSTString)
            End Using

            'get the page response
            Dim objResponse As HttpWebResponse
            ' Error statuses usually raise a WebException here and end up in the Catch block
            ' rather than the check below.
            objResponse = objRequest.GetResponse
            If objResponse.StatusCode <> HttpStatusCode.OK Then
                MsgBox(Res.GetString("SendFailed") & objResponse.StatusCode & "/" & objResponse.StatusDescription, vbExclamation, Res.GetString("Failed"))
                objResponse.Close()
                Exit Sub
            End If

            'read the response
            Dim strResult As String = ReadAndClose(objResponse)
            ' The server's reply body is shown as-is; the form closes only after this success
            ' path.
            MsgBox(strResult, MsgBoxStyle.Information, "")

            Me.Close()

        Catch
            ' Any failure keeps the form open with the typed text, so the user can retry.
            MsgBox(Res.GetString("SendFailed") & " " & Res.GetString("CheckConnection"), vbExclamation, Res.GetString("Failed"))
        Finally
            ' Runs on every path, including the early Exit Sub after a non-OK status.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' The guid is inserted into the query string as given. The form is shown only when the ticket
    ''' loads and is not a redirect.
    ''' </summary>
    Public Sub ReplyToTicket(ByVal ticketGuid As String)
        Dim xmlDoc As New System.Xml.XmlDocument
        Dim strTicket As String
        Dim strDescription As String
        Dim strParameter As String
        Try
            Dim objRequest As HttpWebRequest
            objRequest = WebRequest.Create(If(System.Configuration.ConfigurationManager.AppSettings("ShopServer"), "https://www.vendor.example") & "/shop/getsupportticket.asp?guid=" & ticketGuid & _
                "&Culture=" & System.Threading.Thread.CurrentThread.CurrentCulture.ToString & _
                "&Product=" & AppInfo.Name.Replace(" ", "%20") & _
                "&Version=" & License.Version)
            objRequest.KeepAlive = False

            'get the page response
            Dim objResponse As HttpWebResponse
            objResponse = objRequest.GetResponse
            If objResponse.StatusCode <> HttpStatusCode.OK Then
                MsgBox(Res.GetString("RetrieveFailed") & objResponse.StatusCode & "/" & objResponse.StatusDescription, vbExclamation, Res.GetString("RetrieveFailedTitle"))
                objResponse.Close()
                Exit Sub
            End If

            'read the response
            strTicket = ReadAndClose(objResponse)

            xmlDoc.LoadXml(strTicket)
            ' Takes the dialog attribute of the first row element; a missing row or attribute
            ' throws and ends in the retrieve-failed message.
            strDescription = xmlDoc.SelectSingleNode("//row[1]").Attributes.GetNamedItem("dialog").Value
            ' Quotes each line for the reply; "a" & vbLf & "b" becomes "a" & vbLf & "> b", and the
            ' "> " added below quotes the first line too.
            strDescription = Replace(strDescription, vbLf, vbLf & "> ")
            strParameter = "Redirect="
            ' A ticket whose text starts with "Redirect=" returns without showing the dialog.
            If strDescription.StartsWith(strParameter) Then
                Exit Sub
            End If
            txtDescription.Text = "> " & strDescription
            butOk.Text = "       " & Res.GetString("SendReply")
            ' When isClosed is "0", sending is disabled and the title reads Unresolved; any other
            ' value allows a reply.
            If xmlDoc.SelectSingleNode("//row[1]").Attributes.GetNamedItem("isClosed").Value = "0" Then
                butOk.Enabled = False
                Me.Text = Res.GetString("Unresolved")
            Else
                Me.Text = Res.GetString("Reply")
            End If
            ShowDialog()
        Catch
            MsgBox(Res.GetString("RetrieveFailed") & " " & Res.GetString("CheckConnection"), vbExclamation, Res.GetString("RetrieveFailedTitle"))
        End Try
    End Sub

End Class
