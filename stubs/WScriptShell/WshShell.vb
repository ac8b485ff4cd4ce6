' Stand-in for the Windows Script Host's shell object, COM ProgId "WScript.Shell", with which
' Dorvator.Data.File.Shortcut puts links on the desktop and in the product folder at the first
' start. There is no COM here: Mono's CreateObject makes the class whose ProgId fits from the
' assemblies in the program's folder (and the caller's), so this one only has to lie there; the
' program references it for that. It has only the members the program calls, and its links
' write real files on Save:
' - name.url: an Internet shortcut ("[InternetShortcut]", "URL=<target>"), as Windows writes it;
' - name.lnk: not the Shell Link binary but a freedesktop desktop entry of Type=Link (target,
'   working folder, icon file, description), which Linux desktops open.
Imports System.IO
Imports System.Runtime.InteropServices

<ProgId("WScript.Shell")>
Public Class WshShell
    ''' <summary>The folder of that name, which exists, as the user's desktop always does on Windows;
    ''' only "Desktop" is asked for (XDG_DESKTOP_DIR, else ~/Desktop), made when it is missing.</summary>
    Public Function SpecialFolders(ByVal Name As String) As String
        If Name = "Desktop" Then Return Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)).FullName
        Return ""
    End Function

    ''' <summary>A link to be written to PathLink on Save: an Internet shortcut for .url, else a file link.</summary>
    Public Function CreateShortcut(ByVal PathLink As String) As Object
        If PathLink.EndsWith(".url", StringComparison.OrdinalIgnoreCase) Then Return New WshUrlShortcut(PathLink)
        Return New WshShortcut(PathLink)
    End Function
End Class

Public Class WshUrlShortcut
    Private ReadOnly FullName As String
    Public TargetPath As String

    Friend Sub New(ByVal PathLink As String)
        FullName = PathLink
    End Sub

    Public Sub Save()
        File.WriteAllText(FullName, "[InternetShortcut]" & vbCrLf & "URL=" & TargetPath & vbCrLf)
    End Sub
End Class

Public Class WshShortcut
    Private ReadOnly FullName As String
    Public TargetPath As String
    Public WindowStyle As Integer
    ''' <summary>"file, index" as Windows takes it; the entry keeps the file.</summary>
    Public IconLocation As String
    Public Description As String
    Public WorkingDirectory As String

    Friend Sub New(ByVal PathLink As String)
        FullName = PathLink
    End Sub

    ''' <summary>The program joins paths with "\"; the entry's readers need this system's separator.</summary>
    Private Shared Function Local(ByVal WindowsPath As String) As String
        Return WindowsPath.Replace("\"c, Path.DirectorySeparatorChar)
    End Function

    Public Sub Save()
        File.WriteAllLines(FullName, {"[Desktop Entry]", "Type=Link", "Name=" & Description, "Comment=" & Description,
                                      "URL=" & Local(TargetPath), "Path=" & Local(WorkingDirectory),
                                      "Icon=" & Local(IconLocation.Split(","c)(0)), "X-WindowStyle=" & WindowStyle})
    End Sub
End Class
