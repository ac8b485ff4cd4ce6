Imports Dorvator.Globalization.Language
Imports Dorvator.ErrorHandler
Imports Microsoft.Win32
Imports Dorvator.Utilities
Imports Dorvator.Security.Encryption
Imports Dorvator.ApplicationInformation
Partial Public Class PasswordControl
    Inherits System.Windows.Forms.UserControl

#Region " Controls "

#End Region

End Class
