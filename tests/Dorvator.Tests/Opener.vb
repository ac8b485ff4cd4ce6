Imports System.IO

''' <summary>
''' The desktop's opener for the tests: an xdg-open first on PATH that writes what it is handed to
''' a file, in place of a browser, mail program or help viewer.
''' </summary>
Friend Module Opener
    Private ReadOnly Folder As String = Path.Combine(Root, "opener")
    Private ReadOnly Log As String = Path.Combine(Folder, "opened")

    Friend Sub Clear()
        If Not File.Exists(Path.Combine(Folder, "xdg-open")) Then
            Directory.CreateDirectory(Folder)
            File.WriteAllText(Path.Combine(Folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" >> '" & Log & "'" & vbLf)
            Process.Start("chmod", "+x '" & Path.Combine(Folder, "xdg-open") & "'").WaitForExit()
            Environment.SetEnvironmentVariable("PATH", Folder & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
        File.Delete(Log)
    End Sub

    ''' <summary>What was opened, waiting for the opener to run.</summary>
    Friend Function Opened() As String
        Threading.SpinWait.SpinUntil(Function() File.Exists(Log), 10000)
        Return File.ReadAllText(Log)
    End Function
End Module
