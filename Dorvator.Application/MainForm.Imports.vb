Imports Dorvator.UI
Imports System.Math
Imports Dorvator.UI.Style
Imports Dorvator.Application.AppInfo
Imports Dorvator.Language
Imports Dorvator.ErrorMessages
Imports Dorvator.Data.DataFiles
Imports Dorvator.Utilities
Imports Dorvator.Dialogs.About
Imports Dorvator.Dialogs.QuestionDialog
Imports Dorvator.Dialogs.InformationDialog
Imports Dorvator.Data.Options
Imports Dorvator.Dialogs.ImprovedAbout.About
Imports Dorvator.Dialogs.Register
Imports Dorvator.Licensing
Imports Dorvator.Data.RegistryData
Imports Dorvator.Data.DataFiles.DataStorage
Imports Dorvator.Dialogs.BackupReminderDialog
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
End Class
