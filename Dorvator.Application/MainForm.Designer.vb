Option Explicit On
Option Strict On
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuEditCtxCut As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditCtxPaste As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditCtxDelete As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEditCtxRename As System.Windows.Forms.MenuItem

    Friend WithEvents toolbarI As System.Windows.Forms.ImageList
    Friend WithEvents actionPanel As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents butPrint As System.Windows.Forms.LinkLabel
    Friend WithEvents butEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents lblActionBox As System.Windows.Forms.Label
    Friend WithEvents detailsPanel As System.Windows.Forms.Panel
    Friend WithEvents butCopyPass As System.Windows.Forms.Button
    Friend WithEvents butCopyText As System.Windows.Forms.Button
    Friend WithEvents butDetailEdit As System.Windows.Forms.Button
    Friend WithEvents lblDetailsBox As System.Windows.Forms.Label
    Friend WithEvents infoBackImg As System.Windows.Forms.PictureBox
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ListView As System.Windows.Forms.ListView
    Friend WithEvents treeViewGfx As System.Windows.Forms.TreeView
    Friend WithEvents clmName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmType As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmCreated As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmModified As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblPath As System.Windows.Forms.Label
    Friend WithEvents lblGo As System.Windows.Forms.Label
    Friend WithEvents cboFullPath As System.Windows.Forms.ComboBox
    Friend WithEvents panAll As System.Windows.Forms.Panel
    Friend WithEvents gbToolbarBottom As System.Windows.Forms.GroupBox
    Friend WithEvents pbBanner As System.Windows.Forms.PictureBox
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents butParentFolder As System.Windows.Forms.ToolBarButton
    Friend WithEvents s1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents butNewPass As System.Windows.Forms.ToolBarButton
    Friend WithEvents butNewFolder As System.Windows.Forms.ToolBarButton
    Friend WithEvents butDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents s2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents butDetails As System.Windows.Forms.ToolBarButton
    Friend WithEvents s3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents butFolder As System.Windows.Forms.ToolBarButton
    Friend WithEvents butViews As System.Windows.Forms.ToolBarButton
    Friend WithEvents panTreeAndList As System.Windows.Forms.Panel
    Friend WithEvents panToolbar As System.Windows.Forms.Panel
    Friend WithEvents panPath As System.Windows.Forms.Panel
    Friend WithEvents panDetails As System.Windows.Forms.Panel
    Friend WithEvents butGo As System.Windows.Forms.Button
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents butLockdown As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuFullPath As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewStatusBar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuViewNewDataSheet As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuActionChangePass As System.Windows.Forms.MenuItem
    Friend WithEvents SearchPanel As System.Windows.Forms.Panel
    Friend WithEvents lblSearchBox As System.Windows.Forms.Label
    Friend WithEvents lblSearchPhrase As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents butSearch As System.Windows.Forms.Button
    Friend WithEvents butSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents s0 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem27 As System.Windows.Forms.MenuItem

End Class
