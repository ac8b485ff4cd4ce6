' A partial Windows Forms class that prepares the application's identity, file locations, per-user
' options and display culture before the designer-built menus, image lists and status bar exist.
' The constructor follows a fixed order: application information first, then the file-system
' helper built from it, then the options handler reading a file under that helper's user options
' path, then the thread culture taken from the stored "Language" option. The resource reader is
' then rebuilt under the new culture, and only after that are the controls created. Dispose
' releases the designer component container before handing off to the base form.
Imports Dorvator.Utilities
Imports Dorvator.Data.File
Imports Dorvator.UI.Dialog
Imports Dorvator.Data.DataStorage
Imports System.Xml
Imports System.IO
Imports Dorvator.UI.Style
Imports System.Drawing.Printing
Imports Dorvator.UI
Imports System.Threading
Imports System.ComponentModel.ComponentResourceManager
Imports Dorvator.Data.Option
Imports Dorvator.Data
Imports AesLib
Imports System.Timers

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
#Region "VariableDeclaration"
#Region "ClassVariables"
    Private TVobj As TVClass
    Private miscUtils As Utils = New Utils
    Public ClassOptions As Dorvator.Data.Option.OptionHandler
    Private oConsts As New Constants
    Private FileSystem As Dorvator.Data.File
    Private TVImagesDescription As Collection
    Private License As Dorvator.License
    Private AppInfo As Information
    Private Registry As Dorvator.Data.Registry
    Private Res As Dorvator.Globalization.Language.Resource
    Private SupportCenterTimer As System.Timers.Timer
    Private AutomaticLockdownTimer As System.Timers.Timer
    ''' <summary>
    ''' Starts False and is not changed anywhere in this file.
    ''' </summary>
    Private HasLoaded As Boolean = False
    Private PrintDoc As New Printing.PrintDocument
    ''' <summary>
    ''' Left unallocated here; ActiveWindow defaults to 0 and is meant to index into this array once
    ''' it is filled.
    ''' </summary>
    Private WindowsData() As WindowData
    Private ActiveWindow As Integer = 0
    Private CurrentCultureName As String
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string comparisons against it do not need
    ''' a null check.
    ''' </summary>
    Private OldFullPath As String = ""
    Private LockDownDate As Date
    Private LockDownLastData As String = ""
    Private BackupReminderTimer As System.Timers.Timer
    Private FirstTime As Boolean = False
#End Region
#Region "ClassConstants"
    ''' <summary>
    ''' Fixed at 100 as a compile-time constant, so raising it means rebuilding.
    ''' </summary>
    Const MaxNumberOfDatabases As Integer = 100
