' Shows the support tickets tied to this computer's license in a list view, fetching them as XML
' over HTTP from a configurable server. RefreshList fills the list and keeps each ticket's guid in
' the item Tag, which the view and reply handlers read to open other dialogs; reply and new refill
' the list afterwards. IsUnread makes its own request, adding product and version, and checks the
' same rows. Both load into the one shared XmlDocument, so each call replaces the other's data.
' The constructor must run first, since the URL and messages need License and Res.
Imports System.Xml, System.IO, System.Net, System.Text, System.Math
Imports Dorvator.Globalization.Language, Dorvator.Application

Public Class Desktop
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by RefreshList and IsUnread; each LoadXml replaces the whole document.
    ''' </summary>
    Dim XMLdoc As XmlDocument = New XmlDocument
    Dim FormLayout As New Style.Form.Layout()
    Dim AppInfo As Application.Information
    Dim License As Dorvator.License
    Dim Res As Resource ' Language resource

    Sub New(ByVal ApplicationInfo As Information)
        MyBase.New()
        InitializeComponent()
        Me.AppInfo = ApplicationInfo
        ' Its LicenseKey is sent as the guid query parameter that selects this computer's tickets.
        License = New License(AppInfo)
        Res = New Resource("Dorvator.UI", "DesktopCustom")
    End Sub

    Public Sub RefreshList()
        ' Get the support tickets for this computer
        Try
            ' The two-argument If uses the ShopServer app setting and falls back to the built-in
            ' address only when that setting is absent (Nothing).
            Dim GetTicketsReq As HttpWebRequest = HttpWebRequest.Create(If(System.Configuration.ConfigurationManager.AppSettings("ShopServer"), "https://www.support-portal.example") & "/shop/getsupporttickets.asp?guid=" + License.LicenseKey + "&Culture=" + Threading.Thread.CurrentThread.CurrentCulture.ToString)
            GetTicketsReq.KeepAlive = False
            Dim GetTicketsResp As HttpWebResponse = GetTicketsReq.GetResponse()
            ' Most error statuses make GetResponse throw a WebException, which lands in the Catch
            ' below; either path shows a message and closes the form.
            If GetTicketsResp.StatusCode <> HttpStatusCode.OK Then
                MsgBox(Me.Res.GetString("GetFailed") & CStr(GetTicketsResp.StatusCode) & "/" & GetTicketsResp.StatusDescription, MsgBoxStyle.Exclamation, Me.Res.GetString("GetFailedTitle"))
                GetTicketsResp.Close()
                Me.Close()
                Exit Sub
            End If
            Dim Response As String = ReadAndClose(GetTicketsResp)
            XMLdoc.LoadXml(Response)
            ' Every row element anywhere in the reply counts as one ticket, and that count is what
            ' goes into lblNumTickets.
            Dim TicketNodes As XmlNodeList = XMLdoc.SelectNodes("//row")
            lstTickets.Items.Clear()
            For Each Ticket As XmlNode In TicketNodes
                ' Only the text before the first "T" of created is shown, so a value of the form
                ' "dayTtime" is listed by its day part alone.
                Dim SplitDateTime() As String = Microsoft.VisualBasic.Split(Ticket.Attributes.GetNamedItem("created").Value, "T")
                Dim ImageIndex As Integer
                ' Icon choice: isClosed "0" always gives 2 whatever isRead says; otherwise isRead
                ' "0" gives 0, anything else gives 1. The view and reply handlers rely on 0
                ' meaning the unread state.
                If Ticket.Attributes.GetNamedItem("isClosed").Value = "0" Then
                    ImageIndex = 2
                ElseIf Ticket.Attributes.GetNamedItem("isRead").Value = "0" Then
                    ImageIndex = 0
                Else
                    ImageIndex = 1
                End If
                Dim MyListViewItem As ListViewItem = lstTickets.Items.Add(SplitDateTime(0), ImageIndex)
                ' The guid in Tag is what the view and reply handlers pass on to open the ticket.
                MyListViewItem.Tag = Ticket.Attributes.GetNamedItem("guid").Value
            Next
            ' The localized text carries a [NumTickets] placeholder; for 3 rows it becomes "3".
            lblNumTickets.Text = Me.Res.GetString("NumTickets").Replace("[NumTickets]", TicketNodes.Count.ToString)
        Catch
            MsgBox(Me.Res.GetString("GetFailed") & " " & Me.Res.GetString("CheckConnection"), MsgBoxStyle.Exclamation, Me.Res.GetString("GetFailedTitle"))
            Me.Close()
        End Try
    End Sub

    Private Sub Desktop_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Size the title panel
        panTitle.Width = Me.Width - Me.lblTitlePadding.Width - Me.pbLeft.Width - 8
        Me.lblTitle.Width = Me.panTitle.Width
        lblTitlePadding.Left = Me.panTitle.Left + Me.panTitle.Width

        ' Size the support tickets group box
        Dim NewHeight As Integer = Me.Height - Me.pbButtonRow.Height - Me.panTitle.Height - 72
        ' Keeps the group box at least 48 pixels tall, so very small windows do not produce a zero
        ' or negative height.
        If NewHeight < 48 Then NewHeight = 48
        gbSupportTickets.Height = NewHeight
        NewHeight = Me.Width - 24
        If NewHeight < 8 Then NewHeight = 8
        gbSupportTickets.Width = NewHeight

        ' Size the support tickets list
        lstTickets.Height = gbSupportTickets.Height - 40 - butViewTicket.Height
        lstTickets.Width = gbSupportTickets.Width - 16

        ' Size and top the buttons
        butViewTicket.Top = lstTickets.Top + lstTickets.Height + 8
        butViewTicket.Left = lstTickets.Left + lstTickets.Width - butViewTicket.Width
        butReply.Left = butViewTicket.Left - butReply.Width - 8
        butNew.Left = butReply.Left - butNew.Width - 8
        butReply.Top = butViewTicket.Top
        butNew.Top = butViewTicket.Top
        lblNumTickets.Top = butViewTicket.Top

        ' Size and top the button row
        pbButtonRow.Width = Me.Width
        pbButtonRow.Top = Me.Height - pbButtonRow.Height - 56
        butClose.Top = pbButtonRow.Top + 8
        ' Dividing with / gives a Double that is rounded back to Integer, so a 500 wide form and a
        ' 75 wide button give 250 - 37.5 = 212.5, which rounds to 212.
        butClose.Left = (Me.Width / 2) - (butClose.Width / 2)
    End Sub

    Private Sub lstTickets_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstTickets.DoubleClick
        ' The view handler does not use its arguments, so Nothing is enough here.
        butViewTicket_Click(Nothing, Nothing)
    End Sub

    Private Sub butViewTicket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butViewTicket.Click
        If lstTickets.SelectedItems.Count > 0 Then
            Me.Cursor = Cursors.WaitCursor
            ' Changes only the local icon from unread to read; the server's state is not touched
            ' here.
            If lstTickets.SelectedItems.Item(0).ImageIndex = 0 Then lstTickets.SelectedItems.Item(0).ImageIndex = 1
            Dim TicketID As String = lstTickets.SelectedItems.Item(0).Tag
            With New ViewSupportTicket(AppInfo)
                .ViewTicket(TicketID)
            End With
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub butReply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butReply.Click
        If lstTickets.SelectedItems.Count > 0 Then
            Me.Cursor = Cursors.WaitCursor
            If lstTickets.SelectedItems.Item(0).ImageIndex = 0 Then lstTickets.SelectedItems.Item(0).ImageIndex = 1
            Dim TicketID As String = lstTickets.SelectedItems.Item(0).Tag
            With New ReplyToSupportTicket(AppInfo)
                .ReplyToTicket(TicketID)
            End With
            ' Reloads so the reply's effect on the server shows; if that reload fails, the whole
            ' window closes.
            Me.RefreshList()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub butNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNew.Click
        Me.Cursor = Cursors.WaitCursor
        With New SendSupportTicket(AppInfo, True)
            .ShowDialog()
        End With
        Me.RefreshList()
        Me.Cursor = Cursors.Default
    End Sub

#Region "Calculate unread tickets"
    ''' <summary>
    ''' Returns True at the first row whose isClosed is not "0" and whose isRead is "0", which is
    ''' the case RefreshList shows with icon 0. It also reloads the shared XMLdoc and may show a
    ''' message box.
    ''' </summary>
    Public ReadOnly Property IsUnread() As Boolean
        Get
            ' Get the support tickets for this computer
            Try
                Dim GetTicketsReq As HttpWebRequest = HttpWebRequest.Create(If(System.Configuration.ConfigurationManager.AppSettings("ShopServer"), "https://www.support-portal.example") & "/shop/getsupporttickets.asp?guid=" + License.LicenseKey + "&Culture=" + Threading.Thread.CurrentThread.CurrentCulture.ToString + "&Product=" + AppInfo.Name.Replace(" ", "%20") + "&Version=" + AppInfo.Version)
                GetTicketsReq.KeepAlive = False
                Dim GetTicketsResp As HttpWebResponse = GetTicketsReq.GetResponse()
                If GetTicketsResp.StatusCode <> HttpStatusCode.OK Then
                    MsgBox(Me.Res.GetString("GetFailed") & CStr(GetTicketsResp.StatusCode) & "/" & GetTicketsResp.StatusDescription, MsgBoxStyle.Exclamation, Me.Res.GetString("GetFailedTitle"))
                    GetTicketsResp.Close()
                    ' Exit Property leaves the Boolean at its default, so a failed request reports
                    ' False, the same as having no unread tickets.
                    Exit Property
                End If
                Dim Response As String = ReadAndClose(GetTicketsResp)
                XMLdoc.LoadXml(Response)
                Dim TicketNodes As XmlNodeList = XMLdoc.SelectNodes("//row")
                For Each Ticket As XmlNode In TicketNodes
                    Dim SplitDateTime() As String = Microsoft.VisualBasic.Split(Ticket.Attributes.GetNamedItem("created").Value, "T")
                    If Ticket.Attributes.GetNamedItem("isClosed").Value <> "0" Then
                        If Ticket.Attributes.GetNamedItem("isRead").Value = "0" Then
                            Return True
                        End If
                    End If
                Next

            Catch
                MsgBox(Me.Res.GetString("GetFailed") & " " & Me.Res.GetString("CheckConnection"), MsgBoxStyle.Exclamation, Me.Res.GetString("GetFailedTitle"))
                ' Network or parse errors likewise end as False after the message, unlike
                ' RefreshList, which closes the form.
                Exit Property
            End Try
            Return False
        End Get
    End Property
#End Region

End Class
