' Reads and writes values under HKEY_LOCAL_MACHINE for one application, whose subkey is the fixed
' manufacturer path plus the name from the information object given to the constructor. Each call
' opens its key, does one read or write, and closes it through Using, so no handle is held between
' calls.
Imports Microsoft.Win32

Public Class Registry

#Region " Members "

    ''' <summary>
    ''' Set once by the constructor; ApplicationKey reads its Name on each access.
    ''' </summary>
    Dim AppInfo As Dorvator.Application.Information


#End Region

#Region " Privates "

    Private Const ManufactKey As String = "SOFTWARE\DorvaTor"

#End Region

#Region " Constructors "

    Public Sub New(ByVal ApplicationInfo As Dorvator.Application.Information)
        AppInfo = ApplicationInfo
    End Sub

#End Region

#Region " Properties "

    ReadOnly Property ManufacturerKey() As String
        Get
            Return ManufactKey
        End Get
    End Property

    ReadOnly Property ApplicationKey() As String
        Get
            ' For an application named App this gives "SOFTWARE\DorvaTor\App".
            Return ManufacturerKey & "\" & AppInfo.Name
        End Get
    End Property

#End Region

#Region " Methods "

    Public Function GetValue(ByVal ValueName As String) As Object
        Using key As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(ApplicationKey)
            Return key.GetValue(ValueName)
        End Using
    End Function

    ''' <summary>
    ''' KeyName is a full path under HKEY_LOCAL_MACHINE, not relative to ApplicationKey.
    ''' </summary>
    Public Function GetValue(ByVal KeyName As String, ByVal ValueName As String) As Object
        Using key As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyName)
            Return key.GetValue(ValueName)
        End Using
    End Function

    Public Function SetValue(ByVal ValueName As String, ByVal value As Object)
        ' Opened writable; OpenSubKey does not create the subkey, so it must already exist.
        Using key As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(ApplicationKey, True)
            key.SetValue(ValueName, value)
        End Using
    End Function

    Public Function DoesValueExist(ByVal ValueName As String) As Boolean
        Using appKey As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(ApplicationKey)
            ' With no application key there can be no value, so False is returned instead of
            ' reading from Nothing.
            If appKey Is Nothing Then Return False
            For Each name As String In appKey.GetValueNames
                If name = ValueName Then Return True
            Next
        End Using
        Return False
    End Function

    Public Function SetValue(ByVal KeyName As String, ByVal ValueName As String, ByVal value As Object)
        Using key As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(KeyName, True)
            key.SetValue(ValueName, value)
        End Using
    End Function


#End Region

End Class