#End Region
#End Region
#Region "WindowsFormsDesigner"
    Public Sub New()
        MyBase.New()

        ' The version comes from the assembly that contains this form, not from whichever assembly
        ' started the process.
        AppInfo = New Information("Password Manager", Dorvator.Utilities.Assembly.Version(System.Reflection.Assembly.GetExecutingAssembly()))
        AppInfo.ExecutablePath = System.Windows.Forms.Application.ExecutablePath
        AppInfo.CurrentDevelopmentStage = Information.ApplicationDevelopmentStage.General_Availability_Release
        ' Must come after AppInfo is filled in, because the file-system helper is built from it.
        FileSystem = New Dorvator.Data.File(AppInfo)
        ' This first resource reader is created under whatever culture the thread had at startup,
        ' before any saved language is applied.
        Res = New Dorvator.Globalization.Language.Resource(oConsts.RootNamespace, "MainFormCustom")
        ' Runs before the options handler is built, and that handler reads a file under
        ' FileSystem.UserOptionsPath.
        InitFilesAndFolders()
        ' The options file is named by appending to the user options folder, for example
        ' <UserOptionsPath> becomes <UserOptionsPath>\MainForm.xml.
        ClassOptions = New Dorvator.Data.Option.OptionHandler(AppInfo, FileSystem.UserOptionsPath & "\MainForm.xml")
        ' An empty "Language" value leaves the thread culture unchanged, so the operating system's
        ' culture stays in effect.
        If ClassOptions.GetOption("Language") <> "" Then
            With Thread.CurrentThread
                ' Both cultures are set: the UI culture drives resource lookup and the culture
                ' drives number and date formatting. For "fr-FR", both switch to French. An
                ' unrecognised name makes the CultureInfo constructor throw, and that exception
                ' escapes the form's constructor.
                .CurrentUICulture = New System.Globalization.CultureInfo(ClassOptions.GetOption("Language"))
                .CurrentCulture = New System.Globalization.CultureInfo(ClassOptions.GetOption("Language"))
            End With
        End If
        ' Read after the possible override, so it holds the saved language when one exists, for
        ' example "fr-FR", and otherwise the startup culture.
        CurrentCultureName = Thread.CurrentThread.CurrentCulture.Name
        ' Rebuilt after the culture switch, because the instance from the earlier step was created
        ' under the previous culture.
        Res = New Dorvator.Globalization.Language.Resource(oConsts.RootNamespace, "MainFormCustom")

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is True, the designer container and everything registered in it are released.
    ''' When it is False, on the finalizer path, managed components are not touched.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The container can be Nothing if the designer registered no components, so it is
            ' checked before Dispose.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form's disposal runs in both cases, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Created by InitializeComponent and holds the non-control components that Dispose must
    ''' release.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents fields that follow are assigned by InitializeComponent and let handlers bind
    ''' to their events with Handles clauses. They stay Nothing until that call in the constructor
    ''' finishes.
    ''' </summary>
    Friend WithEvents mnuEditCtxCopy As System.Windows.Forms.MenuItem
    Friend WithEvents EditContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuActionLockdown As System.Windows.Forms.MenuItem
    Friend WithEvents mnyActionEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewDatabase As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDatabases As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuStartPage As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRecent As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGotoHomePage As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenTemplate As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenDatabase As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewTemplate As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolbar As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUnregister As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRegisterSoftware As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewSupportTickets As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSendSupportTicket As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuVisitDorvaTor As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewFolders As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditFind As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditFindNext As System.Windows.Forms.MenuItem
    Friend WithEvents ctxMnuDetails As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsBackupReminder As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' These PictureBox controls act as clickable buttons. UpDownImages suggests they are paired
    ''' with images for two states.
    ''' </summary>
    Friend WithEvents butDetailsButton As System.Windows.Forms.PictureBox
    Friend WithEvents ctxMnuLargeIcons As System.Windows.Forms.MenuItem
    Friend WithEvents butActionsButton As System.Windows.Forms.PictureBox
    Friend WithEvents butSearchButton As System.Windows.Forms.PictureBox
    Friend WithEvents ctxMnuSmallIcons As System.Windows.Forms.MenuItem
    Friend WithEvents UpDownImages As System.Windows.Forms.ImageList
    Friend WithEvents ctxMnuList As System.Windows.Forms.MenuItem
    Friend WithEvents ctxMnuTreeview As System.Windows.Forms.MenuItem
    Friend WithEvents mnuActionNewFolder As System.Windows.Forms.MenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents mnuViewDetails As System.Windows.Forms.MenuItem
    Friend WithEvents butShortcut As System.Windows.Forms.Button
    Friend WithEvents mnuViewLargeIcons As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewSmallIcons As System.Windows.Forms.MenuItem
    Friend WithEvents mnuTool As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewList As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' TVImages and largeTVImages provide the small and large icon sets for the list and tree views
    ''' that the view menus switch between.
    ''' </summary>
    Friend WithEvents TVImages As System.Windows.Forms.ImageList
    Friend WithEvents mnuViewTreeview As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' MainMenu and MenuItem are the older menu classes, not MenuStrip. Adding an item therefore
    ''' means creating another MenuItem field here.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuSelectAll As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents viewsContextMenu As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditRename As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditRedo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditUndo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDelete As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditPaste As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditCut As System.Windows.Forms.MenuItem
    Friend WithEvents largeTVImages As System.Windows.Forms.ImageList
    Friend WithEvents mnuEditCopy As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
#End Region
End Class
