''' <summary>
''' Builds per-user folder paths under local application data, creates those folders, reads the
''' installed folder from the machine registry and writes desktop or folder shortcuts through the
''' WScript.Shell COM object. The constructor keeps the application information and builds a
''' Registry helper from it. ProductName comes from that information and ends the product folder
''' path, and the helper supplies the subkey that InstalledFolder opens. The path properties are
''' recomputed on each read, each one appending a segment to the one before it, and the nested
''' Shortcut class uses no instance state.
''' </summary>
Public Class File
    Dim AppInfo As Dorvator.Application.Information
    Dim Registry As Registry
    Public Sub New(ByVal ApplicationInfo As Dorvator.Application.Information)
        AppInfo = ApplicationInfo
        Registry = New Registry(AppInfo)
    End Sub
    Public ReadOnly Property ProductName() As String
        Get
            Return AppInfo.Name
        End Get
    End Property
    ''' <summary>
    ''' Goes on through every folder whatever earlier results were, and returns True if at least one
    ''' was newly created, e.g. {existing A, new B} gives True; an empty array or all-existing
    ''' folders give False.
    ''' </summary>
    Public Function CreateFolders(ByVal Folders() As String) As Boolean
        Dim Folder As String
        Dim Success As Boolean = False
        For Each Folder In Folders
            If CreateFolder(Folder) Then Success = True
        Next
        Return Success
    End Function
    ''' <summary>
    ''' False means the folder already existed, not that creation failed; errors from
    ''' CreateDirectory are not caught and reach the caller.
    ''' </summary>
    Public Function CreateFolder(ByVal Folder As String) As Boolean
        If System.IO.Directory.Exists(Folder) = False Then
            System.IO.Directory.CreateDirectory(Folder)
            Return True
        End If
        Return False
    End Function
    Public Function CreateDefaultApplicationFolders() As Boolean
        ' Each path nests in the one before it, e.g. LocalApplicationData\Dorvator\ProductName.
        Return CreateFolders(New String() {UserAppPath, UserAppManufacturerPath, UserAppProductPath})
    End Function
    ''' <summary>
    ''' The current user's local application data folder, with no trailing separator, so each
    ''' derived path adds its own backslash.
    ''' </summary>
    Public ReadOnly Property UserAppPath() As String
        Get
            Return System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
        End Get
    End Property
    Public ReadOnly Property UserAppManufacturerPath() As String
        Get
            Return UserAppPath & "\" & "Dorvator"
        End Get
    End Property
    Public ReadOnly Property UserAppProductPath() As String
        Get
            Return UserAppManufacturerPath & "\" & ProductName
        End Get
    End Property
    ''' <summary>
    ''' CreateDefaultApplicationFolders does not include this folder, so callers create it
    ''' separately, e.g. with CreateFolder.
    ''' </summary>
    Public ReadOnly Property UserOptionsPath() As String
        Get
            Return UserAppProductPath & "\Options"
        End Get
    End Property
    Public ReadOnly Property InstalledFolder() As String
        Get
            ' Opens the subkey under HKEY_LOCAL_MACHINE read-only, and Using disposes it after the
            ' TargetDir value is returned.
            Using AppKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(Registry.ApplicationKey)
                Return CType(AppKey.GetValue("TargetDir"), String)
            End Using
        End Get
    End Property
    ''' <summary>
    ''' Each method creates its own WScript.Shell object, builds the shortcut file path, sets its
    ''' properties and writes it with Save.
    ''' </summary>
    Public Class Shortcut
        Public Shared Sub CreateWebLink(ByVal URL As String)
            Dim oShellLink As Object
            Dim oShell As Object
            Dim sLinkFile As String
            oShell = CreateObject("WScript.Shell")
            sLinkFile = CType(oShell.SpecialFolders("Desktop"), String)
            ' The .url extension makes WScript save an Internet shortcut, which keeps only
            ' TargetPath. The URL text, with characters invalid in file names replaced, becomes
            ' the file name.
            oShellLink = oShell.CreateShortcut(sLinkFile & "\" & SafeFileName(URL) & ".url")
            oShellLink.TargetPath = URL
            oShellLink.Save()
        End Sub
        Private Shared Function SafeFileName(ByVal Name As String) As String
            For Each C As Char In System.IO.Path.GetInvalidFileNameChars()
                Name = Name.Replace(C, "_"c)
            Next
            Return Name
        End Function
        ''' <summary>
        ''' Description becomes the file name unchanged, without SafeFileName, so it must already be
        ''' a valid file name.
        ''' </summary>
        Public Shared Sub CreateWebLink(ByVal URL As String, ByVal Description As String)
            Dim oShellLink As Object
            Dim oShell As Object
            Dim sLinkFile As String
            oShell = CreateObject("WScript.Shell")
            sLinkFile = CType(oShell.SpecialFolders("Desktop"), String)
            oShellLink = oShell.CreateShortcut(sLinkFile & "\" & Description & ".url")
            oShellLink.TargetPath = URL
            oShellLink.Save()
        End Sub
        ''' <summary>
        ''' Path is the target folder; a backslash is added before the name, so Path should not end
        ''' with one.
        ''' </summary>
        Public Shared Sub CreateWebLink(ByVal URL As String, ByVal Description As String, ByVal Path As String)
            Dim oShellLink As Object
            Dim oShell As Object
            oShell = CreateObject("WScript.Shell")
            oShellLink = oShell.CreateShortcut(Path & "\" & Description & ".url")
            oShellLink.TargetPath = URL
            oShellLink.Save()
        End Sub
        ''' <summary>
        ''' A .lnk shell shortcut on the Desktop whose icon is icon 0 of the target file and whose
        ''' working directory is the Desktop folder itself.
        ''' </summary>
        Public Shared Sub CreateFileLink(ByVal TargetPath As String, ByVal Description As String)
            Dim oShellLink As Object
            Dim oShell As Object
            Dim sLinkFile As String
            oShell = CreateObject("WScript.Shell")
            sLinkFile = CType(oShell.SpecialFolders("Desktop"), String)
            oShellLink = oShell.CreateShortcut(sLinkFile & "\" & Description & ".lnk")
            oShellLink.TargetPath = TargetPath
            ' WindowStyle 1 opens the target in a normal window.
            oShellLink.WindowStyle = 1
            oShellLink.IconLocation = "" & TargetPath & ", 0"
            oShellLink.Description = Description
            oShellLink.WorkingDirectory = sLinkFile
            oShellLink.Save()
        End Sub
        ''' <summary>
        ''' Same as the two-argument form except that the working directory comes from
        ''' WorkingFolder.
        ''' </summary>
        Public Shared Sub CreateFileLink(ByVal TargetPath As String, ByVal Description As String, ByVal WorkingFolder As String)
            Dim oShellLink As Object
            Dim oShell As Object
            Dim sLinkFile As String
            oShell = CreateObject("WScript.Shell")
            sLinkFile = CType(oShell.SpecialFolders("Desktop"), String)
            oShellLink = oShell.CreateShortcut(sLinkFile & "\" & Description & ".lnk")
            oShellLink.TargetPath = TargetPath
            oShellLink.WindowStyle = 1
            oShellLink.IconLocation = "" & TargetPath & ", 0"
            oShellLink.Description = Description
            oShellLink.WorkingDirectory = WorkingFolder
            oShellLink.Save()
        End Sub
        ''' <summary>
        ''' Saves in Path rather than on the Desktop and takes icon 0 from IconLocation instead of
        ''' from the target.
        ''' </summary>
        Public Shared Sub CreateFileLink(ByVal TargetPath As String, ByVal Description As String, ByVal Path As String, ByVal WorkingFolder As String, ByVal IconLocation As String)
            Dim oShellLink As Object
            Dim oShell As Object
            oShell = CreateObject("WScript.Shell")
            oShellLink = oShell.CreateShortcut(Path & "\" & Description & ".lnk")
            oShellLink.TargetPath = TargetPath
            oShellLink.WindowStyle = 1
            oShellLink.IconLocation = "" & IconLocation & ", 0"
            oShellLink.Description = Description
            oShellLink.WorkingDirectory = WorkingFolder
            oShellLink.Save()
        End Sub
    End Class
End Class
