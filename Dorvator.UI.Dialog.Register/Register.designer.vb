<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Register
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbTrial As System.Windows.Forms.GroupBox
    Friend WithEvents lblTrialText As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents butRegister As System.Windows.Forms.Button
    Friend WithEvents txtLicenseKey As System.Windows.Forms.TextBox
    Friend WithEvents lblLicenseKey As System.Windows.Forms.Label
    Friend WithEvents butBuyNow As System.Windows.Forms.Button
    Friend WithEvents butContinueTrial As System.Windows.Forms.Button
    Friend WithEvents pbButtonRow As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitlePadding As System.Windows.Forms.Label
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Register))
        Me.gbTrial = New System.Windows.Forms.GroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.butRegister = New System.Windows.Forms.Button
        Me.txtLicenseKey = New System.Windows.Forms.TextBox
        Me.lblLicenseKey = New System.Windows.Forms.Label
        Me.lblTrialText = New System.Windows.Forms.Label
        Me.butBuyNow = New System.Windows.Forms.Button
        Me.butContinueTrial = New System.Windows.Forms.Button
        Me.pbButtonRow = New System.Windows.Forms.PictureBox
        Me.lblTitlePadding = New System.Windows.Forms.Label
        Me.pbLeft = New System.Windows.Forms.PictureBox
        Me.panTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.gbTrial.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.panTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbTrial
        '
        Me.gbTrial.AccessibleDescription = resources.GetString("gbTrial.AccessibleDescription")
        Me.gbTrial.AccessibleName = resources.GetString("gbTrial.AccessibleName")
        Me.gbTrial.Anchor = CType(resources.GetObject("gbTrial.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbTrial.BackColor = System.Drawing.Color.Transparent
        Me.gbTrial.BackgroundImage = CType(resources.GetObject("gbTrial.BackgroundImage"), System.Drawing.Image)
        Me.gbTrial.Controls.Add(Me.GroupBox1)
        Me.gbTrial.Controls.Add(Me.lblTrialText)
        Me.gbTrial.Dock = CType(resources.GetObject("gbTrial.Dock"), System.Windows.Forms.DockStyle)
        Me.gbTrial.Enabled = CType(resources.GetObject("gbTrial.Enabled"), Boolean)
        Me.gbTrial.Font = CType(resources.GetObject("gbTrial.Font"), System.Drawing.Font)
        Me.gbTrial.ImeMode = CType(resources.GetObject("gbTrial.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbTrial.Location = CType(resources.GetObject("gbTrial.Location"), System.Drawing.Point)
        Me.gbTrial.Name = "gbTrial"
        Me.gbTrial.RightToLeft = CType(resources.GetObject("gbTrial.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbTrial.Size = CType(resources.GetObject("gbTrial.Size"), System.Drawing.Size)
        Me.gbTrial.TabIndex = CType(resources.GetObject("gbTrial.TabIndex"), Integer)
        Me.gbTrial.TabStop = False
        Me.gbTrial.Text = resources.GetString("gbTrial.Text")
        Me.gbTrial.Visible = CType(resources.GetObject("gbTrial.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.butRegister)
        Me.GroupBox1.Controls.Add(Me.txtLicenseKey)
        Me.GroupBox1.Controls.Add(Me.lblLicenseKey)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'butRegister
        '
        Me.butRegister.AccessibleDescription = resources.GetString("butRegister.AccessibleDescription")
        Me.butRegister.AccessibleName = resources.GetString("butRegister.AccessibleName")
        Me.butRegister.Anchor = CType(resources.GetObject("butRegister.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butRegister.BackgroundImage = CType(resources.GetObject("butRegister.BackgroundImage"), System.Drawing.Image)
        Me.butRegister.Dock = CType(resources.GetObject("butRegister.Dock"), System.Windows.Forms.DockStyle)
        Me.butRegister.Enabled = CType(resources.GetObject("butRegister.Enabled"), Boolean)
        Me.butRegister.FlatStyle = CType(resources.GetObject("butRegister.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butRegister.Font = CType(resources.GetObject("butRegister.Font"), System.Drawing.Font)
        Me.butRegister.ForeColor = System.Drawing.Color.White
        Me.butRegister.Image = CType(resources.GetObject("butRegister.Image"), System.Drawing.Image)
        Me.butRegister.ImageAlign = CType(resources.GetObject("butRegister.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butRegister.ImageIndex = CType(resources.GetObject("butRegister.ImageIndex"), Integer)
        Me.butRegister.ImeMode = CType(resources.GetObject("butRegister.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butRegister.Location = CType(resources.GetObject("butRegister.Location"), System.Drawing.Point)
        Me.butRegister.Name = "butRegister"
        Me.butRegister.RightToLeft = CType(resources.GetObject("butRegister.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butRegister.Size = CType(resources.GetObject("butRegister.Size"), System.Drawing.Size)
        Me.butRegister.TabIndex = CType(resources.GetObject("butRegister.TabIndex"), Integer)
        Me.butRegister.Text = resources.GetString("butRegister.Text")
        Me.butRegister.TextAlign = CType(resources.GetObject("butRegister.TextAlign"), System.Drawing.ContentAlignment)
        Me.butRegister.Visible = CType(resources.GetObject("butRegister.Visible"), Boolean)
        '
        'txtLicenseKey
        '
        Me.txtLicenseKey.AccessibleDescription = resources.GetString("txtLicenseKey.AccessibleDescription")
        Me.txtLicenseKey.AccessibleName = resources.GetString("txtLicenseKey.AccessibleName")
        Me.txtLicenseKey.Anchor = CType(resources.GetObject("txtLicenseKey.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtLicenseKey.AutoSize = CType(resources.GetObject("txtLicenseKey.AutoSize"), Boolean)
        Me.txtLicenseKey.BackColor = System.Drawing.Color.White
        Me.txtLicenseKey.BackgroundImage = CType(resources.GetObject("txtLicenseKey.BackgroundImage"), System.Drawing.Image)
        Me.txtLicenseKey.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLicenseKey.Dock = CType(resources.GetObject("txtLicenseKey.Dock"), System.Windows.Forms.DockStyle)
        Me.txtLicenseKey.Enabled = CType(resources.GetObject("txtLicenseKey.Enabled"), Boolean)
        Me.txtLicenseKey.Font = CType(resources.GetObject("txtLicenseKey.Font"), System.Drawing.Font)
        Me.txtLicenseKey.ForeColor = System.Drawing.Color.Black
        Me.txtLicenseKey.ImeMode = CType(resources.GetObject("txtLicenseKey.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtLicenseKey.Location = CType(resources.GetObject("txtLicenseKey.Location"), System.Drawing.Point)
        Me.txtLicenseKey.MaxLength = CType(resources.GetObject("txtLicenseKey.MaxLength"), Integer)
        Me.txtLicenseKey.Multiline = CType(resources.GetObject("txtLicenseKey.Multiline"), Boolean)
        Me.txtLicenseKey.Name = "txtLicenseKey"
        Me.txtLicenseKey.PasswordChar = CType(resources.GetObject("txtLicenseKey.PasswordChar"), Char)
        Me.txtLicenseKey.RightToLeft = CType(resources.GetObject("txtLicenseKey.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtLicenseKey.ScrollBars = CType(resources.GetObject("txtLicenseKey.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtLicenseKey.Size = CType(resources.GetObject("txtLicenseKey.Size"), System.Drawing.Size)
        Me.txtLicenseKey.TabIndex = CType(resources.GetObject("txtLicenseKey.TabIndex"), Integer)
        Me.txtLicenseKey.Text = resources.GetString("txtLicenseKey.Text")
        Me.txtLicenseKey.TextAlign = CType(resources.GetObject("txtLicenseKey.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtLicenseKey.Visible = CType(resources.GetObject("txtLicenseKey.Visible"), Boolean)
        Me.txtLicenseKey.WordWrap = CType(resources.GetObject("txtLicenseKey.WordWrap"), Boolean)
        '
        'lblLicenseKey
        '
        Me.lblLicenseKey.AccessibleDescription = resources.GetString("lblLicenseKey.AccessibleDescription")
        Me.lblLicenseKey.AccessibleName = resources.GetString("lblLicenseKey.AccessibleName")
        Me.lblLicenseKey.Anchor = CType(resources.GetObject("lblLicenseKey.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblLicenseKey.AutoSize = CType(resources.GetObject("lblLicenseKey.AutoSize"), Boolean)
        Me.lblLicenseKey.Dock = CType(resources.GetObject("lblLicenseKey.Dock"), System.Windows.Forms.DockStyle)
        Me.lblLicenseKey.Enabled = CType(resources.GetObject("lblLicenseKey.Enabled"), Boolean)
        Me.lblLicenseKey.Font = CType(resources.GetObject("lblLicenseKey.Font"), System.Drawing.Font)
        Me.lblLicenseKey.Image = CType(resources.GetObject("lblLicenseKey.Image"), System.Drawing.Image)
        Me.lblLicenseKey.ImageAlign = CType(resources.GetObject("lblLicenseKey.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblLicenseKey.ImageIndex = CType(resources.GetObject("lblLicenseKey.ImageIndex"), Integer)
        Me.lblLicenseKey.ImeMode = CType(resources.GetObject("lblLicenseKey.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblLicenseKey.Location = CType(resources.GetObject("lblLicenseKey.Location"), System.Drawing.Point)
        Me.lblLicenseKey.Name = "lblLicenseKey"
        Me.lblLicenseKey.RightToLeft = CType(resources.GetObject("lblLicenseKey.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblLicenseKey.Size = CType(resources.GetObject("lblLicenseKey.Size"), System.Drawing.Size)
        Me.lblLicenseKey.TabIndex = CType(resources.GetObject("lblLicenseKey.TabIndex"), Integer)
        Me.lblLicenseKey.Text = resources.GetString("lblLicenseKey.Text")
        Me.lblLicenseKey.TextAlign = CType(resources.GetObject("lblLicenseKey.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblLicenseKey.Visible = CType(resources.GetObject("lblLicenseKey.Visible"), Boolean)
        '
        'lblTrialText
        '
        Me.lblTrialText.AccessibleDescription = resources.GetString("lblTrialText.AccessibleDescription")
        Me.lblTrialText.AccessibleName = resources.GetString("lblTrialText.AccessibleName")
        Me.lblTrialText.Anchor = CType(resources.GetObject("lblTrialText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblTrialText.AutoSize = CType(resources.GetObject("lblTrialText.AutoSize"), Boolean)
        Me.lblTrialText.Dock = CType(resources.GetObject("lblTrialText.Dock"), System.Windows.Forms.DockStyle)
        Me.lblTrialText.Enabled = CType(resources.GetObject("lblTrialText.Enabled"), Boolean)
        Me.lblTrialText.Font = CType(resources.GetObject("lblTrialText.Font"), System.Drawing.Font)
        Me.lblTrialText.Image = CType(resources.GetObject("lblTrialText.Image"), System.Drawing.Image)
        Me.lblTrialText.ImageAlign = CType(resources.GetObject("lblTrialText.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblTrialText.ImageIndex = CType(resources.GetObject("lblTrialText.ImageIndex"), Integer)
        Me.lblTrialText.ImeMode = CType(resources.GetObject("lblTrialText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblTrialText.Location = CType(resources.GetObject("lblTrialText.Location"), System.Drawing.Point)
        Me.lblTrialText.Name = "lblTrialText"
        Me.lblTrialText.RightToLeft = CType(resources.GetObject("lblTrialText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblTrialText.Size = CType(resources.GetObject("lblTrialText.Size"), System.Drawing.Size)
        Me.lblTrialText.TabIndex = CType(resources.GetObject("lblTrialText.TabIndex"), Integer)
        Me.lblTrialText.Text = resources.GetString("lblTrialText.Text")
        Me.lblTrialText.TextAlign = CType(resources.GetObject("lblTrialText.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblTrialText.Visible = CType(resources.GetObject("lblTrialText.Visible"), Boolean)
        '
        'butBuyNow
        '
        Me.butBuyNow.AccessibleDescription = resources.GetString("butBuyNow.AccessibleDescription")
        Me.butBuyNow.AccessibleName = resources.GetString("butBuyNow.AccessibleName")
        Me.butBuyNow.Anchor = CType(resources.GetObject("butBuyNow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butBuyNow.BackgroundImage = CType(resources.GetObject("butBuyNow.BackgroundImage"), System.Drawing.Image)
        Me.butBuyNow.Dock = CType(resources.GetObject("butBuyNow.Dock"), System.Windows.Forms.DockStyle)
        Me.butBuyNow.Enabled = CType(resources.GetObject("butBuyNow.Enabled"), Boolean)
        Me.butBuyNow.FlatStyle = CType(resources.GetObject("butBuyNow.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butBuyNow.Font = CType(resources.GetObject("butBuyNow.Font"), System.Drawing.Font)
        Me.butBuyNow.ForeColor = System.Drawing.Color.Green
        Me.butBuyNow.Image = CType(resources.GetObject("butBuyNow.Image"), System.Drawing.Image)
        Me.butBuyNow.ImageAlign = CType(resources.GetObject("butBuyNow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butBuyNow.ImageIndex = CType(resources.GetObject("butBuyNow.ImageIndex"), Integer)
        Me.butBuyNow.ImeMode = CType(resources.GetObject("butBuyNow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butBuyNow.Location = CType(resources.GetObject("butBuyNow.Location"), System.Drawing.Point)
        Me.butBuyNow.Name = "butBuyNow"
        Me.butBuyNow.RightToLeft = CType(resources.GetObject("butBuyNow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butBuyNow.Size = CType(resources.GetObject("butBuyNow.Size"), System.Drawing.Size)
        Me.butBuyNow.TabIndex = CType(resources.GetObject("butBuyNow.TabIndex"), Integer)
        Me.butBuyNow.Text = resources.GetString("butBuyNow.Text")
        Me.butBuyNow.TextAlign = CType(resources.GetObject("butBuyNow.TextAlign"), System.Drawing.ContentAlignment)
        Me.butBuyNow.Visible = CType(resources.GetObject("butBuyNow.Visible"), Boolean)
        '
        'butContinueTrial
        '
        Me.butContinueTrial.AccessibleDescription = resources.GetString("butContinueTrial.AccessibleDescription")
        Me.butContinueTrial.AccessibleName = resources.GetString("butContinueTrial.AccessibleName")
        Me.butContinueTrial.Anchor = CType(resources.GetObject("butContinueTrial.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butContinueTrial.BackgroundImage = CType(resources.GetObject("butContinueTrial.BackgroundImage"), System.Drawing.Image)
        Me.butContinueTrial.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.butContinueTrial.Dock = CType(resources.GetObject("butContinueTrial.Dock"), System.Windows.Forms.DockStyle)
        Me.butContinueTrial.Enabled = CType(resources.GetObject("butContinueTrial.Enabled"), Boolean)
        Me.butContinueTrial.FlatStyle = CType(resources.GetObject("butContinueTrial.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butContinueTrial.Font = CType(resources.GetObject("butContinueTrial.Font"), System.Drawing.Font)
        Me.butContinueTrial.Image = CType(resources.GetObject("butContinueTrial.Image"), System.Drawing.Image)
        Me.butContinueTrial.ImageAlign = CType(resources.GetObject("butContinueTrial.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butContinueTrial.ImageIndex = CType(resources.GetObject("butContinueTrial.ImageIndex"), Integer)
        Me.butContinueTrial.ImeMode = CType(resources.GetObject("butContinueTrial.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butContinueTrial.Location = CType(resources.GetObject("butContinueTrial.Location"), System.Drawing.Point)
        Me.butContinueTrial.Name = "butContinueTrial"
        Me.butContinueTrial.RightToLeft = CType(resources.GetObject("butContinueTrial.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butContinueTrial.Size = CType(resources.GetObject("butContinueTrial.Size"), System.Drawing.Size)
        Me.butContinueTrial.TabIndex = CType(resources.GetObject("butContinueTrial.TabIndex"), Integer)
        Me.butContinueTrial.Text = resources.GetString("butContinueTrial.Text")
        Me.butContinueTrial.TextAlign = CType(resources.GetObject("butContinueTrial.TextAlign"), System.Drawing.ContentAlignment)
        Me.butContinueTrial.Visible = CType(resources.GetObject("butContinueTrial.Visible"), Boolean)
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
        'Register
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.butContinueTrial
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.lblTitlePadding)
        Me.Controls.Add(Me.pbLeft)
        Me.Controls.Add(Me.panTitle)
        Me.Controls.Add(Me.butBuyNow)
        Me.Controls.Add(Me.butContinueTrial)
        Me.Controls.Add(Me.gbTrial)
        Me.Controls.Add(Me.pbButtonRow)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Register"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.gbTrial.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.panTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
