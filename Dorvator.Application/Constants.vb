''' <summary>
''' Holds the application's root namespace name as a read-only string.
''' </summary>
Class Constants
    Public ReadOnly Property RootNamespace() As String
        Get
            Return "DorvaTor.Application"
        End Get
    End Property
End Class
