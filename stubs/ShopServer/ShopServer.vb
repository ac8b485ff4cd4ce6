' Stand-in for the vendor's shop server, which the program calls over HTTP and which can't be had.
' A console program on HttpListener, bound to 127.0.0.1, holding support tickets in memory:
'   GET  /shop/getsupporttickets.asp?guid=<licence key>  the licence's tickets as <row> elements
'   POST /shop/sendsupportticket.asp  (guid=<licence key>, dialog=<text>; new=1 for a new ticket,
'        a reply without it) stores the text as a ticket of that licence, open and unread
'   GET  /shop/getsupportticket.asp?guid=<ticket>  one ticket's row; marks it read
'   POST /shop/answersupportticket.asp  (guid=<ticket>, dialog=<text>) the support desk's side:
'        resolves the ticket with an answer, which the customer has not read yet
'   GET  /shop/activatelicense.asp, /shop/deactivatelicense.asp  the licence server: always refuses
' Usage: ShopServer.exe [port]   (default 8088; the program's ShopServer setting points here)
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

Public Module ShopServer

    Private Class Ticket
        Public Id As Guid
        Public LicenseKey As String
        Public Created As Date
        Public Dialog As String
        Public IsRead As Boolean
        Public IsClosed As Boolean
    End Class

    Private ReadOnly Tickets As New List(Of Ticket)

    Sub Main(ByVal Args As String())
        Dim Port As Integer = If(Args.Length > 0, CInt(Args(0)), 8088)
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
        Listener.Start()
        Console.WriteLine("Shop stand-in listening on http://127.0.0.1:" & Port & "/")
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            Try
                Answer(Context)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Answer(ByVal Context As HttpListenerContext)
        Dim Request As HttpListenerRequest = Context.Request
        Dim Fields As Dictionary(Of String, String) = Form(Request.Url.Query.TrimStart("?"c))
        If Request.HttpMethod = "POST" Then
            Using Reader As New StreamReader(Request.InputStream, Encoding.UTF8)
                For Each Field In Form(Reader.ReadToEnd())
                    Fields(Field.Key) = Field.Value
                Next
            End Using
        End If
        Dim Page As String = Request.Url.AbsolutePath.ToLowerInvariant()
        Dim Status As Integer = 200
        Dim Body As String
        SyncLock Tickets
            Select Case Page
                Case "/shop/getsupporttickets.asp"
                    Body = Rows(Tickets.FindAll(Function(t) t.LicenseKey = Value(Fields, "guid")))
                Case "/shop/sendsupportticket.asp"
                    Dim NewTicket As New Ticket With {.Id = Guid.NewGuid(), .LicenseKey = Value(Fields, "guid"), .Created = Date.Now, .Dialog = Value(Fields, "dialog")}
                    Tickets.Add(NewTicket)
                    Body = If(Value(Fields, "new") = "1", "Your support ticket has been received.", "Your reply has been received.") & " Ticket " & NewTicket.Id.ToString()
                Case "/shop/getsupportticket.asp", "/shop/answersupportticket.asp"
                    Dim Found As Ticket = Tickets.Find(Function(t) t.Id.ToString() = Value(Fields, "guid"))
                    If Found Is Nothing Then
                        Status = 404
                        Body = "No such ticket"
                    ElseIf Page = "/shop/answersupportticket.asp" Then
                        Found.Dialog &= vbLf & vbLf & Value(Fields, "dialog")
                        Found.IsClosed = True
                        Found.IsRead = False
                        Body = "Answered"
                    Else
                        Found.IsRead = True
                        Body = Rows(New List(Of Ticket) From {Found})
                    End If
                Case "/shop/activatelicense.asp", "/shop/deactivatelicense.asp"
                    Body = "<answer>0</answer>"
                Case Else
                    Status = 404
                    Body = "Not found"
            End Select
        End SyncLock
        Console.WriteLine(Request.HttpMethod & " " & Request.Url.PathAndQuery & " -> " & Status)
        ' The program reads every answer as ISO-8859-1; the XML carries other characters as
        ' character references.
        Dim Bytes As Byte() = Encoding.GetEncoding("iso-8859-1").GetBytes(Body)
        Context.Response.StatusCode = Status
        Context.Response.ContentType = "text/xml; charset=iso-8859-1"
        Context.Response.ContentLength64 = Bytes.Length
        Context.Response.OutputStream.Write(Bytes, 0, Bytes.Length)
        Context.Response.Close()
    End Sub

    Private Function Rows(ByVal List As List(Of Ticket)) As String
        Dim Text As New StringWriter
        Using Writer As XmlWriter = XmlWriter.Create(Text, New XmlWriterSettings With {.OmitXmlDeclaration = True})
            Writer.WriteStartElement("tickets")
            For Each t As Ticket In List
                Writer.WriteStartElement("row")
                Writer.WriteAttributeString("guid", t.Id.ToString())
                Writer.WriteAttributeString("created", t.Created.ToString("yyyy-MM-ddTHH:mm:ss"))
                Writer.WriteAttributeString("isRead", If(t.IsRead, "1", "0"))
                Writer.WriteAttributeString("isClosed", If(t.IsClosed, "1", "0"))
                Writer.WriteAttributeString("dialog", t.Dialog)
                Writer.WriteEndElement()
            Next
            Writer.WriteEndElement()
        End Using
        Dim Result As New StringBuilder
        For Each c As Char In Text.ToString()
            If AscW(c) > 255 Then Result.Append("&#" & AscW(c) & ";") Else Result.Append(c)
        Next
        Return Result.ToString()
    End Function

    ' The program escapes %, &, # and the characters 0-32 and 127-255 as %XX of their code (VB's
    ' Chr, the ANSI code page: %80 is the euro sign), and sends any other character as it is (UTF-8).
    Private Function Form(ByVal Text As String) As Dictionary(Of String, String)
        Dim Result As New Dictionary(Of String, String)
        For Each Pair As String In Text.Split("&"c)
            If Pair.Length = 0 Then Continue For
            Dim At As Integer = Pair.IndexOf("="c)
            Dim Name As String = If(At < 0, Pair, Pair.Substring(0, At))
            Result(Name) = If(At < 0, "", Unescape(Pair.Substring(At + 1)))
        Next
        Return Result
    End Function

    Private Function Unescape(ByVal Text As String) As String
        Dim Result As New StringBuilder
        Dim i As Integer = 0
        While i < Text.Length
            Dim Code As Integer
            If Text(i) = "%"c AndAlso i + 2 < Text.Length AndAlso Integer.TryParse(Text.Substring(i + 1, 2), Globalization.NumberStyles.HexNumber, Nothing, Code) Then
                Result.Append(Chr(Code))
                i += 3
            Else
                Result.Append(Text(i))
                i += 1
            End If
        End While
        Return Result.ToString()
    End Function

    Private Function Value(ByVal Fields As Dictionary(Of String, String), ByVal Name As String) As String
        Dim Found As String = Nothing
        Return If(Fields.TryGetValue(Name, Found), Found, "")
    End Function
End Module
