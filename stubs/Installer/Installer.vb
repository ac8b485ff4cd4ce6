' Stand-in for the product's Windows installer, which is not part of this repository.
' It copies the default data (option files, templates, the help file) into an install folder
' and writes the registry values the installer leaves under HKLM\SOFTWARE\DorvaTor\Password
' Manager: TargetDir, UpgradeCode, Version and the trial licence (the all-zero key, which the
' program itself treats as a trial). It makes no other key and never touches the trial's
' Timestamp, so the trial days and the expiry stay in force.
' Usage: Installer.exe <data folder> <install folder>
Imports System.IO
Imports System.Security.Cryptography
Imports Microsoft.Win32

Public Module Installer
    Private Const TrialKey As String = "00000000-0000-0000-0000-000000000000"

    Sub Main(ByVal Args As String())
        Dim Source As String = Path.GetFullPath(Args(0))
        Dim Target As String = Path.GetFullPath(Args(1))
        CopyMissing(Source, Target)
        Directory.CreateDirectory(Path.Combine(Target, "Databases"))
        Using Key As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\DorvaTor\Password Manager")
            Key.SetValue("TargetDir", Target)
            Key.SetValue("UpgradeCode", "C5767A16-09AC-4D85-88EA-8DE36B03D8B0")
            Key.SetValue("Version", "1.0")
            ' Installed once: a later run keeps whatever licence is stored.
            If Key.GetValue("Licensekey") Is Nothing Then
                ' License reads the key as Base64 of its characters plus one zero byte, and checks
                ' it against HH, the MD5 of the same bytes in decimal, comma-separated.
                Dim Bytes As Byte() = System.Text.Encoding.ASCII.GetBytes(TrialKey & Chr(0))
                Key.SetValue("Licensekey", Convert.ToBase64String(Bytes))
                Key.SetValue("HH", String.Join(",", New MD5CryptoServiceProvider().ComputeHash(Bytes)))
            End If
        End Using
    End Sub

    Private Sub CopyMissing(ByVal Source As String, ByVal Target As String)
        Directory.CreateDirectory(Target)
        For Each SourceFile As String In Directory.GetFiles(Source)
            Dim TargetFile As String = Path.Combine(Target, Path.GetFileName(SourceFile))
            If Not File.Exists(TargetFile) Then File.Copy(SourceFile, TargetFile)
        Next
        For Each Folder As String In Directory.GetDirectories(Source)
            CopyMissing(Folder, Path.Combine(Target, Path.GetFileName(Folder)))
        Next
    End Sub
End Module
