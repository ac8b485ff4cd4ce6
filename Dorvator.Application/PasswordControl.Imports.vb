Imports Dorvator.Globalization.Language
Imports Dorvator.Error.ErrorHandler
Imports Microsoft.Win32
Imports Dorvator.Utilities
Imports AesLib
Imports Dorvator.Application.Information
Partial Public Class PasswordControl
    Inherits System.Windows.Forms.UserControl

#Region " Controls "

#End Region

End Class
