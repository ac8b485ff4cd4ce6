' Shows a VB ErrObject's description, number and source, plus the time the dialog was built, in a
' resizable form. The constructor copies those values into controls and builds an application-info
' object for the About menu and a language resource for the save dialog. Layout is computed by
' hand in the Resize handler. The details checkbox sets the details group's height and reruns that
' handler, and Load does the same once so the first layout matches the checkbox.
Imports System.Reflection

Public Class ErrorDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ErrObj is only read, and its values are copied as text once, so later changes to the error
    ''' object do not reach the dialog.
    ''' </summary>
    Public Sub New(ByRef ErrObj As ErrObject)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The version comes from the assembly that holds this dialog; AppInfo is later handed to
        ' AboutDialog.
        AppInfo = New Dorvator.Application.Information("DorvaTor Error Handler", Dorvator.Utilities.Assembly.Version(Assembly.GetExecutingAssembly))
        AppInfo.LicenseKey = Nothing


        txtErrDescription.Text = ErrObj.Description
        lblErrNumber.Text = ErrObj.Number
        lblErrSource.Text = ErrObj.Source
        lblDate.Text = Now()

        ' Res must exist before the save menu runs, because mnuSaveAs_Click reads its filter
        ' captions from it.
        Me.Res = New Dorvator.Globalization.Language.Resource("DorvaTor.UI.Dialog", "ErrorDialogCustom")
    End Sub

#Region "Private Fields"
    Private AppInfo As Dorvator.Application.Information
    Private Res As Dorvator.Globalization.Language.Resource
#End Region

    Private Sub ErrorDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Beep()
        ' The handler ignores sender and e, so passing Nothing only forces the details height and
        ' a full relayout.
        chkDetails_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub ErrorDialog_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.SuspendLayout()

        panTitle.Width = Me.Width - lblTitlePadding.Width - pbLeft.Width - 8
        lblTitle.Width = panTitle.Width
        lblTitlePadding.Left = panTitle.Left + panTitle.Width


        Dim NewH As Integer
        NewH = Me.Width - 24
        If NewH < 48 Then NewH = 48
        gbErrDescription.Width = NewH

        ' The description box takes whatever height is left after the fixed rows and a 56 pixel
        ' margin. For example, height 400, top 40, three 13 pixel labels, checkbox 17, button 23
        ' and details 16 leave 209; anything below 48 is clamped to 48.
        NewH = Me.Height - gbErrDescription.Top - lblErrNumber.Height - lblErrSource.Height - lblDate.Height - chkReportError.Height - butClose.Height - 56 - gbDetails.Height
        If NewH < 48 Then NewH = 48
        gbErrDescription.Height = NewH

        gbDetails.Width = gbErrDescription.Width
        ' Each row is placed below the one set just before it, so these steps must stay in this
        ' order.
        gbDetails.Top = gbErrDescription.Top + gbErrDescription.Height + 8
        chkReportError.Top = gbDetails.Top + gbDetails.Height + 8
        butClose.Top = chkReportError.Top + chkReportError.Height + 16
        ' With width 400 and button 75 this gives 162.5, which is rounded to 162 when stored in
        ' Left.
        butClose.Left = Me.Width / 2 - butClose.Width / 2
        pbButtonRow.Top = chkReportError.Top + chkReportError.Height + 8
        pbButtonRow.Width = Me.Width

        txtErrDescription.Width = gbErrDescription.Width - 16
        txtErrDescription.Height = gbErrDescription.Height - 24

        lblErrNumber.Width = gbDetails.Width - lblErrNumber2.Left - lblErrNumber2.Width - 8
        lblErrSource.Width = gbDetails.Width - lblErrSource2.Left - lblErrSource2.Width - 8
        lblDate.Width = gbDetails.Width - lblDate2.Left - lblDate2.Width - 8

        chkReportError.Width = gbErrDescription.Width

        Me.ResumeLayout(False)
    End Sub

    Private Sub MnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuAbout.Click
        Dim About As New AboutDialog(AppInfo)
        About.ShowDialog()
    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub

    Private Sub mnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAs.Click
        Try
            Dim FileStream As IO.Stream
            Dim Save As New SaveFileDialog

            Save.Filter = Res.GetString("TextFiles") & " (*.txt)|*.txt|" & Res.GetString("AllFiles") & " (*.*)|*.*"
            Save.FilterIndex = 1
            Save.RestoreDirectory = True

            Save.FileName = Me.Text & ".txt"
            If Save.ShowDialog = DialogResult.OK Then
                FileStream = Save.OpenFile()
                If Not FileStream Is Nothing Then
                    Dim Utf8 As New System.Text.UTF8Encoding
                    ' The file holds the group caption, the description, then each caption and
                    ' value pair on its own CRLF line, exactly as shown on screen.
                    Dim FileBytes() As Byte = Utf8.GetBytes(gbErrDescription.Text & ": " & vbCrLf & txtErrDescription.Text & vbCrLf & vbCrLf & lblErrNumber2.Text & " " & lblErrNumber.Text & vbCrLf & lblErrSource2.Text & " " & lblErrSource.Text & vbCrLf & lblDate2.Text & " " & lblDate.Text)
                    Try
                        FileStream.Write(FileBytes, 0, FileBytes.Length)
                    Finally
                        ' Finally closes the stream even if Write fails; that exception then
                        ' reaches the outer Catch.
                        FileStream.Close()
                    End Try
                End If
            End If

        Catch ex As Exception
            ' Inside a Catch block VB fills Err from the caught exception, so this shows its
            ' message and source.
            MsgBox(Err.Description, vbExclamation, Err.Source)
        End Try
    End Sub

    Private Sub chkDetails_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDetails.CheckedChanged
        If chkDetails.Checked = False Then
            ' 16 pixels leaves only the group's caption row visible; 104 shows the number, source
            ' and date rows.
            gbDetails.Height = 16
        Else
            gbDetails.Height = 104
        End If
        ErrorDialog_Resize(Nothing, Nothing)
    End Sub

    Private Sub butClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butClose.Click
        Me.Close()
    End Sub
End Class
