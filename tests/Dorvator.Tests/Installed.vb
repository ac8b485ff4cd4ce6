Imports System.IO

''' <summary>
''' The program as the tests find it installed: the installer stand-in puts the default data into
''' a fresh install folder and writes the registry (with the trial licence), and the user's own
''' folder starts empty, as on a first start.
''' </summary>
Friend Module Installed
    Friend ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "dorvator-tests-" & Guid.NewGuid().ToString("N"))
    Private IsInstalled As Boolean

    ''' <summary>The user's product folder, where the program keeps its options and files.</summary>
    Friend ReadOnly Property ProductFolder As String
        Get
            Return Path.Combine(Root, "user", "Dorvator", "Password Manager")
        End Get
    End Property

    Friend Sub Install()
        If IsInstalled Then Return
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Root, "user"))
        ' The first start's desktop links go here, not onto the desktop of whoever runs the tests.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.Combine(Root, "user", "Desktop"))
        Installer.Installer.Main({Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "install"), Path.Combine(Root, "install")})
        IsInstalled = True
    End Sub
End Module
