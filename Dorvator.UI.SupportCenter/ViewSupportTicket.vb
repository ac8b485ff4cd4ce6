' Fetches one support ticket from a shop server as XML and shows its description in a resizable
' dialog. The constructor must run first, since ViewTicket builds its request from AppInfo,
' License and Res. ViewTicket reads the first row of the reply. It then either opens a redirect
' address or fills the text box and title. Finally it lays out the controls through the resize
' handler and shows the form modally.
Imports System.Xml
Imports System.Net
Imports System.IO

Public Class ViewSupportTicket

    Private License As License
    Private AppInfo As Application.Information
    Private Res As Globalization.Language.Resource

    Public Sub New(ByVal ApplicationInfo As Application.Information)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AppInfo = ApplicationInfo
        ' The license is built from AppInfo, and its Version is sent with every ticket request.
        License = New License(AppInfo)
        Res = New Globalization.Language.Resource("Dorvator.UI", "ViewSupportTicketCustom")
    End Sub

    Private Sub ViewSupportTicket_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The title panel takes the width left beside the padding label and the left picture, and
        ' the padding label is then moved to sit just after it.
        panTitle.Width = Me.Width - lblTitlePadding.Width - pbLeft.Width - 8
        lblTitle.Width = panTitle.Width
        lblTitlePadding.Left = panTitle.Left + panTitle.Width

        ' The description group gets the height left after the button row and title, never below
        ' 48. For example, height 400 with a 40 row and a 60 title gives 228.
        Dim height As Integer = Me.Height - pbButtonRow.Height - panTitle.Height - 72
        If height < 48 Then height = 48
        gbDescription.Height = height

        Dim width As Integer = Me.Width - 24
        If width < 8 Then width = 8
        gbDescription.Width = width

        txtDescription.Height = gbDescription.Height - 40
        txtDescription.Width = gbDescription.Width - 16

        pbButtonRow.Width = Me.Width
        pbButtonRow.Top = Me.Height - pbButtonRow.Height - 56
        butClose.Top = pbButtonRow.Top + 8
        width = Me.Width
        If width < butClose.Width Then width = butClose.Width
        ' Centers the button. For example, width 300 with an 80 button gives 110.
        butClose.Left = CInt(width / 2 - butClose.Width / 2)

    End Sub

    Public Sub ViewTicket(ByVal ticketGuid As String)
        Dim xml As New XmlDocument
        Try
            ' The base address comes from the ShopServer app setting, or the fixed address when it
            ' is missing. Spaces in the product name become %20.
            Dim request As HttpWebRequest = CType(WebRequest.Create(If(System.Configuration.ConfigurationManager.AppSettings("ShopServer"), "https://www.support-shop.example") & "/shop/getsupportticket.asp?guid=" & ticketGuid & "&Culture=" & Threading.Thread.CurrentThread.CurrentCulture.ToString() & "&Product=" & AppInfo.Name.Replace(" ", "%20") & "&Version=" & License.Version), HttpWebRequest)
            request.KeepAlive = False
            Dim response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)
            ' A non-OK status shows its code and description and returns without showing the form.
            If Not response.StatusCode = HttpStatusCode.OK Then
                MsgBox(Res.GetString("Failed") & CStr(CInt(response.StatusCode)) & "/" & response.StatusDescription, MsgBoxStyle.Exclamation, Res.GetString("UnableToConnectTitle"))
                response.Close()
                Exit Sub
            End If
            Dim xmlString As String = ReadAndClose(response)

            xml.LoadXml(xmlString)

            ' Only the first row is read. Its dialog attribute holds either the ticket text or
            ' "Redirect=" followed by an address.
            Dim txt As String = xml.SelectSingleNode("//row[1]").Attributes.GetNamedItem("dialog").Value
            Dim tmp As String = "Redirect="
            If txt.StartsWith(tmp) Then
                Dim target As System.Uri = Nothing
                ' Only absolute http or https addresses are opened with xdg-open. Anything else
                ' shows the connection error.
                If System.Uri.TryCreate(txt.Substring(tmp.Length), System.UriKind.Absolute, target) AndAlso _
                   (target.Scheme = System.Uri.UriSchemeHttp OrElse target.Scheme = System.Uri.UriSchemeHttps) Then
                    System.Diagnostics.Process.Start("xdg-open", target.AbsoluteUri)
                Else
                    MsgBox(Res.GetString("UnableToConnect"), MsgBoxStyle.Exclamation, Res.GetString("UnableToConnectTitle"))
                End If
                Exit Sub
            End If
            txtDescription.Text = txt
            ' "0" means unresolved, and any other value counts as resolved.
            If xml.SelectSingleNode("//row[1]").Attributes.GetNamedItem("isClosed").Value = "0" Then
                Me.Text = Res.GetString("UnresolvedSupportTicket")
            Else
                Me.Text = Res.GetString("ResolvedSupportTicket")
            End If

            ' Runs the layout for the current size before the dialog appears.
            ViewSupportTicket_Resize(Nothing, Nothing)

            Me.ShowDialog()
        Catch ex As Exception
            ' Network errors, bad XML and a missing row or attribute all end in this one message.
            MsgBox(Res.GetString("UnableToConnect"), MsgBoxStyle.Exclamation, Res.GetString("UnableToConnectTitle"))
        End Try
    End Sub

End Class
