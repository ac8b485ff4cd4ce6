Imports Dorvator.Data

Public Class License
    Dim TrialDaysTotal As Integer = 30
    Dim Reg As Dorvator.Data.Registry
    Dim AppInfo As Application.Information
    Public Sub New(ByVal ApplicationInfo As Application.Information)
        MyBase.New()
        AppInfo = ApplicationInfo
        Reg = New Dorvator.Data.Registry(ApplicationInfo)
    End Sub

    Public Property TrialDays() As Integer
        Get
            Return TrialDaysTotal
        End Get
        Set(ByVal value As Integer)
            If value > 0 And value <= 365 Then
                TrialDaysTotal = value
            Else
                Err.Raise(-1, , "Illegal number of trial days")
            End If
        End Set
    End Property

    Public Property LicenseKey() As String
        Get
            Try
                Dim Expecting As String
                Dim Got As String
                Dim i As Integer
                Dim o As Object = Reg.GetValue("Licensekey")
                If o Is Nothing Then
                    Err.Raise(-1, , "License validation failed, registry might be corrupt.")
                End If
                Got = CType(o, String)
                Dim Tmp As Byte() = Convert.FromBase64String(Got)
                Dim UId As String = ""
                Dim ret(Tmp.Length - 1) As Byte
                ' The loop stops at Tmp.Length - 2, so the last decoded byte is left out of both
                ' UId and ret, and ret keeps a zero in its final slot; with 37 decoded bytes,
                ' bytes 0 to 35 form the GUID text and the hash input, and byte 36 of the input is
                ' 0.
                For i = 0 To Tmp.Length - 2
                    UId = UId & Chr(Tmp(i))
                    ret(i) = Tmp(i)
                Next
                ' Parsing as a Guid throws on text that is not a GUID, and the Catch below turns
                ' that into the generic registration error; Identity is not used afterwards.
                Dim Identity As New System.Guid(UId)
                Dim s As String
                Dim IdentityObject As Object = Identity
                Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider()
                Dim Hash As Byte() = md5.ComputeHash(ret)
                ' The expected value is the string saved under "HH" through MD5LicenseKey, so the
                ' key must be stored there before this check can pass.
                Expecting = MD5LicenseKey

                ' Joins the hash bytes as decimal numbers with commas; for example, bytes 12, 0,
                ' 255 give "12,0,255", and MD5 always yields 16 of them.
                For i = 0 To Hash.Length - 1
                    If (i > 0) Then
                        s = s & "," & Hash(i)
                    Else
                        s = Hash(i)
                    End If
                Next
                ' Err.Raise inside the Try jumps to the Catch, so a mismatch reaches the caller as
                ' the same registration-failed error as any other fault.
                If s <> Expecting Then
                    MsgBox(s & vbCrLf & Expecting)
                    Err.Raise(-1)
                End If
                ' Returns the GUID text rebuilt from the decoded bytes, not the base64 value
                ' stored in the registry.
                Return UId
            Catch
                Err.Raise(-1, , "License registration failed, the registry might be corrupt.")
            End Try
        End Get
        Set(ByVal value As String)
            Try
                Reg.SetValue("Licensekey", value)
            Catch
                Err.Raise(-1, , "Storing license failed, the registry might be corrupt.")
            End Try
        End Set
    End Property

    Public ReadOnly Property UpgradeCode() As String
        Get
            Try
                Dim o As Object
                o = Reg.GetValue("UpgradeCode")
                ' Building the Guid only checks the format; the raw registry string is returned
                ' unchanged.
                Dim Identity As New Guid(CStr(o))
                Return CType(o, String)
            Catch
                Err.Raise(-1, , "Getting upgrade code failed. Registry might be corrupt.")
            End Try
        End Get
    End Property

    Public ReadOnly Property Version() As String
        Get
            Try
                Dim o As Object
                o = Reg.GetValue("Version")
                Return CType(o, String)
            Catch
                Err.Raise(-1, , "Getting product version failed. Registry might be corrupt.")
            End Try
        End Get
    End Property

    Public ReadOnly Property TrialDaysLeft() As Integer
        Get
            Try
                Dim Timestamp As Long
                Dim DateNow As Date
                Dim DateExpire As Date
                Dim DateCreated As Date
                Dim t As TimeSpan
                Dim d As Integer

                ' On the first query, the trial starts now, and the ticks are stored as a string.
                If Reg.DoesValueExist("Timestamp") = False Then
                    Timestamp = Date.Now.Ticks
                    Reg.SetValue("Timestamp", CType(Timestamp, String))
                Else
                    ' The stored string is implicitly converted back to Long.
                    Timestamp = Reg.GetValue("Timestamp")
                End If
                DateCreated = New Date(Timestamp)
                DateExpire = DateCreated.AddDays(Me.TrialDays)
                DateNow = Date.Now
                t = DateExpire.Subtract(DateNow)

                ' TimeSpan.Days truncates toward zero, so 29.6 days left gives 29 and -0.5 gives
                ' 0; the result only goes negative a full day after expiry.
                d = t.Days
                ' More days left than the trial allows: the clock was turned back.
                If d > Me.TrialDays Then
                    d = -1
                End If
                ' After the rewrite, later calls compute expiry from year 2 plus the trial length,
                ' so every later result is negative.
                If d < 0 Then
                    ' Move the timestamp back to the year 2 so the trial stays expired.
                    Dim tExpired As New Date(2, 1, 1)
                    Reg.SetValue("Timestamp", CType(tExpired.Ticks, String))
                End If
                Return d
            Catch
                Err.Raise(-1, , "Getting number of trial days left failed. Registry might be corrupt.")
            End Try
        End Get
    End Property

    ''' <summary>
    ''' The property has no declared type, so it is Object; the getter returns the comma-joined hash
    ''' string that LicenseKey compares against.
    ''' </summary>
    Public Property MD5LicenseKey()
        Get
            Try
                Return CType(Reg.GetValue("HH"), String)
            Catch
                Err.Raise(-1, , "Getting licensekey failed. Registry might be corrupt.")
            End Try
        End Get
        Set(ByVal value)
            Try
                Reg.SetValue("HH", value)
            Catch
                Err.Raise(-1, , "Storing licensekey failed. Registry might be corrupt.")
            End Try
        End Set
    End Property

    Public Function IsTrialLicense(ByVal LicenseKey As String) As Boolean
        If LicenseKey = "00000000-0000-0000-0000-000000000000" Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
