Partial Class DynamicPassword
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents txtServerAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblServerAddress As System.Windows.Forms.Label
    Friend WithEvents lblTitlePadding As System.Windows.Forms.Label
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents gbConfiguration As System.Windows.Forms.GroupBox
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents lblKey As System.Windows.Forms.Label
    Friend WithEvents pbButtonRow As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(DynamicPassword))
        Me.butOk = New System.Windows.Forms.Button
        Me.butCancel = New System.Windows.Forms.Button
        Me.txtServerAddress = New System.Windows.Forms.TextBox
        Me.lblServerAddress = New System.Windows.Forms.Label
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.lblPort = New System.Windows.Forms.Label
        Me.txtKey = New System.Windows.Forms.TextBox
        Me.lblKey = New System.Windows.Forms.Label
        Me.lblTitlePadding = New System.Windows.Forms.Label
        Me.pbLeft = New System.Windows.Forms.PictureBox
        Me.panTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.gbConfiguration = New System.Windows.Forms.GroupBox
        Me.pbButtonRow = New System.Windows.Forms.PictureBox
        Me.panTitle.SuspendLayout()
        Me.gbConfiguration.SuspendLayout()
        Me.SuspendLayout()
        '
        'butOk
        '
        Me.butOk.AccessibleDescription = resources.GetString("butOk.AccessibleDescription")
        Me.butOk.AccessibleName = resources.GetString("butOk.AccessibleName")
        Me.butOk.Anchor = CType(resources.GetObject("butOk.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butOk.BackgroundImage = CType(resources.GetObject("butOk.BackgroundImage"), System.Drawing.Image)
        Me.butOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.butOk.Dock = CType(resources.GetObject("butOk.Dock"), System.Windows.Forms.DockStyle)
        Me.butOk.Enabled = CType(resources.GetObject("butOk.Enabled"), Boolean)
        Me.butOk.FlatStyle = CType(resources.GetObject("butOk.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butOk.Font = CType(resources.GetObject("butOk.Font"), System.Drawing.Font)
        Me.butOk.Image = CType(resources.GetObject("butOk.Image"), System.Drawing.Image)
        Me.butOk.ImageAlign = CType(resources.GetObject("butOk.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butOk.ImageIndex = CType(resources.GetObject("butOk.ImageIndex"), Integer)
        Me.butOk.ImeMode = CType(resources.GetObject("butOk.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butOk.Location = CType(resources.GetObject("butOk.Location"), System.Drawing.Point)
        Me.butOk.Name = "butOk"
        Me.butOk.RightToLeft = CType(resources.GetObject("butOk.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butOk.Size = CType(resources.GetObject("butOk.Size"), System.Drawing.Size)
        Me.butOk.TabIndex = CType(resources.GetObject("butOk.TabIndex"), Integer)
        Me.butOk.Text = resources.GetString("butOk.Text")
        Me.butOk.TextAlign = CType(resources.GetObject("butOk.TextAlign"), System.Drawing.ContentAlignment)
        Me.butOk.Visible = CType(resources.GetObject("butOk.Visible"), Boolean)
        '
        'butCancel
        '
        Me.butCancel.AccessibleDescription = resources.GetString("butCancel.AccessibleDescription")
        Me.butCancel.AccessibleName = resources.GetString("butCancel.AccessibleName")
        Me.butCancel.Anchor = CType(resources.GetObject("butCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butCancel.BackgroundImage = CType(resources.GetObject("butCancel.BackgroundImage"), System.Drawing.Image)
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.Dock = CType(resources.GetObject("butCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.butCancel.Enabled = CType(resources.GetObject("butCancel.Enabled"), Boolean)
        Me.butCancel.FlatStyle = CType(resources.GetObject("butCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butCancel.Font = CType(resources.GetObject("butCancel.Font"), System.Drawing.Font)
        Me.butCancel.Image = CType(resources.GetObject("butCancel.Image"), System.Drawing.Image)
        Me.butCancel.ImageAlign = CType(resources.GetObject("butCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butCancel.ImageIndex = CType(resources.GetObject("butCancel.ImageIndex"), Integer)
        Me.butCancel.ImeMode = CType(resources.GetObject("butCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butCancel.Location = CType(resources.GetObject("butCancel.Location"), System.Drawing.Point)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.RightToLeft = CType(resources.GetObject("butCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butCancel.Size = CType(resources.GetObject("butCancel.Size"), System.Drawing.Size)
        Me.butCancel.TabIndex = CType(resources.GetObject("butCancel.TabIndex"), Integer)
        Me.butCancel.Text = resources.GetString("butCancel.Text")
        Me.butCancel.TextAlign = CType(resources.GetObject("butCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.butCancel.Visible = CType(resources.GetObject("butCancel.Visible"), Boolean)
        '
        'txtServerAddress
        '
        Me.txtServerAddress.AccessibleDescription = resources.GetString("txtServerAddress.AccessibleDescription")
        Me.txtServerAddress.AccessibleName = resources.GetString("txtServerAddress.AccessibleName")
        Me.txtServerAddress.Anchor = CType(resources.GetObject("txtServerAddress.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtServerAddress.AutoSize = CType(resources.GetObject("txtServerAddress.AutoSize"), Boolean)
        Me.txtServerAddress.BackColor = System.Drawing.Color.White
        Me.txtServerAddress.BackgroundImage = CType(resources.GetObject("txtServerAddress.BackgroundImage"), System.Drawing.Image)
        Me.txtServerAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtServerAddress.Dock = CType(resources.GetObject("txtServerAddress.Dock"), System.Windows.Forms.DockStyle)
        Me.txtServerAddress.Enabled = CType(resources.GetObject("txtServerAddress.Enabled"), Boolean)
        Me.txtServerAddress.Font = CType(resources.GetObject("txtServerAddress.Font"), System.Drawing.Font)
        Me.txtServerAddress.ImeMode = CType(resources.GetObject("txtServerAddress.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtServerAddress.Location = CType(resources.GetObject("txtServerAddress.Location"), System.Drawing.Point)
        Me.txtServerAddress.MaxLength = CType(resources.GetObject("txtServerAddress.MaxLength"), Integer)
        Me.txtServerAddress.Multiline = CType(resources.GetObject("txtServerAddress.Multiline"), Boolean)
        Me.txtServerAddress.Name = "txtServerAddress"
        Me.txtServerAddress.PasswordChar = CType(resources.GetObject("txtServerAddress.PasswordChar"), Char)
        Me.txtServerAddress.RightToLeft = CType(resources.GetObject("txtServerAddress.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtServerAddress.ScrollBars = CType(resources.GetObject("txtServerAddress.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtServerAddress.Size = CType(resources.GetObject("txtServerAddress.Size"), System.Drawing.Size)
        Me.txtServerAddress.TabIndex = CType(resources.GetObject("txtServerAddress.TabIndex"), Integer)
        Me.txtServerAddress.Text = resources.GetString("txtServerAddress.Text")
        Me.txtServerAddress.TextAlign = CType(resources.GetObject("txtServerAddress.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtServerAddress.Visible = CType(resources.GetObject("txtServerAddress.Visible"), Boolean)
        Me.txtServerAddress.WordWrap = CType(resources.GetObject("txtServerAddress.WordWrap"), Boolean)
        '
        'lblServerAddress
        '
        Me.lblServerAddress.AccessibleDescription = resources.GetString("lblServerAddress.AccessibleDescription")
        Me.lblServerAddress.AccessibleName = resources.GetString("lblServerAddress.AccessibleName")
        Me.lblServerAddress.Anchor = CType(resources.GetObject("lblServerAddress.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblServerAddress.AutoSize = CType(resources.GetObject("lblServerAddress.AutoSize"), Boolean)
        Me.lblServerAddress.Dock = CType(resources.GetObject("lblServerAddress.Dock"), System.Windows.Forms.DockStyle)
        Me.lblServerAddress.Enabled = CType(resources.GetObject("lblServerAddress.Enabled"), Boolean)
        Me.lblServerAddress.Font = CType(resources.GetObject("lblServerAddress.Font"), System.Drawing.Font)
        Me.lblServerAddress.Image = CType(resources.GetObject("lblServerAddress.Image"), System.Drawing.Image)
        Me.lblServerAddress.ImageAlign = CType(resources.GetObject("lblServerAddress.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblServerAddress.ImageIndex = CType(resources.GetObject("lblServerAddress.ImageIndex"), Integer)
        Me.lblServerAddress.ImeMode = CType(resources.GetObject("lblServerAddress.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblServerAddress.Location = CType(resources.GetObject("lblServerAddress.Location"), System.Drawing.Point)
        Me.lblServerAddress.Name = "lblServerAddress"
        Me.lblServerAddress.RightToLeft = CType(resources.GetObject("lblServerAddress.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblServerAddress.Size = CType(resources.GetObject("lblServerAddress.Size"), System.Drawing.Size)
        Me.lblServerAddress.TabIndex = CType(resources.GetObject("lblServerAddress.TabIndex"), Integer)
        Me.lblServerAddress.Text = resources.GetString("lblServerAddress.Text")
        Me.lblServerAddress.TextAlign = CType(resources.GetObject("lblServerAddress.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblServerAddress.Visible = CType(resources.GetObject("lblServerAddress.Visible"), Boolean)
        '
        'txtPort
        '
        Me.txtPort.AccessibleDescription = resources.GetString("txtPort.AccessibleDescription")
        Me.txtPort.AccessibleName = resources.GetString("txtPort.AccessibleName")
        Me.txtPort.Anchor = CType(resources.GetObject("txtPort.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtPort.AutoSize = CType(resources.GetObject("txtPort.AutoSize"), Boolean)
        Me.txtPort.BackColor = System.Drawing.Color.White
        Me.txtPort.BackgroundImage = CType(resources.GetObject("txtPort.BackgroundImage"), System.Drawing.Image)
        Me.txtPort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPort.Dock = CType(resources.GetObject("txtPort.Dock"), System.Windows.Forms.DockStyle)
        Me.txtPort.Enabled = CType(resources.GetObject("txtPort.Enabled"), Boolean)
        Me.txtPort.Font = CType(resources.GetObject("txtPort.Font"), System.Drawing.Font)
        Me.txtPort.ImeMode = CType(resources.GetObject("txtPort.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtPort.Location = CType(resources.GetObject("txtPort.Location"), System.Drawing.Point)
        Me.txtPort.MaxLength = CType(resources.GetObject("txtPort.MaxLength"), Integer)
        Me.txtPort.Multiline = CType(resources.GetObject("txtPort.Multiline"), Boolean)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.PasswordChar = CType(resources.GetObject("txtPort.PasswordChar"), Char)
        Me.txtPort.RightToLeft = CType(resources.GetObject("txtPort.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtPort.ScrollBars = CType(resources.GetObject("txtPort.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtPort.Size = CType(resources.GetObject("txtPort.Size"), System.Drawing.Size)
        Me.txtPort.TabIndex = CType(resources.GetObject("txtPort.TabIndex"), Integer)
        Me.txtPort.Text = resources.GetString("txtPort.Text")
        Me.txtPort.TextAlign = CType(resources.GetObject("txtPort.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtPort.Visible = CType(resources.GetObject("txtPort.Visible"), Boolean)
        Me.txtPort.WordWrap = CType(resources.GetObject("txtPort.WordWrap"), Boolean)
        '
        'lblPort
        '
        Me.lblPort.AccessibleDescription = resources.GetString("lblPort.AccessibleDescription")
        Me.lblPort.AccessibleName = resources.GetString("lblPort.AccessibleName")
        Me.lblPort.Anchor = CType(resources.GetObject("lblPort.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblPort.AutoSize = CType(resources.GetObject("lblPort.AutoSize"), Boolean)
        Me.lblPort.Dock = CType(resources.GetObject("lblPort.Dock"), System.Windows.Forms.DockStyle)
        Me.lblPort.Enabled = CType(resources.GetObject("lblPort.Enabled"), Boolean)
        Me.lblPort.Font = CType(resources.GetObject("lblPort.Font"), System.Drawing.Font)
        Me.lblPort.Image = CType(resources.GetObject("lblPort.Image"), System.Drawing.Image)
        Me.lblPort.ImageAlign = CType(resources.GetObject("lblPort.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblPort.ImageIndex = CType(resources.GetObject("lblPort.ImageIndex"), Integer)
        Me.lblPort.ImeMode = CType(resources.GetObject("lblPort.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblPort.Location = CType(resources.GetObject("lblPort.Location"), System.Drawing.Point)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.RightToLeft = CType(resources.GetObject("lblPort.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblPort.Size = CType(resources.GetObject("lblPort.Size"), System.Drawing.Size)
        Me.lblPort.TabIndex = CType(resources.GetObject("lblPort.TabIndex"), Integer)
        Me.lblPort.Text = resources.GetString("lblPort.Text")
        Me.lblPort.TextAlign = CType(resources.GetObject("lblPort.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblPort.Visible = CType(resources.GetObject("lblPort.Visible"), Boolean)
        '
        'txtKey
        '
        Me.txtKey.AccessibleDescription = resources.GetString("txtKey.AccessibleDescription")
        Me.txtKey.AccessibleName = resources.GetString("txtKey.AccessibleName")
        Me.txtKey.Anchor = CType(resources.GetObject("txtKey.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtKey.AutoSize = CType(resources.GetObject("txtKey.AutoSize"), Boolean)
        Me.txtKey.BackColor = System.Drawing.Color.White
        Me.txtKey.BackgroundImage = CType(resources.GetObject("txtKey.BackgroundImage"), System.Drawing.Image)
        Me.txtKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtKey.Dock = CType(resources.GetObject("txtKey.Dock"), System.Windows.Forms.DockStyle)
        Me.txtKey.Enabled = CType(resources.GetObject("txtKey.Enabled"), Boolean)
        Me.txtKey.Font = CType(resources.GetObject("txtKey.Font"), System.Drawing.Font)
        Me.txtKey.ImeMode = CType(resources.GetObject("txtKey.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtKey.Location = CType(resources.GetObject("txtKey.Location"), System.Drawing.Point)
        Me.txtKey.MaxLength = CType(resources.GetObject("txtKey.MaxLength"), Integer)
        Me.txtKey.Multiline = CType(resources.GetObject("txtKey.Multiline"), Boolean)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.PasswordChar = CType(resources.GetObject("txtKey.PasswordChar"), Char)
        Me.txtKey.RightToLeft = CType(resources.GetObject("txtKey.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtKey.ScrollBars = CType(resources.GetObject("txtKey.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtKey.Size = CType(resources.GetObject("txtKey.Size"), System.Drawing.Size)
        Me.txtKey.TabIndex = CType(resources.GetObject("txtKey.TabIndex"), Integer)
        Me.txtKey.Text = resources.GetString("txtKey.Text")
        Me.txtKey.TextAlign = CType(resources.GetObject("txtKey.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtKey.Visible = CType(resources.GetObject("txtKey.Visible"), Boolean)
        Me.txtKey.WordWrap = CType(resources.GetObject("txtKey.WordWrap"), Boolean)
        '
        'lblKey
        '
        Me.lblKey.AccessibleDescription = resources.GetString("lblKey.AccessibleDescription")
        Me.lblKey.AccessibleName = resources.GetString("lblKey.AccessibleName")
        Me.lblKey.Anchor = CType(resources.GetObject("lblKey.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblKey.AutoSize = CType(resources.GetObject("lblKey.AutoSize"), Boolean)
        Me.lblKey.Dock = CType(resources.GetObject("lblKey.Dock"), System.Windows.Forms.DockStyle)
        Me.lblKey.Enabled = CType(resources.GetObject("lblKey.Enabled"), Boolean)
        Me.lblKey.Font = CType(resources.GetObject("lblKey.Font"), System.Drawing.Font)
        Me.lblKey.Image = CType(resources.GetObject("lblKey.Image"), System.Drawing.Image)
        Me.lblKey.ImageAlign = CType(resources.GetObject("lblKey.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblKey.ImageIndex = CType(resources.GetObject("lblKey.ImageIndex"), Integer)
        Me.lblKey.ImeMode = CType(resources.GetObject("lblKey.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblKey.Location = CType(resources.GetObject("lblKey.Location"), System.Drawing.Point)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.RightToLeft = CType(resources.GetObject("lblKey.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblKey.Size = CType(resources.GetObject("lblKey.Size"), System.Drawing.Size)
        Me.lblKey.TabIndex = CType(resources.GetObject("lblKey.TabIndex"), Integer)
        Me.lblKey.Text = resources.GetString("lblKey.Text")
        Me.lblKey.TextAlign = CType(resources.GetObject("lblKey.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblKey.Visible = CType(resources.GetObject("lblKey.Visible"), Boolean)
        '
        'lblTitlePadding
        '
        Me.lblTitlePadding.AccessibleDescription = resources.GetString("lblTitlePadding.AccessibleDescription")
        Me.lblTitlePadding.AccessibleName = resources.GetString("lblTitlePadding.AccessibleName")
        Me.lblTitlePadding.Anchor = CType(resources.GetObject("lblTitlePadding.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTitlePadding.AutoSize = CType(resources.GetObject("lblTitlePadding.AutoSize"), Boolean)
        Me.lblTitlePadding.BackColor = System.Drawing.Color.White
        Me.lblTitlePadding.Dock = CType(resources.GetObject("lblTitlePadding.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTitlePadding.Enabled = CType(resources.GetObject("lblTitlePadding.Enabled"), Boolean)
        Me.lblTitlePadding.Font = CType(resources.GetObject("lblTitlePadding.Font"), System.Drawing.Font)
        Me.lblTitlePadding.Image = CType(resources.GetObject("lblTitlePadding.Image"), System.Drawing.Image)
        Me.lblTitlePadding.ImageAlign = CType(resources.GetObject("lblTitlePadding.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTitlePadding.ImageIndex = CType(resources.GetObject("lblTitlePadding.ImageIndex"), Integer)
        Me.lblTitlePadding.ImeMode = CType(resources.GetObject("lblTitlePadding.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTitlePadding.Location = CType(resources.GetObject("lblTitlePadding.Location"), System.Drawing.Point)
        Me.lblTitlePadding.Name = "lblTitlePadding"
        Me.lblTitlePadding.RightToLeft = CType(resources.GetObject("lblTitlePadding.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTitlePadding.Size = CType(resources.GetObject("lblTitlePadding.Size"), System.Drawing.Size)
        Me.lblTitlePadding.TabIndex = CType(resources.GetObject("lblTitlePadding.TabIndex"), Integer)
        Me.lblTitlePadding.Text = resources.GetString("lblTitlePadding.Text")
        Me.lblTitlePadding.TextAlign = CType(resources.GetObject("lblTitlePadding.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTitlePadding.Visible = CType(resources.GetObject("lblTitlePadding.Visible"), Boolean)
        '
        'pbLeft
        '
        Me.pbLeft.AccessibleDescription = resources.GetString("pbLeft.AccessibleDescription")
        Me.pbLeft.AccessibleName = resources.GetString("pbLeft.AccessibleName")
        Me.pbLeft.Anchor = CType(resources.GetObject("pbLeft.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbLeft.BackgroundImage = CType(resources.GetObject("pbLeft.BackgroundImage"), System.Drawing.Image)
        Me.pbLeft.Dock = CType(resources.GetObject("pbLeft.Dock"), System.Windows.Forms.DockStyle)
        Me.pbLeft.Enabled = CType(resources.GetObject("pbLeft.Enabled"), Boolean)
        Me.pbLeft.Font = CType(resources.GetObject("pbLeft.Font"), System.Drawing.Font)
        Me.pbLeft.Image = CType(resources.GetObject("pbLeft.Image"), System.Drawing.Image)
        Me.pbLeft.ImeMode = CType(resources.GetObject("pbLeft.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbLeft.Location = CType(resources.GetObject("pbLeft.Location"), System.Drawing.Point)
        Me.pbLeft.Name = "pbLeft"
        Me.pbLeft.RightToLeft = CType(resources.GetObject("pbLeft.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbLeft.Size = CType(resources.GetObject("pbLeft.Size"), System.Drawing.Size)
        Me.pbLeft.SizeMode = CType(resources.GetObject("pbLeft.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbLeft.TabIndex = CType(resources.GetObject("pbLeft.TabIndex"), Integer)
        Me.pbLeft.TabStop = False
        Me.pbLeft.Text = resources.GetString("pbLeft.Text")
        Me.pbLeft.Visible = CType(resources.GetObject("pbLeft.Visible"), Boolean)
        '
        'panTitle
        '
        Me.panTitle.AccessibleDescription = resources.GetString("panTitle.AccessibleDescription")
        Me.panTitle.AccessibleName = resources.GetString("panTitle.AccessibleName")
        Me.panTitle.Anchor = CType(resources.GetObject("panTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panTitle.AutoScroll = CType(resources.GetObject("panTitle.AutoScroll"), Boolean)
        Me.panTitle.AutoScrollMargin = CType(resources.GetObject("panTitle.AutoScrollMargin"), System.Drawing.Size)
        Me.panTitle.AutoScrollMinSize = CType(resources.GetObject("panTitle.AutoScrollMinSize"), System.Drawing.Size)
        Me.panTitle.BackgroundImage = CType(resources.GetObject("panTitle.BackgroundImage"), System.Drawing.Image)
        Me.panTitle.Controls.Add(Me.lblTitle)
        Me.panTitle.Dock = CType(resources.GetObject("panTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.panTitle.Enabled = CType(resources.GetObject("panTitle.Enabled"), Boolean)
        Me.panTitle.Font = CType(resources.GetObject("panTitle.Font"), System.Drawing.Font)
        Me.panTitle.ImeMode = CType(resources.GetObject("panTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panTitle.Location = CType(resources.GetObject("panTitle.Location"), System.Drawing.Point)
        Me.panTitle.Name = "panTitle"
        Me.panTitle.RightToLeft = CType(resources.GetObject("panTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panTitle.Size = CType(resources.GetObject("panTitle.Size"), System.Drawing.Size)
        Me.panTitle.TabIndex = CType(resources.GetObject("panTitle.TabIndex"), Integer)
        Me.panTitle.Text = resources.GetString("panTitle.Text")
        Me.panTitle.Visible = CType(resources.GetObject("panTitle.Visible"), Boolean)
        '
        'lblTitle
        '
        Me.lblTitle.AccessibleDescription = resources.GetString("lblTitle.AccessibleDescription")
        Me.lblTitle.AccessibleName = resources.GetString("lblTitle.AccessibleName")
        Me.lblTitle.Anchor = CType(resources.GetObject("lblTitle.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = CType(resources.GetObject("lblTitle.AutoSize"), Boolean)
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Dock = CType(resources.GetObject("lblTitle.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTitle.Enabled = CType(resources.GetObject("lblTitle.Enabled"), Boolean)
        Me.lblTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTitle.Font = CType(resources.GetObject("lblTitle.Font"), System.Drawing.Font)
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Image = CType(resources.GetObject("lblTitle.Image"), System.Drawing.Image)
        Me.lblTitle.ImageAlign = CType(resources.GetObject("lblTitle.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTitle.ImageIndex = CType(resources.GetObject("lblTitle.ImageIndex"), Integer)
        Me.lblTitle.ImeMode = CType(resources.GetObject("lblTitle.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTitle.Location = CType(resources.GetObject("lblTitle.Location"), System.Drawing.Point)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.RightToLeft = CType(resources.GetObject("lblTitle.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTitle.Size = CType(resources.GetObject("lblTitle.Size"), System.Drawing.Size)
        Me.lblTitle.TabIndex = CType(resources.GetObject("lblTitle.TabIndex"), Integer)
        Me.lblTitle.Text = resources.GetString("lblTitle.Text")
        Me.lblTitle.TextAlign = CType(resources.GetObject("lblTitle.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTitle.Visible = CType(resources.GetObject("lblTitle.Visible"), Boolean)
        '
        'gbConfiguration
        '
        Me.gbConfiguration.AccessibleDescription = resources.GetString("gbConfiguration.AccessibleDescription")
        Me.gbConfiguration.AccessibleName = resources.GetString("gbConfiguration.AccessibleName")
        Me.gbConfiguration.Anchor = CType(resources.GetObject("gbConfiguration.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbConfiguration.BackColor = System.Drawing.Color.Transparent
        Me.gbConfiguration.BackgroundImage = CType(resources.GetObject("gbConfiguration.BackgroundImage"), System.Drawing.Image)
        Me.gbConfiguration.Controls.Add(Me.txtKey)
        Me.gbConfiguration.Controls.Add(Me.txtPort)
        Me.gbConfiguration.Controls.Add(Me.lblServerAddress)
        Me.gbConfiguration.Controls.Add(Me.txtServerAddress)
        Me.gbConfiguration.Controls.Add(Me.lblKey)
        Me.gbConfiguration.Controls.Add(Me.lblPort)
        Me.gbConfiguration.Dock = CType(resources.GetObject("gbConfiguration.Dock"), System.Windows.Forms.DockStyle)
        Me.gbConfiguration.Enabled = CType(resources.GetObject("gbConfiguration.Enabled"), Boolean)
        Me.gbConfiguration.Font = CType(resources.GetObject("gbConfiguration.Font"), System.Drawing.Font)
        Me.gbConfiguration.ImeMode = CType(resources.GetObject("gbConfiguration.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbConfiguration.Location = CType(resources.GetObject("gbConfiguration.Location"), System.Drawing.Point)
        Me.gbConfiguration.Name = "gbConfiguration"
        Me.gbConfiguration.RightToLeft = CType(resources.GetObject("gbConfiguration.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbConfiguration.Size = CType(resources.GetObject("gbConfiguration.Size"), System.Drawing.Size)
        Me.gbConfiguration.TabIndex = CType(resources.GetObject("gbConfiguration.TabIndex"), Integer)
        Me.gbConfiguration.TabStop = False
        Me.gbConfiguration.Text = resources.GetString("gbConfiguration.Text")
        Me.gbConfiguration.Visible = CType(resources.GetObject("gbConfiguration.Visible"), Boolean)
        '
        'pbButtonRow
        '
        Me.pbButtonRow.AccessibleDescription = resources.GetString("pbButtonRow.AccessibleDescription")
        Me.pbButtonRow.AccessibleName = resources.GetString("pbButtonRow.AccessibleName")
        Me.pbButtonRow.Anchor = CType(resources.GetObject("pbButtonRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbButtonRow.BackColor = System.Drawing.SystemColors.Control
        Me.pbButtonRow.BackgroundImage = CType(resources.GetObject("pbButtonRow.BackgroundImage"), System.Drawing.Image)
        Me.pbButtonRow.Dock = CType(resources.GetObject("pbButtonRow.Dock"), System.Windows.Forms.DockStyle)
        Me.pbButtonRow.Enabled = CType(resources.GetObject("pbButtonRow.Enabled"), Boolean)
        Me.pbButtonRow.Font = CType(resources.GetObject("pbButtonRow.Font"), System.Drawing.Font)
        Me.pbButtonRow.Image = CType(resources.GetObject("pbButtonRow.Image"), System.Drawing.Image)
        Me.pbButtonRow.ImeMode = CType(resources.GetObject("pbButtonRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbButtonRow.Location = CType(resources.GetObject("pbButtonRow.Location"), System.Drawing.Point)
        Me.pbButtonRow.Name = "pbButtonRow"
        Me.pbButtonRow.RightToLeft = CType(resources.GetObject("pbButtonRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbButtonRow.Size = CType(resources.GetObject("pbButtonRow.Size"), System.Drawing.Size)
        Me.pbButtonRow.SizeMode = CType(resources.GetObject("pbButtonRow.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbButtonRow.TabIndex = CType(resources.GetObject("pbButtonRow.TabIndex"), Integer)
        Me.pbButtonRow.TabStop = False
        Me.pbButtonRow.Text = resources.GetString("pbButtonRow.Text")
        Me.pbButtonRow.Visible = CType(resources.GetObject("pbButtonRow.Visible"), Boolean)
        '
        'DynamicPassword
        '
        Me.AcceptButton = Me.butOk
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.butCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.gbConfiguration)
        Me.Controls.Add(Me.lblTitlePadding)
        Me.Controls.Add(Me.pbLeft)
        Me.Controls.Add(Me.panTitle)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.pbButtonRow)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "DynamicPassword"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.panTitle.ResumeLayout(False)
        Me.gbConfiguration.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
