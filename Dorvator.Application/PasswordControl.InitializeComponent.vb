Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports Dorvator.Error
Imports AesLib
Imports Dorvator.Globalization
Partial Public Class PasswordControl
    Inherits System.Windows.Forms.UserControl

#Region " Component Designer generated code "

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(PasswordControl))
        Me.panProperties = New System.Windows.Forms.Panel
        Me.butPickInputFontColor = New System.Windows.Forms.Button
        Me.butPickInputFont = New System.Windows.Forms.Button
        Me.butPickInputBGColor = New System.Windows.Forms.Button
        Me.butPickPanelBGColor = New System.Windows.Forms.Button
        Me.butPickFontColor = New System.Windows.Forms.Button
        Me.butPickFont = New System.Windows.Forms.Button
        Me.butPickBGColor = New System.Windows.Forms.Button
        Me.butNext = New System.Windows.Forms.Button
        Me.butPrevious = New System.Windows.Forms.Button
        Me.lblInputFontPreview = New System.Windows.Forms.TextBox
        Me.lblInputFontColorPreview = New System.Windows.Forms.Label
        Me.lblInputFontColor = New System.Windows.Forms.Label
        Me.lblInputFont = New System.Windows.Forms.Label
        Me.lblInputBGColor = New System.Windows.Forms.Label
        Me.lblInputBackgroundColor = New System.Windows.Forms.Label
        Me.lblFontPreview = New System.Windows.Forms.TextBox
        Me.lblPanelBGColor = New System.Windows.Forms.Label
        Me.lblPanelBackgroundColor = New System.Windows.Forms.Label
        Me.butCloseProperties = New System.Windows.Forms.Button
        Me.txtSizeY = New System.Windows.Forms.TextBox
        Me.lblSizeY = New System.Windows.Forms.Label
        Me.txtSizeX = New System.Windows.Forms.TextBox
        Me.lblSizeX = New System.Windows.Forms.Label
        Me.txtLocationY = New System.Windows.Forms.TextBox
        Me.lblLocationY = New System.Windows.Forms.Label
        Me.txtLocationX = New System.Windows.Forms.TextBox
        Me.lblLocationX = New System.Windows.Forms.Label
        Me.lblFontColorPreview = New System.Windows.Forms.Label
        Me.lblFontColor = New System.Windows.Forms.Label
        Me.lblFont = New System.Windows.Forms.Label
        Me.lblBGColor = New System.Windows.Forms.Label
        Me.lblBackgroundColor = New System.Windows.Forms.Label
        Me.lblProperties = New System.Windows.Forms.Label
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.butLeftTop = New System.Windows.Forms.Button
        Me.butCenterTop = New System.Windows.Forms.Button
        Me.butLeft = New System.Windows.Forms.Button
        Me.butRightTop = New System.Windows.Forms.Button
        Me.butRight = New System.Windows.Forms.Button
        Me.butRightBottom = New System.Windows.Forms.Button
        Me.butLeftBottom = New System.Windows.Forms.Button
        Me.butCenterBottom = New System.Windows.Forms.Button
        Me.lblCoords = New System.Windows.Forms.Label
        Me.butCenter = New System.Windows.Forms.Button
        Me.panLeft = New System.Windows.Forms.Panel
        Me.panRight = New System.Windows.Forms.Panel
        Me.panTop = New System.Windows.Forms.Panel
        Me.panBottom = New System.Windows.Forms.Panel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.butHelp = New System.Windows.Forms.Button
        Me.butGenerator = New System.Windows.Forms.Button
        Me.panProperties.SuspendLayout()
        Me.SuspendLayout()
        '
        'panProperties
        '
        Me.panProperties.BackColor = System.Drawing.Color.White
        Me.panProperties.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panProperties.Controls.Add(Me.butPickInputFontColor)
        Me.panProperties.Controls.Add(Me.butPickInputFont)
        Me.panProperties.Controls.Add(Me.butPickInputBGColor)
        Me.panProperties.Controls.Add(Me.butPickPanelBGColor)
        Me.panProperties.Controls.Add(Me.butPickFontColor)
        Me.panProperties.Controls.Add(Me.butPickFont)
        Me.panProperties.Controls.Add(Me.butPickBGColor)
        Me.panProperties.Controls.Add(Me.butNext)
        Me.panProperties.Controls.Add(Me.butPrevious)
        Me.panProperties.Controls.Add(Me.lblInputFontPreview)
        Me.panProperties.Controls.Add(Me.lblInputFontColorPreview)
        Me.panProperties.Controls.Add(Me.lblInputFontColor)
        Me.panProperties.Controls.Add(Me.lblInputFont)
        Me.panProperties.Controls.Add(Me.lblInputBGColor)
        Me.panProperties.Controls.Add(Me.lblInputBackgroundColor)
        Me.panProperties.Controls.Add(Me.lblFontPreview)
        Me.panProperties.Controls.Add(Me.lblPanelBGColor)
        Me.panProperties.Controls.Add(Me.lblPanelBackgroundColor)
        Me.panProperties.Controls.Add(Me.butCloseProperties)
        Me.panProperties.Controls.Add(Me.txtSizeY)
        Me.panProperties.Controls.Add(Me.lblSizeY)
        Me.panProperties.Controls.Add(Me.txtSizeX)
        Me.panProperties.Controls.Add(Me.lblSizeX)
        Me.panProperties.Controls.Add(Me.txtLocationY)
        Me.panProperties.Controls.Add(Me.lblLocationY)
        Me.panProperties.Controls.Add(Me.txtLocationX)
        Me.panProperties.Controls.Add(Me.lblLocationX)
        Me.panProperties.Controls.Add(Me.lblFontColorPreview)
        Me.panProperties.Controls.Add(Me.lblFontColor)
        Me.panProperties.Controls.Add(Me.lblFont)
        Me.panProperties.Controls.Add(Me.lblBGColor)
        Me.panProperties.Controls.Add(Me.lblBackgroundColor)
        Me.panProperties.Controls.Add(Me.lblProperties)
        Me.panProperties.Location = New System.Drawing.Point(111, 0)
        Me.panProperties.Name = "panProperties"
        Me.panProperties.Size = New System.Drawing.Size(201, 193)
        Me.panProperties.TabIndex = 0
        Me.panProperties.Visible = False
        '
        'butPickInputFontColor
        '
        Me.butPickInputFontColor.BackColor = System.Drawing.SystemColors.Control
        Me.butPickInputFontColor.BackgroundImage = CType(resources.GetObject("butPickInputFontColor.BackgroundImage"), System.Drawing.Image)
        Me.butPickInputFontColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPickInputFontColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPickInputFontColor.ForeColor = System.Drawing.Color.White
        Me.butPickInputFontColor.Location = New System.Drawing.Point(175, 132)
        Me.butPickInputFontColor.Name = "butPickInputFontColor"
        Me.butPickInputFontColor.Size = New System.Drawing.Size(24, DateButtonHeight)
        Me.butPickInputFontColor.TabIndex = 11
        Me.butPickInputFontColor.Text = "..."
        '
        'butPickInputFont
        '
        Me.butPickInputFont.BackColor = System.Drawing.SystemColors.Control
        Me.butPickInputFont.BackgroundImage = CType(resources.GetObject("butPickInputFont.BackgroundImage"), System.Drawing.Image)
        Me.butPickInputFont.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPickInputFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPickInputFont.ForeColor = System.Drawing.Color.White
        Me.butPickInputFont.Location = New System.Drawing.Point(175, 113)
        Me.butPickInputFont.Name = "butPickInputFont"
        Me.butPickInputFont.Size = New System.Drawing.Size(24, DateButtonHeight)
        Me.butPickInputFont.TabIndex = 10
        Me.butPickInputFont.Text = "..."
        '
        'butPickInputBGColor
        '
        Me.butPickInputBGColor.BackColor = System.Drawing.SystemColors.Control
        Me.butPickInputBGColor.BackgroundImage = CType(resources.GetObject("butPickInputBGColor.BackgroundImage"), System.Drawing.Image)
        Me.butPickInputBGColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPickInputBGColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPickInputBGColor.ForeColor = System.Drawing.Color.White
        Me.butPickInputBGColor.Location = New System.Drawing.Point(175, 151)
        Me.butPickInputBGColor.Name = "butPickInputBGColor"
        Me.butPickInputBGColor.Size = New System.Drawing.Size(24, DateButtonHeight)
        Me.butPickInputBGColor.TabIndex = 12
        Me.butPickInputBGColor.Text = "..."
        '
        'butPickPanelBGColor
        '
        Me.butPickPanelBGColor.BackColor = System.Drawing.SystemColors.Control
        Me.butPickPanelBGColor.BackgroundImage = CType(resources.GetObject("butPickPanelBGColor.BackgroundImage"), System.Drawing.Image)
        Me.butPickPanelBGColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPickPanelBGColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPickPanelBGColor.ForeColor = System.Drawing.Color.White
        Me.butPickPanelBGColor.Location = New System.Drawing.Point(175, 171)
        Me.butPickPanelBGColor.Name = "butPickPanelBGColor"
        Me.butPickPanelBGColor.Size = New System.Drawing.Size(24, DateButtonHeight)
        Me.butPickPanelBGColor.TabIndex = 13
        Me.butPickPanelBGColor.Text = "..."
        '
        'butPickFontColor
        '
        Me.butPickFontColor.BackColor = System.Drawing.SystemColors.Control
        Me.butPickFontColor.BackgroundImage = CType(resources.GetObject("butPickFontColor.BackgroundImage"), System.Drawing.Image)
        Me.butPickFontColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPickFontColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPickFontColor.ForeColor = System.Drawing.Color.White
        Me.butPickFontColor.Location = New System.Drawing.Point(175, 74)
        Me.butPickFontColor.Name = "butPickFontColor"
        Me.butPickFontColor.Size = New System.Drawing.Size(24, DateButtonHeight)
        Me.butPickFontColor.TabIndex = 7
        Me.butPickFontColor.Text = "..."
        '
        'butPickFont
        '
        Me.butPickFont.BackColor = System.Drawing.SystemColors.Control
        Me.butPickFont.BackgroundImage = CType(resources.GetObject("butPickFont.BackgroundImage"), System.Drawing.Image)
        Me.butPickFont.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPickFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPickFont.ForeColor = System.Drawing.Color.White
        Me.butPickFont.Location = New System.Drawing.Point(175, 55)
        Me.butPickFont.Name = "butPickFont"
        Me.butPickFont.Size = New System.Drawing.Size(24, DateButtonHeight)
        Me.butPickFont.TabIndex = 6
        Me.butPickFont.Text = "..."
        '
        'butPickBGColor
        '
        Me.butPickBGColor.BackColor = System.Drawing.SystemColors.Control
        Me.butPickBGColor.BackgroundImage = CType(resources.GetObject("butPickBGColor.BackgroundImage"), System.Drawing.Image)
        Me.butPickBGColor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butPickBGColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPickBGColor.ForeColor = System.Drawing.Color.White
        Me.butPickBGColor.Location = New System.Drawing.Point(175, 93)
        Me.butPickBGColor.Name = "butPickBGColor"
        Me.butPickBGColor.Size = New System.Drawing.Size(24, DateButtonHeight)
        Me.butPickBGColor.TabIndex = 8
        Me.butPickBGColor.Text = "..."
        '
        'butNext
        '
        Me.butNext.BackColor = System.Drawing.SystemColors.Control
        Me.butNext.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNext.Location = New System.Drawing.Point(152, 0)
        Me.butNext.Name = "butNext"
        Me.butNext.Size = New System.Drawing.Size(16, 16)
        Me.butNext.TabIndex = 15
        Me.butNext.Text = "»"
        '
        'butPrevious
        '
        Me.butPrevious.BackColor = System.Drawing.SystemColors.Control
        Me.butPrevious.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrevious.Location = New System.Drawing.Point(136, 0)
        Me.butPrevious.Name = "butPrevious"
        Me.butPrevious.Size = New System.Drawing.Size(16, 16)
        Me.butPrevious.TabIndex = 14
        Me.butPrevious.Text = "«"
        '
        'lblInputFontPreview
        '
        Me.lblInputFontPreview.BackColor = System.Drawing.Color.White
        Me.lblInputFontPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInputFontPreview.Location = New System.Drawing.Point(71, 113)
        Me.lblInputFontPreview.Name = "lblInputFontPreview"
        Me.lblInputFontPreview.ReadOnly = True
        Me.lblInputFontPreview.Size = New System.Drawing.Size(104, DateButtonHeight)
        Me.lblInputFontPreview.TabIndex = 9
        Me.lblInputFontPreview.Text = ""
        '
        'lblInputFontColorPreview
        '
        Me.lblInputFontColorPreview.BackColor = System.Drawing.Color.Gray
        Me.lblInputFontColorPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInputFontColorPreview.Location = New System.Drawing.Point(152, 132)
        Me.lblInputFontColorPreview.Name = "lblInputFontColorPreview"
        Me.lblInputFontColorPreview.Size = New System.Drawing.Size(23, DateButtonHeight)
        Me.lblInputFontColorPreview.TabIndex = 31
        '
        'lblInputFontColor
        '
        Me.lblInputFontColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInputFontColor.Location = New System.Drawing.Point(0, 132)
        Me.lblInputFontColor.Name = "lblInputFontColor"
        Me.lblInputFontColor.Size = New System.Drawing.Size(153, DateButtonHeight)
        Me.lblInputFontColor.TabIndex = 29
        Me.lblInputFontColor.Text = "Input font color"
        Me.lblInputFontColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInputFont
        '
        Me.lblInputFont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInputFont.Location = New System.Drawing.Point(0, 113)
        Me.lblInputFont.Name = "lblInputFont"
        Me.lblInputFont.Size = New System.Drawing.Size(72, DateButtonHeight)
        Me.lblInputFont.TabIndex = 27
        Me.lblInputFont.Text = "Input font"
        Me.lblInputFont.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInputBGColor
        '
        Me.lblInputBGColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInputBGColor.Location = New System.Drawing.Point(152, 151)
        Me.lblInputBGColor.Name = "lblInputBGColor"
        Me.lblInputBGColor.Size = New System.Drawing.Size(23, DateButtonHeight)
        Me.lblInputBGColor.TabIndex = 26
        '
        'lblInputBackgroundColor
        '
        Me.lblInputBackgroundColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInputBackgroundColor.Location = New System.Drawing.Point(0, 151)
        Me.lblInputBackgroundColor.Name = "lblInputBackgroundColor"
        Me.lblInputBackgroundColor.Size = New System.Drawing.Size(153, DateButtonHeight)
        Me.lblInputBackgroundColor.TabIndex = 24
        Me.lblInputBackgroundColor.Text = "Input background"
        Me.lblInputBackgroundColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFontPreview
        '
        Me.lblFontPreview.BackColor = System.Drawing.Color.White
        Me.lblFontPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFontPreview.Location = New System.Drawing.Point(71, 55)
        Me.lblFontPreview.Name = "lblFontPreview"
        Me.lblFontPreview.ReadOnly = True
        Me.lblFontPreview.Size = New System.Drawing.Size(104, DateButtonHeight)
        Me.lblFontPreview.TabIndex = 5
        Me.lblFontPreview.Text = ""
        '
        'lblPanelBGColor
        '
        Me.lblPanelBGColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPanelBGColor.Location = New System.Drawing.Point(152, 171)
        Me.lblPanelBGColor.Name = "lblPanelBGColor"
        Me.lblPanelBGColor.Size = New System.Drawing.Size(23, DateButtonHeight)
        Me.lblPanelBGColor.TabIndex = 22
        '
        'lblPanelBackgroundColor
        '
        Me.lblPanelBackgroundColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPanelBackgroundColor.Location = New System.Drawing.Point(0, 171)
        Me.lblPanelBackgroundColor.Name = "lblPanelBackgroundColor"
        Me.lblPanelBackgroundColor.Size = New System.Drawing.Size(153, DateButtonHeight)
        Me.lblPanelBackgroundColor.TabIndex = DateButtonHeight
        Me.lblPanelBackgroundColor.Text = "Background color"
        Me.lblPanelBackgroundColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'butCloseProperties
        '
        Me.butCloseProperties.BackColor = System.Drawing.SystemColors.Control
        Me.butCloseProperties.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCloseProperties.Location = New System.Drawing.Point(180, 0)
        Me.butCloseProperties.Name = "butCloseProperties"
        Me.butCloseProperties.Size = New System.Drawing.Size(16, 16)
        Me.butCloseProperties.TabIndex = 16
        Me.butCloseProperties.Text = "X"
        '
        'txtSizeY
        '
        Me.txtSizeY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSizeY.Location = New System.Drawing.Point(168, 35)
        Me.txtSizeY.Name = "txtSizeY"
        Me.txtSizeY.Size = New System.Drawing.Size(31, DateButtonHeight)
        Me.txtSizeY.TabIndex = 4
        Me.txtSizeY.Text = "0"
        Me.txtSizeY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSizeY
        '
        Me.lblSizeY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSizeY.Location = New System.Drawing.Point(96, 35)
        Me.lblSizeY.Name = "lblSizeY"
        Me.lblSizeY.Size = New System.Drawing.Size(80, DateButtonHeight)
        Me.lblSizeY.TabIndex = 17
        Me.lblSizeY.Text = "Height"
        Me.lblSizeY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSizeX
        '
        Me.txtSizeX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSizeX.Location = New System.Drawing.Point(64, 35)
        Me.txtSizeX.Name = "txtSizeX"
        Me.txtSizeX.Size = New System.Drawing.Size(33, DateButtonHeight)
        Me.txtSizeX.TabIndex = 3
        Me.txtSizeX.Text = "0"
        Me.txtSizeX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSizeX
        '
        Me.lblSizeX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSizeX.Location = New System.Drawing.Point(0, 35)
        Me.lblSizeX.Name = "lblSizeX"
        Me.lblSizeX.Size = New System.Drawing.Size(65, DateButtonHeight)
        Me.lblSizeX.TabIndex = 15
        Me.lblSizeX.Text = "Width"
        Me.lblSizeX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLocationY
        '
        Me.txtLocationY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLocationY.Location = New System.Drawing.Point(168, 16)
        Me.txtLocationY.Name = "txtLocationY"
        Me.txtLocationY.Size = New System.Drawing.Size(31, DateButtonHeight)
        Me.txtLocationY.TabIndex = 2
        Me.txtLocationY.Text = "0"
        Me.txtLocationY.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLocationY
        '
        Me.lblLocationY.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLocationY.Location = New System.Drawing.Point(96, 16)
        Me.lblLocationY.Name = "lblLocationY"
        Me.lblLocationY.Size = New System.Drawing.Size(80, DateButtonHeight)
        Me.lblLocationY.TabIndex = 13
        Me.lblLocationY.Text = "Location Y"
        Me.lblLocationY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLocationX
        '
        Me.txtLocationX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLocationX.Location = New System.Drawing.Point(64, 16)
        Me.txtLocationX.Name = "txtLocationX"
        Me.txtLocationX.Size = New System.Drawing.Size(33, DateButtonHeight)
        Me.txtLocationX.TabIndex = 1
        Me.txtLocationX.Text = "0"
        Me.txtLocationX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLocationX
        '
        Me.lblLocationX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLocationX.Location = New System.Drawing.Point(0, 16)
        Me.lblLocationX.Name = "lblLocationX"
        Me.lblLocationX.Size = New System.Drawing.Size(65, DateButtonHeight)
        Me.lblLocationX.TabIndex = 10
        Me.lblLocationX.Text = "Location X"
        Me.lblLocationX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFontColorPreview
        '
        Me.lblFontColorPreview.BackColor = System.Drawing.Color.Gray
        Me.lblFontColorPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFontColorPreview.Location = New System.Drawing.Point(152, 74)
        Me.lblFontColorPreview.Name = "lblFontColorPreview"
        Me.lblFontColorPreview.Size = New System.Drawing.Size(23, DateButtonHeight)
        Me.lblFontColorPreview.TabIndex = 9
        '
        'lblFontColor
        '
        Me.lblFontColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFontColor.Location = New System.Drawing.Point(0, 74)
        Me.lblFontColor.Name = "lblFontColor"
        Me.lblFontColor.Size = New System.Drawing.Size(153, DateButtonHeight)
        Me.lblFontColor.TabIndex = 7
        Me.lblFontColor.Text = "Label font color"
        Me.lblFontColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFont
        '
        Me.lblFont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFont.Location = New System.Drawing.Point(0, 55)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.Size = New System.Drawing.Size(72, DateButtonHeight)
        Me.lblFont.TabIndex = 4
        Me.lblFont.Text = "Label font"
        Me.lblFont.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBGColor
        '
        Me.lblBGColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBGColor.Location = New System.Drawing.Point(152, 93)
        Me.lblBGColor.Name = "lblBGColor"
        Me.lblBGColor.Size = New System.Drawing.Size(23, DateButtonHeight)
        Me.lblBGColor.TabIndex = 3
        '
        'lblBackgroundColor
        '
        Me.lblBackgroundColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblBackgroundColor.Location = New System.Drawing.Point(0, 93)
        Me.lblBackgroundColor.Name = "lblBackgroundColor"
        Me.lblBackgroundColor.Size = New System.Drawing.Size(153, DateButtonHeight)
        Me.lblBackgroundColor.TabIndex = 1
        Me.lblBackgroundColor.Text = "Label background"
        Me.lblBackgroundColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProperties
        '
        Me.lblProperties.BackColor = System.Drawing.Color.Black
        Me.lblProperties.ForeColor = System.Drawing.Color.White
        Me.lblProperties.Location = New System.Drawing.Point(0, 0)
        Me.lblProperties.Name = "lblProperties"
        Me.lblProperties.Size = New System.Drawing.Size(200, 16)
        Me.lblProperties.TabIndex = 0
        Me.lblProperties.Text = "Properties"
        '
        'butLeftTop
        '
        Me.butLeftTop.BackColor = System.Drawing.SystemColors.Control
        Me.butLeftTop.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.butLeftTop.Image = CType(resources.GetObject("butLeftTop.Image"), System.Drawing.Image)
        Me.butLeftTop.Location = New System.Drawing.Point(0, 0)
        Me.butLeftTop.Name = "butLeftTop"
        Me.butLeftTop.Size = New System.Drawing.Size(16, 16)
        Me.butLeftTop.TabIndex = 1
        Me.butLeftTop.TabStop = False
        Me.butLeftTop.Visible = False
        '
        'butCenterTop
        '
        Me.butCenterTop.BackColor = System.Drawing.SystemColors.Control
        Me.butCenterTop.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.butCenterTop.Image = CType(resources.GetObject("butCenterTop.Image"), System.Drawing.Image)
        Me.butCenterTop.Location = New System.Drawing.Point(24, 0)
        Me.butCenterTop.Name = "butCenterTop"
        Me.butCenterTop.Size = New System.Drawing.Size(16, 16)
        Me.butCenterTop.TabIndex = 2
        Me.butCenterTop.TabStop = False
        Me.butCenterTop.Visible = False
        '
        'butLeft
        '
        Me.butLeft.BackColor = System.Drawing.SystemColors.Control
        Me.butLeft.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.butLeft.Image = CType(resources.GetObject("butLeft.Image"), System.Drawing.Image)
        Me.butLeft.Location = New System.Drawing.Point(0, 24)
        Me.butLeft.Name = "butLeft"
        Me.butLeft.Size = New System.Drawing.Size(16, 16)
        Me.butLeft.TabIndex = 3
        Me.butLeft.TabStop = False
        Me.butLeft.Visible = False
        '
        'butRightTop
        '
        Me.butRightTop.BackColor = System.Drawing.SystemColors.Control
        Me.butRightTop.Cursor = System.Windows.Forms.Cursors.SizeNESW
        Me.butRightTop.Image = CType(resources.GetObject("butRightTop.Image"), System.Drawing.Image)
        Me.butRightTop.Location = New System.Drawing.Point(48, 0)
        Me.butRightTop.Name = "butRightTop"
        Me.butRightTop.Size = New System.Drawing.Size(16, 16)
        Me.butRightTop.TabIndex = 4
        Me.butRightTop.TabStop = False
        Me.butRightTop.Visible = False
        '
        'butRight
        '
        Me.butRight.BackColor = System.Drawing.SystemColors.Control
        Me.butRight.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.butRight.Image = CType(resources.GetObject("butRight.Image"), System.Drawing.Image)
        Me.butRight.Location = New System.Drawing.Point(48, 24)
        Me.butRight.Name = "butRight"
        Me.butRight.Size = New System.Drawing.Size(16, 16)
        Me.butRight.TabIndex = 5
        Me.butRight.TabStop = False
        Me.butRight.Visible = False
        '
        'butRightBottom
        '
        Me.butRightBottom.BackColor = System.Drawing.SystemColors.Control
        Me.butRightBottom.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.butRightBottom.Image = CType(resources.GetObject("butRightBottom.Image"), System.Drawing.Image)
        Me.butRightBottom.Location = New System.Drawing.Point(48, 48)
        Me.butRightBottom.Name = "butRightBottom"
        Me.butRightBottom.Size = New System.Drawing.Size(16, 16)
        Me.butRightBottom.TabIndex = 6
        Me.butRightBottom.TabStop = False
        Me.butRightBottom.Visible = False
        '
        'butLeftBottom
        '
        Me.butLeftBottom.BackColor = System.Drawing.SystemColors.Control
        Me.butLeftBottom.Cursor = System.Windows.Forms.Cursors.SizeNESW
        Me.butLeftBottom.Image = CType(resources.GetObject("butLeftBottom.Image"), System.Drawing.Image)
        Me.butLeftBottom.Location = New System.Drawing.Point(0, 48)
        Me.butLeftBottom.Name = "butLeftBottom"
        Me.butLeftBottom.Size = New System.Drawing.Size(16, 16)
        Me.butLeftBottom.TabIndex = 7
        Me.butLeftBottom.TabStop = False
        Me.butLeftBottom.Visible = False
        '
        'butCenterBottom
        '
        Me.butCenterBottom.BackColor = System.Drawing.SystemColors.Control
        Me.butCenterBottom.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.butCenterBottom.Image = CType(resources.GetObject("butCenterBottom.Image"), System.Drawing.Image)
        Me.butCenterBottom.Location = New System.Drawing.Point(24, 48)
        Me.butCenterBottom.Name = "butCenterBottom"
        Me.butCenterBottom.Size = New System.Drawing.Size(16, 16)
        Me.butCenterBottom.TabIndex = 8
        Me.butCenterBottom.TabStop = False
        Me.butCenterBottom.Visible = False
        '
        'lblCoords
        '
        Me.lblCoords.BackColor = System.Drawing.Color.Transparent
        Me.lblCoords.Location = New System.Drawing.Point(8, 176)
        Me.lblCoords.Name = "lblCoords"
        Me.lblCoords.Size = New System.Drawing.Size(100, 16)
        Me.lblCoords.TabIndex = 9
        '
        'butCenter
        '
        Me.butCenter.BackColor = System.Drawing.SystemColors.Control
        Me.butCenter.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.butCenter.Image = CType(resources.GetObject("butCenter.Image"), System.Drawing.Image)
        Me.butCenter.Location = New System.Drawing.Point(24, 24)
        Me.butCenter.Name = "butCenter"
        Me.butCenter.Size = New System.Drawing.Size(16, 16)
        Me.butCenter.TabIndex = 10
        Me.butCenter.TabStop = False
        Me.butCenter.Visible = False
        '
        'panLeft
        '
        Me.panLeft.BackColor = System.Drawing.Color.Transparent
        Me.panLeft.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panLeft.ForeColor = System.Drawing.Color.Black
        Me.panLeft.Location = New System.Drawing.Point(16, 16)
        Me.panLeft.Name = "panLeft"
        Me.panLeft.Size = New System.Drawing.Size(1, 32)
        Me.panLeft.TabIndex = 11
        Me.panLeft.Visible = False
        '
        'panRight
        '
        Me.panRight.BackColor = System.Drawing.Color.Transparent
        Me.panRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panRight.ForeColor = System.Drawing.Color.Black
        Me.panRight.Location = New System.Drawing.Point(48, 16)
        Me.panRight.Name = "panRight"
        Me.panRight.Size = New System.Drawing.Size(1, 32)
        Me.panRight.TabIndex = 12
        Me.panRight.Visible = False
        '
        'panTop
        '
        Me.panTop.BackColor = System.Drawing.Color.Transparent
        Me.panTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panTop.ForeColor = System.Drawing.Color.Black
        Me.panTop.Location = New System.Drawing.Point(16, 16)
        Me.panTop.Name = "panTop"
        Me.panTop.Size = New System.Drawing.Size(32, 1)
        Me.panTop.TabIndex = 13
        Me.panTop.Visible = False
        '
        'panBottom
        '
        Me.panBottom.BackColor = System.Drawing.Color.Transparent
        Me.panBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panBottom.ForeColor = System.Drawing.Color.Black
        Me.panBottom.Location = New System.Drawing.Point(16, 48)
        Me.panBottom.Name = "panBottom"
        Me.panBottom.Size = New System.Drawing.Size(32, 1)
        Me.panBottom.TabIndex = 14
        Me.panBottom.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(0, 104)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(88, 21)
        Me.ComboBox1.TabIndex = 15
        Me.ComboBox1.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'butHelp
        '
        Me.butHelp.BackColor = System.Drawing.Color.Transparent
        Me.butHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butHelp.ForeColor = System.Drawing.Color.Transparent
        Me.butHelp.Image = CType(resources.GetObject("butHelp.Image"), System.Drawing.Image)
        Me.butHelp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.butHelp.Location = New System.Drawing.Point(192, 240)
        Me.butHelp.Name = "butHelp"
        Me.butHelp.Size = New System.Drawing.Size(21, 21)
        Me.butHelp.TabIndex = 16
        Me.butHelp.Tag = "NoDelete"
        Me.butHelp.Visible = False
        '
        'butGenerator
        '
        Me.butGenerator.BackColor = System.Drawing.Color.Transparent
        Me.butGenerator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.butGenerator.ForeColor = System.Drawing.Color.Transparent
        Me.butGenerator.Image = CType(resources.GetObject("butGenerator.Image"), System.Drawing.Image)
        Me.butGenerator.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.butGenerator.Location = New System.Drawing.Point(168, 240)
        Me.butGenerator.Name = "butGenerator"
        Me.butGenerator.Size = New System.Drawing.Size(21, 21)
        Me.butGenerator.TabIndex = 17
        Me.butGenerator.Tag = "NoDelete"
        Me.butGenerator.Visible = False
        '
        'PasswordControl
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.butGenerator)
        Me.Controls.Add(Me.butHelp)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.panBottom)
        Me.Controls.Add(Me.panTop)
        Me.Controls.Add(Me.panRight)
        Me.Controls.Add(Me.butCenter)
        Me.Controls.Add(Me.panProperties)
        Me.Controls.Add(Me.lblCoords)
        Me.Controls.Add(Me.butCenterBottom)
        Me.Controls.Add(Me.butLeftBottom)
        Me.Controls.Add(Me.butRightBottom)
        Me.Controls.Add(Me.butRight)
        Me.Controls.Add(Me.butRightTop)
        Me.Controls.Add(Me.butLeft)
        Me.Controls.Add(Me.butCenterTop)
        Me.Controls.Add(Me.butLeftTop)
        Me.Controls.Add(Me.panLeft)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Name = "PasswordControl"
        Me.Size = New System.Drawing.Size(312, 320)
        Me.panProperties.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
