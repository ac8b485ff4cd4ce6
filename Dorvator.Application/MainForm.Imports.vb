Imports Dorvator.UI
Imports System.Math
Imports Dorvator.UI.Style
Imports Dorvator.Application.Information
Imports Dorvator.Globalization.Language
Imports Dorvator.Error
Imports Dorvator.Data.DataFiles
Imports Dorvator.Utilities
Imports Dorvator.UI.Dialog.AboutDialog
Imports Dorvator.UI.Dialog.QuestionDialog
Imports Dorvator.UI.Dialog.InformationDialog
Imports Dorvator.Data.Option
Imports Dorvator.UI.Dialog.Register
Imports Dorvator.License
Imports Dorvator.Data.Registry
Imports Dorvator.Data.DataStorage
Imports Dorvator.UI.Dialog.BackupReminderDialog
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
End Class
