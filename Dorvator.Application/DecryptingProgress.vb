Partial Public Class DecryptingProgress
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Label text captured before the first update, so its %1 placeholder survives each rewrite.
    ''' </summary>
    Private PercentText As String

    ''' <summary>
    ''' Public so callers can read how many bytes have been processed so far.
    ''' </summary>
    Public CurrentDecryptProgress As New Progress

    ''' <summary>
    ''' Sixteen bytes per read, one AES block, so each Decipher call gets exactly one block.
    ''' </summary>
    Private Const ChunkedDataSize As Integer = 16

    Public Function DisplayDialog(ByVal File As String, ByRef keyAsByteArr As Byte()) As String
        ' Must run before OnTimerProgress, which overwrites lblPercent.
        PercentText = Me.lblPercent.Text
        Dim enc As New System.Text.UnicodeEncoding
        Dim Decrypted As String = ""

        Dim File1 As New System.IO.FileStream(File, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        Dim provider As New AesLib.AesProvider(AesLib.AesProvider.KeySize.Aes256bit, keyAsByteArr)
        Dim DataLength As Integer = File1.Length
        CurrentDecryptProgress.DecryptChunkNumber = 0
        ' Counted in bytes, so the bar's Maximum is the file length.
        CurrentDecryptProgress.DecryptChunks = DataLength
        With ProgressBarControl
            .Value = 0
            .Minimum = 0
            .Maximum = CurrentDecryptProgress.DecryptChunks
        End With
        ' Shown modelessly; the loop keeps this thread busy, so OnTimerProgress calls Refresh to
        ' repaint.
        Me.Show()

        Dim Chunks As Integer = 0
        While DataLength > 0
            ' Updates at the start, then every 2000 blocks (32000 bytes); an empty file skips the
            ' loop with no update.
            If Chunks = 0 Then
                OnTimerProgress()
                Chunks = 2000
            End If
            Chunks -= 1
            Dim ChunkDiff As Integer
            If DataLength >= ChunkedDataSize Then
                ChunkDiff = ChunkedDataSize
            Else
                ChunkDiff = DataLength
            End If
            ' New zeroed buffers each pass, so a short final chunk is padded with zeros to 16
            ' bytes.
            Dim dataOut As Byte() = System.Array.CreateInstance(GetType(Byte), ChunkedDataSize)
            Dim dataIn As Byte() = System.Array.CreateInstance(GetType(Byte), ChunkedDataSize)
            File1.Read(dataIn, 0, ChunkDiff)
            provider.Decipher(dataIn, dataOut)
            ' Each block decodes as UTF-16, eight characters per 16 bytes.
            Decrypted &= enc.GetString(dataOut)
            DataLength -= ChunkDiff
            CurrentDecryptProgress.DecryptChunkNumber += ChunkDiff
        End While
        DisplayDialog = Decrypted
        File1.Close()
        Me.Close()
    End Function

    Private Sub OnTimerProgress()
        Dim ProgressPercentComplete As Double
        ' For a 3200-byte file at 1600 bytes: 1600 / (3200 / 100) = 50 percent.
        ProgressPercentComplete = CurrentDecryptProgress.DecryptChunkNumber / ((Me.ProgressBarControl.Maximum - Me.ProgressBarControl.Minimum) / 100)
        Me.lblPercent.Text = PercentText.Replace("%1", FormatNumber(ProgressPercentComplete, 0))
        Me.ProgressBarControl.Value = CurrentDecryptProgress.DecryptChunkNumber
        Me.Refresh()
    End Sub

    Public Class Progress
        Public DecryptChunkNumber As Integer
        Public DecryptChunks As Integer
    End Class

End Class
