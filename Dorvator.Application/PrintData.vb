' Prints a string on a printer the user picks in the standard print dialog. Print turns the text
' into ASCII bytes and opens a reader and font in shared fields. On OK it calls
' PrintDocument.Print, which raises PrintPage once per page. pd_PrintPage reads lines from that
' same reader, so Print must set both fields before printing starts.
Imports System
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Printing

Public Class PrintData

    Private printFont As Font
    Private streamToPrint As StreamReader
    Private printText As String

    Sub New(ByRef textToPrint As String)
        printText = textToPrint
    End Sub
    Public Sub Print(ByVal sender As Object, ByVal e As EventArgs)

        ' ASCII encoding turns any character outside that range into a question mark before
        ' printing.
        Dim ae As System.Text.ASCIIEncoding = New System.Text.ASCIIEncoding
        Dim ByteSourceText() As Byte = ae.GetBytes(printText)
        Dim ms As New MemoryStream(ByteSourceText)

        Try
            ' Create an instance of StreamReader to read the text.
            streamToPrint = New StreamReader(ms)
            Try
                ' Frees the font left over from an earlier call, so repeated printing does not
                ' leak it.
                If printFont IsNot Nothing Then printFont.Dispose()
                printFont = New Font("Arial", 10)
                Dim printDlg As PrintDialog
                Dim pd As New PrintDocument()
                AddHandler pd.PrintPage, AddressOf pd_PrintPage
                ' Print the document.
                printDlg = New PrintDialog()
                printDlg.Document = pd
                Dim result As DialogResult = printDlg.ShowDialog()
                If (result = DialogResult.OK) Then
                    pd.Print()
                End If
            Finally
                ' Close the reader.
                streamToPrint.Close()
            End Try
        Catch ex As Exception
            ' Setup and printing errors are only shown to the user and are not rethrown.
            MessageBox.Show(ex.Message)
        End Try

        ms = Nothing
        ByteSourceText = Nothing
        ae = Nothing

    End Sub
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        ' For a margin height of 800 and a font height of 16, linesPerPage is 50, so one page
        ' draws the lines for count 0 through 49.
        Dim linesPerPage As Single = 0
        Dim yPos As Single = 0
        Dim count As Integer = 0
        Dim leftMargin As Single = ev.MarginBounds.Left
        Dim marginWidth As Single = ev.MarginBounds.Width
        Dim topMargin As Single = ev.MarginBounds.Top
        Dim marginHeight As Single = ev.MarginBounds.Height
        Dim line As String = Nothing
        Dim layoutRect As RectangleF

        ' Calculate the number of lines per page.
        linesPerPage = ev.MarginBounds.Height / _
           printFont.GetHeight(ev.Graphics)

        ' Print each line of the text.
        While count < linesPerPage
            line = streamToPrint.ReadLine()
            If line Is Nothing Then
                Exit While
            End If
            yPos = topMargin + (count * _
               printFont.GetHeight(ev.Graphics))
            ' The layout box spans the margin width and runs from the current line down to the
            ' bottom margin.
            layoutRect = New RectangleF(leftMargin, yPos, marginWidth, topMargin + marginHeight - yPos)
            ev.Graphics.DrawString(line, printFont, _
               System.Drawing.Brushes.Black, layoutRect, _
               New StringFormat)
            count += 1
        End While

        ' If more lines exist, print another page.
        If Not (line Is Nothing) AndAlso streamToPrint.Peek() >= 0 Then
            ' Another page is requested only when the loop filled the page and the reader still
            ' has characters; the next PrintPage call continues where the reader stopped.
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
        End If
    End Sub
End Class
