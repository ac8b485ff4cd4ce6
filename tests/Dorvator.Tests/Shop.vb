Imports System.Diagnostics
Imports System.IO
Imports System.Net

''' <summary>
''' The shop server stand-in, run as a child process on the port of the ShopServer setting (the
''' tests' App.config), with empty memory; disposing it stops it, so the server is unreachable.
''' </summary>
Friend Class Shop
    Implements IDisposable

    Friend Shared ReadOnly Address As String = System.Configuration.ConfigurationManager.AppSettings("ShopServer")
    Private ReadOnly Server As Process
    ''' <summary>The requests the stand-in got ("GET /shop/... -> 200").</summary>
    Friend ReadOnly Requests As New List(Of String)

    Friend Sub New()
        Server = Process.Start(New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ShopServer.exe"), CStr(New Uri(Address).Port)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler Server.OutputDataReceived, Sub(s, e)
                                                 If e.Data IsNot Nothing Then SyncLock Requests : Requests.Add(e.Data) : End SyncLock
                                             End Sub
        Server.BeginOutputReadLine()
        ' The first line says it listens (its port may still be held by a stand-in left running).
        Assert.True(Threading.SpinWait.SpinUntil(Function() Requests.Count > 0, 10000), "The shop stand-in did not start on " & Address)
        Requests.Clear()
    End Sub

    ''' <summary>A ticket as the program posts it for the trial licence; returns its id.</summary>
    Friend Function Ticket(ByVal Text As String) As String
        Return Post("sendsupportticket.asp", "new=1&guid=00000000-0000-0000-0000-000000000000&dialog=" & Text).Split(" "c).Last()
    End Function

    ''' <summary>The support desk resolves a ticket with an answer.</summary>
    Friend Sub Answer(ByVal TicketId As String, ByVal Text As String)
        Post("answersupportticket.asp", "guid=" & TicketId & "&dialog=" & Text)
    End Sub

    Private Function Post(ByVal Page As String, ByVal Form As String) As String
        Using Client As New WebClient
            Return Client.UploadString(Address & "/shop/" & Page, Form)
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Server.HasExited Then Server.Kill()
        Server.WaitForExit()
    End Sub
End Class
