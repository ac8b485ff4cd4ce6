' A Windows Forms window for designing templates, split across partial class files. The
' constructor builds the designer controls, stores the application information, and creates a file
' helper and a language resource from it. It then loads options, preselects the text field type
' and fills the language list. HasInitialized becomes True only after all of these steps, so other
' code can tell whether construction has finished. Dispose releases the designer component
' container.
Option Explicit On
Option Strict On

Imports Dorvator.Data.File
Imports Dorvator.Data.DataStorage
Imports Dorvator.UI.Style
Imports Dorvator.UI.Dialog
Imports Dorvator.Globalization
Imports System.ComponentModel
Imports System.Globalization.CultureInfo
Imports Dorvator.Data.Option


Partial Public Class TemplateDesigner
    Inherits System.Windows.Forms.Form

    Dim oConsts As New Constants
    Private isFormComplete As Boolean = False

    Dim m_largeIconList As ImageList
    Dim m_smallIconList As ImageList

    Dim m_iconDescription As Collection

    Dim FileSystem As Dorvator.Data.File
    Dim DataStorage As PasswordStorage
    Dim AppInfo As Information

    Dim FormLayout As New Dorvator.UI.Style.Form.Layout

    Dim Res As Language.Resource

    Dim InfoDialog As InformationDialog
    Dim EnterValueDialog As InformationDialog
    Dim MaxCharacterDialog As InformationDialog

    Dim TmpPasswordStorage As PasswordStorage

    Dim ClassOptions As OptionHandler

    Dim TemplateGUID As Guid

    ''' <summary>
    ''' Set to True only as the constructor's final step, so it stays False while the setup calls
    ''' run.
    ''' </summary>
    Dim HasInitialized As Boolean = False

    Dim PasswordTemplateFolder As String

    Private components As System.ComponentModel.IContainer

#Region " Designer Variables "

    Friend WithEvents pbPolicies As System.Windows.Forms.PictureBox
    Friend WithEvents lblHelp4 As System.Windows.Forms.Label
    Friend WithEvents panCreatePolicies As System.Windows.Forms.Panel
    Friend WithEvents pbSelectIcon As System.Windows.Forms.PictureBox
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents butFinished As System.Windows.Forms.Button
    Friend WithEvents butPrev As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents lblDesc As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents panNameDesc As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitlePadding As System.Windows.Forms.Label
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbFields As System.Windows.Forms.PictureBox
    Friend WithEvents lblHelp1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblHelp5 As System.Windows.Forms.Label
    Friend WithEvents lstIcons As System.Windows.Forms.ListView
    Friend WithEvents butNext As System.Windows.Forms.Button
    Friend WithEvents panAddFields As System.Windows.Forms.Panel
    Friend WithEvents panSelectIcon As System.Windows.Forms.Panel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents pbNameDesc As System.Windows.Forms.PictureBox
    Friend WithEvents pbSave As System.Windows.Forms.PictureBox
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents butSaveAs As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label

#End Region

    ''' <summary>
    ''' The constructor only reads ApplicationInfo, so passing it ByRef never changes the caller's
    ''' variable here.
    ''' </summary>
    Public Sub New(ByRef ApplicationInfo As Information)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        AppInfo = ApplicationInfo

        ' This has to follow the AppInfo assignment, because the file helper is built from that
        ' stored value.
        FileSystem = New Dorvator.Data.File(AppInfo)

        ' The resource lookup is tied to the root namespace and the "TemplateDesignerCustom" name.
        Res = New Language.Resource(oConsts.RootNamespace, "TemplateDesignerCustom")

        ' HasInitialized is still False during these calls, so any handler that checks it while
        ' the selection is being set sees the form as not yet ready.
        GetOptions()
        ' Select the first field type
        cboFieldType.SelectedIndex = ComboboxFieldTypes.TextField

        PopulateLanguageList()

        HasInitialized = True

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only when disposing is True and it exists. The base Dispose
        ' runs in every case.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
