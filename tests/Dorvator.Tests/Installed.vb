Imports System.IO

''' <summary>
''' The program as the tests find it installed: the installer stand-in puts the default data into
''' a fresh install folder and writes the registry (with the trial licence), and each user's own
''' folder starts empty, as on a first start.
''' </summary>
Friend Module Installed
    Friend ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "dorvator-tests-" & Guid.NewGuid().ToString("N"))
    Private IsInstalled As Boolean

    ''' <summary>The user's product folder, where the program keeps its options and files.</summary>
    Friend ReadOnly Property ProductFolder As String
        Get
            Return Path.Combine(Environment.GetEnvironmentVariable("XDG_DATA_HOME"), "Dorvator", "Password Manager")
        End Get
    End Property

    Friend Sub Install()
        If IsInstalled Then Return
        NewUser()
        Installer.Installer.Main({Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "install"), Path.Combine(Root, "install")})
        IsInstalled = True
    End Sub

    ''' <summary>A new user, whose first start finds no options or files of earlier tests.</summary>
    Friend Sub NewUser()
        Dim User As String = Path.Combine(Root, "users", Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", User)
        ' The first start's desktop links go here, not onto the desktop of whoever runs the tests.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.Combine(User, "Desktop"))
    End Sub
End Module
