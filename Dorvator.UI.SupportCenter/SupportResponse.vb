Imports System.IO
Imports System.Net

''' <summary>
''' The support centre's replies are decoded as ISO-8859-1 whatever their headers say. The
''' response is closed also when reading it fails.
''' </summary>
Friend Module SupportResponse
    Friend Function ReadAndClose(ByVal Response As HttpWebResponse) As String
        Try
            Using Reader As New StreamReader(Response.GetResponseStream, System.Text.Encoding.GetEncoding("iso-8859-1"))
                Return Reader.ReadToEnd()
            End Using
        Finally
            Response.Close()
        End Try
    End Function
End Module
