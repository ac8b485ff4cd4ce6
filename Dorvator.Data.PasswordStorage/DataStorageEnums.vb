Partial Public Class DataStorage

#Region "Enums"
    ' Defines the different storage types that can be read and written
    Public Enum StorageType
        PasswordStorage
    End Enum

#End Region

End Class
