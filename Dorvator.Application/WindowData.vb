Option Explicit On

Imports System.Security.Cryptography
Imports AesLib
Imports System.IO
Imports Dorvator.Data.DataStorage
Imports Dorvator.Data.DataStorage.PasswordStorage
Imports Dorvator.Globalization.Language
Imports Dorvator.[Error]

''' <summary>
''' Keeps one password database as a PasswordStorage and moves it to and from an AES-256 encrypted
''' file on disk. The key is the SHA-256 hash of the user's password. That same hash is kept to
''' check later password entries in Unlock and ChangePassword. A second hash, taken from a
''' normalized copy of the XML after each load or save, lets HasChanged detect edits. Saving writes
''' the XML in 16-byte enciphered blocks while a separate thread runs a progress dialog that reads
''' the shared CurrentEncryptProgress.
''' </summary>
Public Class WindowData

    'Objects
    Private Res As Resource
    Private AppInfo As Information
    ''' <summary>
    ''' Folder that a new database's file name is joined to in the constructor.
    ''' </summary>
    Private MyPasswords As String
    Private EncryptedData() As Byte
    ''' <summary>
    ''' SHA-256 hash of the current password, used as the AES key when saving and compared against
    ''' each new password entry.
    ''' </summary>
    Private OldKeyAsByteArr() As Byte
    ''' <summary>
    ''' Hash of the normalized XML as it stood at the last load or save; Nothing makes HasChanged
    ''' report True.
    ''' </summary>
    Private OldDatabaseHash() As Byte
    Public DataStorage As PasswordStorage

    'Variables
    Public File As String
    Public IsLoadedFromDisk As Boolean
    Public IsNew As Boolean
    ''' <summary>
    ''' Set when loading fails or is cancelled; Save and SaveAs return without writing while it is
    ''' True.
    ''' </summary>
    Public HasFailed As Boolean
    ''' <summary>
    ''' True only when the login dialog was cancelled, which tells a cancel apart from unreadable
    ''' data.
    ''' </summary>
    Public HasAborted As Boolean
    Public IsLocked As Boolean = False
    ''' <summary>
    ''' Written by the saving thread and shown by the progress dialog running on its own thread.
    ''' </summary>
    Public CurrentEncryptProgress As New EncryptingProgress.Progress

    'Constants
    Private Const ChunkedDataSize As Integer = 16

    Sub New(ByVal Filename As String, ByVal LoadFromDisk As Boolean, ByVal MyPasswordsFolder As String, _
    ByRef MainFormRecource As Resource, ByRef AppInformation As Information)
        AppInfo = AppInformation
        Res = MainFormRecource
        MyPasswords = MyPasswordsFolder
        IsLoadedFromDisk = LoadFromDisk
        If LoadFromDisk = False Then
            Try
                DataStorage = New PasswordStorage
                ' A new database has no file yet, so its path is built from the folder and the
                ' given name.
                File = MyPasswords & "\" & Filename
                IsNew = True
                HasFailed = False
            Catch ex As Exception
                ErrorHandler.ShowDialog()
            End Try
        Else
            File = Filename
            ' Shows the login dialog and decrypts; a cancel and a bad password or file both end
            ' with HasFailed set.
            If LoadEncryptedDataStorage() Then
                IsNew = False
                HasFailed = False
            Else
                HasFailed = True
            End If
        End If
    End Sub

    Public Sub Lock()
        IsLocked = True
    End Sub

    Public Function Unlock() As Boolean
        Dim MyPasswordByte As Byte
        Dim MyPasswordList() As Byte
        Dim n As Integer
        Dim IsPasswordWrong As Boolean = False

        ' A new database has no stored key to check against, so it unlocks without a prompt.
        If IsNew Then
            IsLocked = False
            Return True
        End If

        Do
            Dim Dialog As New Login(File, IsNew, IsPasswordWrong, True)
            If Dialog.ShowDialog() = DialogResult.OK Then
                MyPasswordList = Create256BitHash(Dialog.Password)
                IsPasswordWrong = False
                n = 0
                ' Both arrays are 32-byte SHA-256 hashes, so indexing OldKeyAsByteArr by n stays
                ' in range.
                For Each MyPasswordByte In MyPasswordList
                    If MyPasswordByte <> OldKeyAsByteArr(n) Then
                        IsPasswordWrong = True
                        Exit For
                    End If
                    n = n + 1
                Next
            Else
                Return False
            End If
        Loop While IsPasswordWrong

        IsLocked = False
        Return True

    End Function

    ''' <summary>
    ''' Asks for the old and new passwords until the old one matches or the user cancels; nothing is
    ''' written to disk here.
    ''' </summary>
    Public Function ChangePassword() As Boolean
        Dim MyPasswordByte As Byte
        Dim Dialog As ChangePasswordDialog
        Dim IsPasswordWrong As Boolean = False

        Do
            Dialog = New ChangePasswordDialog(AppInfo, IsPasswordWrong)
            If Dialog.ShowDialog() = DialogResult.OK Then
                Dim MyPasswordList() As Byte = Create256BitHash(Dialog.OldPassword)
                Dim n As Integer = 0
                IsPasswordWrong = False
                For Each MyPasswordByte In MyPasswordList
                    If MyPasswordByte <> OldKeyAsByteArr(n) Then
                        IsPasswordWrong = True
                        Exit For
                    End If
                    n = n + 1
                Next
            Else
                Return False
            End If
        Loop While IsPasswordWrong

            ' The new key is used only from the next save onward, because the file on disk is
            ' still enciphered with the old one.
            OldKeyAsByteArr = Create256BitHash(Dialog.NewPassword)
            ' Clearing the hash makes HasChanged report True until the next successful save.
            OldDatabaseHash = Nothing
        Return True
    End Function

    Public ReadOnly Property HasChanged() As Boolean
        Get
            Dim MyByte As Byte
            Dim MyNormalizedStoredPasswordList() As Byte
            If IsNew = True Or OldDatabaseHash Is Nothing Then Return True
            Dim n As Integer = 0
            ' Hashing the collapsed copy means any difference that CollapseAll removes does not
            ' count as a change.
            MyNormalizedStoredPasswordList = Create256BitHash(NormalizedDatabase)
            HasChanged = False
            For Each MyByte In MyNormalizedStoredPasswordList
                If OldDatabaseHash(n) <> MyByte Then
                    HasChanged = True
                    Exit For
                End If
                n = n + 1
            Next
        End Get
    End Property

    Public Sub Save()
        If HasFailed Then Exit Sub
        If IsNew = True Then
            Dim Dialog As New NewPasswordDialog(AppInfo)
            If Dialog.ShowDialog() = DialogResult.OK Then
                Dim MyPasswordList() As Byte = Create256BitHash(Dialog.NewPassword)
                ShowSaveDialog(MyPasswordList)
            End If
        Else
            ' An existing database is overwritten in place with the key it was loaded or last
            ' saved with.
            SaveEncryptedDataStorage(FileMode.Create, OldKeyAsByteArr)
        End If
    End Sub

    Public Sub SaveAs()
        If IsNew = True Then
            Save()
        Else
            If HasFailed Then Exit Sub
            ' Saves under a new name with the current key; a new database goes through Save so it
            ' gets a password first.
            ShowSaveDialog(OldKeyAsByteArr)
        End If
    End Sub

    Private Sub ShowSaveDialog(ByRef keyAsByteArr() As Byte)
        Try
            'Show save as dialog
            Dim Dialog As New SaveFileDialog()
            With Dialog
                .InitialDirectory = IO.Path.GetDirectoryName(File)
                .Filter = Res.GetString("DatabaseFiles") & " (*.pdb)|*.pdb|" & Res.GetString("AllFiles") & " (*.*)|*.*"
                .FilterIndex = 1
                .RestoreDirectory = True
                .FileName = IO.Path.GetFileName(File)
                .OverwritePrompt = True

                If .ShowDialog() = DialogResult.OK Then
                    File = Dialog.FileName
                    ' IsNew is cleared only when the write succeeds, so a failed first save still
                    ' prompts for a password next time.
                    If SaveEncryptedDataStorage(FileMode.Create, keyAsByteArr) Then IsNew = False
                End If
            End With
        Catch E As Exception
            ErrorHandler.ShowDialog()
        End Try
    End Sub

    Private Function Create256BitHash(ByVal InString As String) As Byte()
        'A SHA-256 hash is 256 bits or 32 bytes long.
        Dim Data As Byte()
        Dim Result As Byte()
        Dim SHA256 As SHA256Managed

        Dim ByteConverter As New System.Text.UnicodeEncoding
        ' UnicodeEncoding gives UTF-16 bytes, two per character, and these are what gets hashed.
        Data = ByteConverter.GetBytes(InString)

        SHA256 = New SHA256Managed()
        Result = SHA256.ComputeHash(Data)
        Create256BitHash = Result
    End Function

    Private Function NormalizedDatabase() As String
        ' Works on a copy so that collapsing never alters the DataStorage the user is editing.
        Dim MyPasswordStorage As New PasswordStorage
        MyPasswordStorage.XML = DataStorage.XML
        MyPasswordStorage.CollapseAll()
        NormalizedDatabase = MyPasswordStorage.XML
    End Function

    Private Function LoadEncryptedDataStorage() As Boolean
        Dim keyAsByteArr() As Byte
        Dim MyPasswordData As String = ""

        Dim AskPassword As New Login(File, IsNew, False, False)
        If AskPassword.ShowDialog() <> DialogResult.OK Then
            HasAborted = True
            Return False
        End If
        HasAborted = False
        keyAsByteArr = Create256BitHash(AskPassword.Password)

        Try
            ' A wrong key or an unreadable file shows up either as an exception here or as XML
            ' that fails to parse below.
            MyPasswordData = (New DecryptingProgress).DisplayDialog(File, keyAsByteArr)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Err.Source)
            Return False
        End Try

        Try
            DataStorage = New PasswordStorage
            DataStorage.LoadXML(MyPasswordData)
            ' Reading TrashcanGUID throws when the decrypted text lacks the expected structure,
            ' which sends control to the Catch.
            Dim MyGuid As Guid = DataStorage.TrashcanGUID 'XML test
            OldDatabaseHash = Create256BitHash(NormalizedDatabase)
            LoadEncryptedDataStorage = True
            ' The key is kept only after the XML has parsed, so a failed load leaves no key
            ' behind.
            OldKeyAsByteArr = keyAsByteArr
        Catch
            DataStorage = Nothing
            LoadEncryptedDataStorage = False
            Err.Clear()
        End Try

    End Function

    Private Sub EncryptProgressBarThreadWrapper()
        Dim EncryptDialog As New EncryptingProgress(CurrentEncryptProgress)
        ' Its own message loop, not a modal one, which would leave the main window disabled. A save
        ' that ends before the dialog is shown has closed (and so disposed) it already.
        If Not EncryptDialog.IsDisposed Then System.Windows.Forms.Application.Run(EncryptDialog)
    End Sub

    ''' <summary>
    ''' Enciphers the UTF-16 XML block by block into File, then records the new baseline hash and
    ''' key only if writing finished without error.
    ''' </summary>
    Private Function SaveEncryptedDataStorage(ByVal FileMode As FileMode, ByRef keyAsByteArr() As Byte) As Boolean

        Dim j As Integer
        Dim ChunkSize As Integer
        Dim ByteConverter As New System.Text.UnicodeEncoding
        Dim CharsSend As Integer = 0
        Try
            Dim fs As FileStream = New FileStream(File, FileMode, FileAccess.Write)
            Dim MyAesProvider As New AesProvider(AesProvider.KeySize.Aes256bit, keyAsByteArr)
            Dim MyData() As Byte = ByteConverter.GetBytes(DataStorage.XML)
            Dim MyDataLength As Integer = MyData.Length

            CurrentEncryptProgress.EncryptChunkNumber = 0
            CurrentEncryptProgress.EncryptChunks = MyDataLength

            ' The progress dialog gets its own thread so it keeps repainting while this loop
            ' blocks the calling thread.
            Dim thrEncryptProgress As New Threading.Thread(AddressOf EncryptProgressBarThreadWrapper)
            With thrEncryptProgress
                .CurrentCulture = Threading.Thread.CurrentThread.CurrentCulture
                .CurrentUICulture = Threading.Thread.CurrentThread.CurrentUICulture
                .Start()
            End With

            While MyDataLength > 0
                If MyDataLength >= ChunkedDataSize Then
                    ChunkSize = ChunkedDataSize
                Else
                    ChunkSize = MyDataLength
                End If

                ' Example: 20 characters give 40 bytes, written as chunks of 16, 16 and 8 bytes;
                ' the last block holds 8 data bytes followed by four UTF-16 spaces, so the file is
                ' 48 bytes.
                Dim Data2Write(ChunkedDataSize - 1) As Byte
                Dim Data2Encrypt(ChunkedDataSize - 1) As Byte
                If ChunkSize < ChunkedDataSize Then
                    ' A short final chunk is first filled with space characters so that its unused
                    ' bytes are not zero.
                    Dim SpaceBytes(1) As Byte
                    For j = 0 To ChunkedDataSize - 1 Step 2
                        SpaceBytes = ByteConverter.GetBytes(" ")
                        Data2Encrypt(j) = SpaceBytes(0)
                        Data2Encrypt(j + 1) = SpaceBytes(1)
                    Next
                End If

                Array.Copy(MyData, CharsSend, Data2Encrypt, 0, ChunkSize)
                MyAesProvider.Encipher(Data2Encrypt, Data2Write)
                fs.Write(Data2Write, 0, ChunkedDataSize)
                fs.Flush()

                CharsSend = CharsSend + ChunkSize
                MyDataLength = MyDataLength - ChunkSize
                ' Progress is counted in bytes, to match EncryptChunks, which was set to the total
                ' byte length.
                CurrentEncryptProgress.EncryptChunkNumber = CurrentEncryptProgress.EncryptChunkNumber + ChunkSize
            End While

            fs.Close()
            ' The progress dialog closes itself once every chunk is written.
            thrEncryptProgress.Join()
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Exclamation Or MsgBoxStyle.OKOnly, Err.Source)
            Return False
        End Try

        ' Taking the baseline again after a save makes HasChanged False until the next edit.
        OldDatabaseHash = Create256BitHash(NormalizedDatabase)
        OldKeyAsByteArr = keyAsByteArr
        Return True
    End Function


End Class
