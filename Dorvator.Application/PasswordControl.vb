' Declares the user control's child controls and its per-instance state, then builds a new
' instance by creating its controls and loading a localized resource set named
' "PasswordControlCustom" under the application's root namespace. The arrays group the entry
' controls by kind, one array each for panels, labels, rich text boxes, style buttons, font boxes,
' check boxes and the help, date and generator buttons. PasswordPanelControlsIndex starts at -1,
' which no array element can have as an index. Dispose releases the components container only on
' explicit disposal, then always passes the call to the base control.
#Region "Imports directives"
Imports System.Threading
Imports Dorvator.UI.Dialog.InformationDialog
Imports Dorvator.UI.Dialog.QuestionDialog
Imports Dorvator.Utilities.Graphics
Imports Dorvator.Globalization.Language
Imports Dorvator.Error.ErrorHandler
Imports Dorvator.Utilities
#End Region

Partial Public Class PasswordControl
    Inherits System.Windows.Forms.UserControl

#Region "Controls"
    ''' <summary>
    ''' Declaring these WithEvents lets handlers attach through Handles clauses, and assigning a new
    ''' control to a field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents butRight As System.Windows.Forms.Button
    Friend WithEvents butHelp As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents butNext As System.Windows.Forms.Button
    Friend WithEvents butPrevious As System.Windows.Forms.Button
    Friend WithEvents lblInputBackgroundColor As System.Windows.Forms.Label
    Friend WithEvents panProperties As System.Windows.Forms.Panel
    Friend WithEvents lblProperties As System.Windows.Forms.Label
    Friend WithEvents lblBackgroundColor As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents butPickBGColor As System.Windows.Forms.Button
    Friend WithEvents lblBGColor As System.Windows.Forms.Label
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents butPickFont As System.Windows.Forms.Button
    Friend WithEvents lblFontColorPreview As System.Windows.Forms.Label
    Friend WithEvents butPickFontColor As System.Windows.Forms.Button
    Friend WithEvents lblFontColor As System.Windows.Forms.Label
    Friend WithEvents lblLocationX As System.Windows.Forms.Label
    Friend WithEvents txtLocationX As System.Windows.Forms.TextBox
    Friend WithEvents lblLocationY As System.Windows.Forms.Label
    Friend WithEvents txtLocationY As System.Windows.Forms.TextBox
    Friend WithEvents txtSizeY As System.Windows.Forms.TextBox
    Friend WithEvents lblSizeY As System.Windows.Forms.Label
    Friend WithEvents txtSizeX As System.Windows.Forms.TextBox
    Friend WithEvents lblSizeX As System.Windows.Forms.Label
    Friend WithEvents butCloseProperties As System.Windows.Forms.Button
    Friend WithEvents butLeftTop As System.Windows.Forms.Button
    Friend WithEvents butCenterTop As System.Windows.Forms.Button
    Friend WithEvents butLeft As System.Windows.Forms.Button
    Friend WithEvents butRightTop As System.Windows.Forms.Button
    Friend WithEvents butGenerator As System.Windows.Forms.Button
    Friend WithEvents butRightBottom As System.Windows.Forms.Button
    Friend WithEvents butLeftBottom As System.Windows.Forms.Button
    Friend WithEvents butCenterBottom As System.Windows.Forms.Button
    Friend WithEvents lblCoords As System.Windows.Forms.Label
    Friend WithEvents butCenter As System.Windows.Forms.Button
    Friend WithEvents panLeft As System.Windows.Forms.Panel
    Friend WithEvents panRight As System.Windows.Forms.Panel
    Friend WithEvents panTop As System.Windows.Forms.Panel
    Friend WithEvents panBottom As System.Windows.Forms.Panel
    Friend WithEvents lblPanelBGColor As System.Windows.Forms.Label
    Friend WithEvents lblPanelBackgroundColor As System.Windows.Forms.Label
    Friend WithEvents butPickPanelBGColor As System.Windows.Forms.Button
    ''' <summary>
    ''' Despite the lbl prefix, this field and the next one are TextBox controls, so any code that
    ''' uses them needs TextBox members rather than Label members.
    ''' </summary>
    Friend WithEvents lblFontPreview As System.Windows.Forms.TextBox
    Friend WithEvents lblInputFontPreview As System.Windows.Forms.TextBox
    Friend WithEvents butPickInputFont As System.Windows.Forms.Button
    Friend WithEvents lblInputFont As System.Windows.Forms.Label
    Friend WithEvents lblInputFontColorPreview As System.Windows.Forms.Label
    Friend WithEvents butPickInputFontColor As System.Windows.Forms.Button
    Friend WithEvents lblInputFontColor As System.Windows.Forms.Label
    Friend WithEvents lblInputBGColor As System.Windows.Forms.Label
    Friend WithEvents butPickInputBGColor As System.Windows.Forms.Button
#End Region

#Region "Class level variables"
    Private DataStorage As Dorvator.Data.DataStorage.PasswordStorage
    Private AppInfo As Information
    ''' <summary>
    ''' This initializer runs after MyBase.New and before the constructor body, so RootNamespace is
    ''' ready when Res is created.
    ''' </summary>
    Private oConsts As New Constants
    Private Res As Dorvator.Globalization.Language.Resource
    ''' <summary>
    ''' These arrays hold Nothing, not an empty array, until they are sized, so reading Length or an
    ''' element before that throws.
    ''' </summary>
    Private PasswordPanelControls() As Panel
    Private PasswordLabelControls() As Label
    Private PasswordTextBoxControls() As RichTextBox
    Private PasswordSelectPanelControls() As Panel
    Private PasswordBoldControls() As Button
    Private PasswordItalicControls() As Button
    Private PasswordUnderlineControls() As Button
    Private PasswordFontControls() As ComboBox
    Private PasswordColorControls() As Label
    Private PasswordSizeControls() As TextBox
    Private PasswordCheckBoxControls() As CheckBox
    Private PasswordHelpControls() As Button
    Private PasswordDateControls() As Button
    Private PasswordGeneratorControls() As Button
    Private RowGUID As Guid
    Private ParentGUID As Guid
    Private PasswordPanelControlsIndex As Integer = -1
    ''' <summary>
    ''' The culture name is read once, when the instance is created, so later changes to the
    ''' thread's culture do not show up here.
    ''' </summary>
    Private CurrentCultureName As String = Thread.CurrentThread.CurrentCulture.Name
    Private LayoutMode As Boolean
    Private Description As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' These are fixed sizes: 24 by 24 for the rich-text style buttons and 24 by 20 for the date
    ''' buttons.
    ''' </summary>
    Private Const RichTextButtonWidth As Integer = 24
    Private Const RichTextButtonHeight As Integer = 24
    Private Const DateButtonWidth As Integer = 24
    Private Const DateButtonHeight As Integer = 20
    ''' <summary>
    ''' Both values are public and start at 0, so any caller can raise them directly.
    ''' </summary>
    Public MinWidth As Integer = 0
    Public MinHeight As Integer = 0
    Private components As System.ComponentModel.IContainer
#End Region

#Region "Constructors/Destructors"
    Public Sub New()
        ' The base UserControl must be built before the designer controls are created and added to
        ' it.
        MyBase.New()
        InitializeComponent()
        ' This line needs oConsts, which the field initializer has already created.
        Res = New Globalization.Language.Resource(oConsts.RootNamespace, "PasswordControlCustom")
        ' Setting the index again after InitializeComponent keeps it at -1, whatever that call did
        ' to it.
        Me.PasswordPanelControlsIndex = -1
    End Sub

    'The UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is True, the call came from Dispose rather than the finalizer, so it is
        ' safe to touch the managed components container only in that case.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the base control can release its window resources
        ' even during finalization.
        MyBase.Dispose(disposing)
    End Sub
#End Region

End Class
