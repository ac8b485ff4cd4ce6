Partial Class BackupReminderDialog
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
    Friend WithEvents lblTitlePadding As System.Windows.Forms.Label
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pbSelect As System.Windows.Forms.PictureBox
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents pbButtonRow As System.Windows.Forms.PictureBox
    Friend WithEvents panSelectTemplate As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblNameDesc As System.Windows.Forms.Label
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents lblAvailibleTemplates As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtNumberOfDays As System.Windows.Forms.TextBox
    Friend WithEvents lblNextReminder As System.Windows.Forms.Label
    Friend WithEvents txtNextReminderDate As System.Windows.Forms.TextBox
    Friend WithEvents lblNumberOfDays As System.Windows.Forms.Label
    Friend WithEvents butChangeDate As System.Windows.Forms.Button
    Friend WithEvents chkEnable As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(BackupReminderDialog))
        Me.lblTitlePadding = New System.Windows.Forms.Label
        Me.pbLeft = New System.Windows.Forms.PictureBox
        Me.panTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.pbSelect = New System.Windows.Forms.PictureBox
        Me.butOk = New System.Windows.Forms.Button
        Me.butCancel = New System.Windows.Forms.Button
        Me.pbButtonRow = New System.Windows.Forms.PictureBox
        Me.panSelectTemplate = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblNameDesc = New System.Windows.Forms.Label
        Me.lblHelp = New System.Windows.Forms.Label
        Me.lblAvailibleTemplates = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkEnable = New System.Windows.Forms.CheckBox
        Me.lblNextReminder = New System.Windows.Forms.Label
        Me.txtNextReminderDate = New System.Windows.Forms.TextBox
        Me.butChangeDate = New System.Windows.Forms.Button
        Me.lblNumberOfDays = New System.Windows.Forms.Label
        Me.txtNumberOfDays = New System.Windows.Forms.TextBox
        Me.panTitle.SuspendLayout()
        Me.panSelectTemplate.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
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
        'pbSelect
        '
        Me.pbSelect.AccessibleDescription = resources.GetString("pbSelect.AccessibleDescription")
        Me.pbSelect.AccessibleName = resources.GetString("pbSelect.AccessibleName")
        Me.pbSelect.Anchor = CType(resources.GetObject("pbSelect.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbSelect.BackgroundImage = CType(resources.GetObject("pbSelect.BackgroundImage"), System.Drawing.Image)
        Me.pbSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbSelect.Dock = CType(resources.GetObject("pbSelect.Dock"), System.Windows.Forms.DockStyle)
        Me.pbSelect.Enabled = CType(resources.GetObject("pbSelect.Enabled"), Boolean)
        Me.pbSelect.Font = CType(resources.GetObject("pbSelect.Font"), System.Drawing.Font)
        Me.pbSelect.Image = CType(resources.GetObject("pbSelect.Image"), System.Drawing.Image)
        Me.pbSelect.ImeMode = CType(resources.GetObject("pbSelect.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbSelect.Location = CType(resources.GetObject("pbSelect.Location"), System.Drawing.Point)
        Me.pbSelect.Name = "pbSelect"
        Me.pbSelect.RightToLeft = CType(resources.GetObject("pbSelect.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbSelect.Size = CType(resources.GetObject("pbSelect.Size"), System.Drawing.Size)
        Me.pbSelect.SizeMode = CType(resources.GetObject("pbSelect.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbSelect.TabIndex = CType(resources.GetObject("pbSelect.TabIndex"), Integer)
        Me.pbSelect.TabStop = False
        Me.pbSelect.Text = resources.GetString("pbSelect.Text")
        Me.pbSelect.Visible = CType(resources.GetObject("pbSelect.Visible"), Boolean)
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
        Me.butOk.ForeColor = System.Drawing.Color.Black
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
        Me.butCancel.ForeColor = System.Drawing.Color.Black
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
        'panSelectTemplate
        '
        Me.panSelectTemplate.AccessibleDescription = resources.GetString("panSelectTemplate.AccessibleDescription")
        Me.panSelectTemplate.AccessibleName = resources.GetString("panSelectTemplate.AccessibleName")
        Me.panSelectTemplate.Anchor = CType(resources.GetObject("panSelectTemplate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panSelectTemplate.AutoScroll = CType(resources.GetObject("panSelectTemplate.AutoScroll"), Boolean)
        Me.panSelectTemplate.AutoScrollMargin = CType(resources.GetObject("panSelectTemplate.AutoScrollMargin"), System.Drawing.Size)
        Me.panSelectTemplate.AutoScrollMinSize = CType(resources.GetObject("panSelectTemplate.AutoScrollMinSize"), System.Drawing.Size)
        Me.panSelectTemplate.BackColor = System.Drawing.Color.FromArgb(CType(214, Byte), CType(223, Byte), CType(247, Byte))
        Me.panSelectTemplate.BackgroundImage = CType(resources.GetObject("panSelectTemplate.BackgroundImage"), System.Drawing.Image)
        Me.panSelectTemplate.Controls.Add(Me.PictureBox1)
        Me.panSelectTemplate.Controls.Add(Me.lblNameDesc)
        Me.panSelectTemplate.Controls.Add(Me.lblHelp)
        Me.panSelectTemplate.Controls.Add(Me.lblAvailibleTemplates)
        Me.panSelectTemplate.Dock = CType(resources.GetObject("panSelectTemplate.Dock"), System.Windows.Forms.DockStyle)
        Me.panSelectTemplate.Enabled = CType(resources.GetObject("panSelectTemplate.Enabled"), Boolean)
        Me.panSelectTemplate.Font = CType(resources.GetObject("panSelectTemplate.Font"), System.Drawing.Font)
        Me.panSelectTemplate.ImeMode = CType(resources.GetObject("panSelectTemplate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panSelectTemplate.Location = CType(resources.GetObject("panSelectTemplate.Location"), System.Drawing.Point)
        Me.panSelectTemplate.Name = "panSelectTemplate"
        Me.panSelectTemplate.RightToLeft = CType(resources.GetObject("panSelectTemplate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panSelectTemplate.Size = CType(resources.GetObject("panSelectTemplate.Size"), System.Drawing.Size)
        Me.panSelectTemplate.TabIndex = CType(resources.GetObject("panSelectTemplate.TabIndex"), Integer)
        Me.panSelectTemplate.Text = resources.GetString("panSelectTemplate.Text")
        Me.panSelectTemplate.Visible = CType(resources.GetObject("panSelectTemplate.Visible"), Boolean)
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = resources.GetString("PictureBox1.AccessibleDescription")
        Me.PictureBox1.AccessibleName = resources.GetString("PictureBox1.AccessibleName")
        Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
        Me.PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        Me.PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Text = resources.GetString("PictureBox1.Text")
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'lblNameDesc
        '
        Me.lblNameDesc.AccessibleDescription = resources.GetString("lblNameDesc.AccessibleDescription")
        Me.lblNameDesc.AccessibleName = resources.GetString("lblNameDesc.AccessibleName")
        Me.lblNameDesc.Anchor = CType(resources.GetObject("lblNameDesc.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNameDesc.AutoSize = CType(resources.GetObject("lblNameDesc.AutoSize"), Boolean)
        Me.lblNameDesc.BackColor = System.Drawing.Color.Transparent
        Me.lblNameDesc.Dock = CType(resources.GetObject("lblNameDesc.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNameDesc.Enabled = CType(resources.GetObject("lblNameDesc.Enabled"), Boolean)
        Me.lblNameDesc.Font = CType(resources.GetObject("lblNameDesc.Font"), System.Drawing.Font)
        Me.lblNameDesc.ForeColor = System.Drawing.Color.FromArgb(CType(33, Byte), CType(93, Byte), CType(198, Byte))
        Me.lblNameDesc.Image = CType(resources.GetObject("lblNameDesc.Image"), System.Drawing.Image)
        Me.lblNameDesc.ImageAlign = CType(resources.GetObject("lblNameDesc.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNameDesc.ImageIndex = CType(resources.GetObject("lblNameDesc.ImageIndex"), Integer)
        Me.lblNameDesc.ImeMode = CType(resources.GetObject("lblNameDesc.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNameDesc.Location = CType(resources.GetObject("lblNameDesc.Location"), System.Drawing.Point)
        Me.lblNameDesc.Name = "lblNameDesc"
        Me.lblNameDesc.RightToLeft = CType(resources.GetObject("lblNameDesc.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNameDesc.Size = CType(resources.GetObject("lblNameDesc.Size"), System.Drawing.Size)
        Me.lblNameDesc.TabIndex = CType(resources.GetObject("lblNameDesc.TabIndex"), Integer)
        Me.lblNameDesc.Text = resources.GetString("lblNameDesc.Text")
        Me.lblNameDesc.TextAlign = CType(resources.GetObject("lblNameDesc.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNameDesc.Visible = CType(resources.GetObject("lblNameDesc.Visible"), Boolean)
        '
        'lblHelp
        '
        Me.lblHelp.AccessibleDescription = resources.GetString("lblHelp.AccessibleDescription")
        Me.lblHelp.AccessibleName = resources.GetString("lblHelp.AccessibleName")
        Me.lblHelp.Anchor = CType(resources.GetObject("lblHelp.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblHelp.AutoSize = CType(resources.GetObject("lblHelp.AutoSize"), Boolean)
        Me.lblHelp.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp.Dock = CType(resources.GetObject("lblHelp.Dock"), System.Windows.Forms.DockStyle)
        Me.lblHelp.Enabled = CType(resources.GetObject("lblHelp.Enabled"), Boolean)
        Me.lblHelp.Font = CType(resources.GetObject("lblHelp.Font"), System.Drawing.Font)
        Me.lblHelp.ForeColor = System.Drawing.Color.FromArgb(CType(33, Byte), CType(93, Byte), CType(198, Byte))
        Me.lblHelp.Image = CType(resources.GetObject("lblHelp.Image"), System.Drawing.Image)
        Me.lblHelp.ImageAlign = CType(resources.GetObject("lblHelp.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblHelp.ImageIndex = CType(resources.GetObject("lblHelp.ImageIndex"), Integer)
        Me.lblHelp.ImeMode = CType(resources.GetObject("lblHelp.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblHelp.Location = CType(resources.GetObject("lblHelp.Location"), System.Drawing.Point)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.RightToLeft = CType(resources.GetObject("lblHelp.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblHelp.Size = CType(resources.GetObject("lblHelp.Size"), System.Drawing.Size)
        Me.lblHelp.TabIndex = CType(resources.GetObject("lblHelp.TabIndex"), Integer)
        Me.lblHelp.Text = resources.GetString("lblHelp.Text")
        Me.lblHelp.TextAlign = CType(resources.GetObject("lblHelp.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblHelp.Visible = CType(resources.GetObject("lblHelp.Visible"), Boolean)
        '
        'lblAvailibleTemplates
        '
        Me.lblAvailibleTemplates.AccessibleDescription = resources.GetString("lblAvailibleTemplates.AccessibleDescription")
        Me.lblAvailibleTemplates.AccessibleName = resources.GetString("lblAvailibleTemplates.AccessibleName")
        Me.lblAvailibleTemplates.Anchor = CType(resources.GetObject("lblAvailibleTemplates.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblAvailibleTemplates.AutoSize = CType(resources.GetObject("lblAvailibleTemplates.AutoSize"), Boolean)
        Me.lblAvailibleTemplates.Dock = CType(resources.GetObject("lblAvailibleTemplates.Dock"), System.Windows.Forms.DockStyle)
        Me.lblAvailibleTemplates.Enabled = CType(resources.GetObject("lblAvailibleTemplates.Enabled"), Boolean)
        Me.lblAvailibleTemplates.Font = CType(resources.GetObject("lblAvailibleTemplates.Font"), System.Drawing.Font)
        Me.lblAvailibleTemplates.Image = CType(resources.GetObject("lblAvailibleTemplates.Image"), System.Drawing.Image)
        Me.lblAvailibleTemplates.ImageAlign = CType(resources.GetObject("lblAvailibleTemplates.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblAvailibleTemplates.ImageIndex = CType(resources.GetObject("lblAvailibleTemplates.ImageIndex"), Integer)
        Me.lblAvailibleTemplates.ImeMode = CType(resources.GetObject("lblAvailibleTemplates.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblAvailibleTemplates.Location = CType(resources.GetObject("lblAvailibleTemplates.Location"), System.Drawing.Point)
        Me.lblAvailibleTemplates.Name = "lblAvailibleTemplates"
        Me.lblAvailibleTemplates.RightToLeft = CType(resources.GetObject("lblAvailibleTemplates.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblAvailibleTemplates.Size = CType(resources.GetObject("lblAvailibleTemplates.Size"), System.Drawing.Size)
        Me.lblAvailibleTemplates.TabIndex = CType(resources.GetObject("lblAvailibleTemplates.TabIndex"), Integer)
        Me.lblAvailibleTemplates.Text = resources.GetString("lblAvailibleTemplates.Text")
        Me.lblAvailibleTemplates.TextAlign = CType(resources.GetObject("lblAvailibleTemplates.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblAvailibleTemplates.Visible = CType(resources.GetObject("lblAvailibleTemplates.Visible"), Boolean)
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = resources.GetString("Panel1.AccessibleDescription")
        Me.Panel1.AccessibleName = resources.GetString("Panel1.AccessibleName")
        Me.Panel1.Anchor = CType(resources.GetObject("Panel1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = CType(resources.GetObject("Panel1.AutoScroll"), Boolean)
        Me.Panel1.AutoScrollMargin = CType(resources.GetObject("Panel1.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel1.AutoScrollMinSize = CType(resources.GetObject("Panel1.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chkEnable)
        Me.Panel1.Controls.Add(Me.lblNextReminder)
        Me.Panel1.Controls.Add(Me.txtNextReminderDate)
        Me.Panel1.Controls.Add(Me.butChangeDate)
        Me.Panel1.Controls.Add(Me.lblNumberOfDays)
        Me.Panel1.Controls.Add(Me.txtNumberOfDays)
        Me.Panel1.Dock = CType(resources.GetObject("Panel1.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel1.Enabled = CType(resources.GetObject("Panel1.Enabled"), Boolean)
        Me.Panel1.Font = CType(resources.GetObject("Panel1.Font"), System.Drawing.Font)
        Me.Panel1.ImeMode = CType(resources.GetObject("Panel1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel1.Location = CType(resources.GetObject("Panel1.Location"), System.Drawing.Point)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = CType(resources.GetObject("Panel1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel1.Size = CType(resources.GetObject("Panel1.Size"), System.Drawing.Size)
        Me.Panel1.TabIndex = CType(resources.GetObject("Panel1.TabIndex"), Integer)
        Me.Panel1.Text = resources.GetString("Panel1.Text")
        Me.Panel1.Visible = CType(resources.GetObject("Panel1.Visible"), Boolean)
        '
        'chkEnable
        '
        Me.chkEnable.AccessibleDescription = resources.GetString("chkEnable.AccessibleDescription")
        Me.chkEnable.AccessibleName = resources.GetString("chkEnable.AccessibleName")
        Me.chkEnable.Anchor = CType(resources.GetObject("chkEnable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkEnable.Appearance = CType(resources.GetObject("chkEnable.Appearance"), System.Windows.Forms.Appearance)
        Me.chkEnable.BackgroundImage = CType(resources.GetObject("chkEnable.BackgroundImage"), System.Drawing.Image)
        Me.chkEnable.CheckAlign = CType(resources.GetObject("chkEnable.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkEnable.Dock = CType(resources.GetObject("chkEnable.Dock"), System.Windows.Forms.DockStyle)
        Me.chkEnable.Enabled = CType(resources.GetObject("chkEnable.Enabled"), Boolean)
        Me.chkEnable.FlatStyle = CType(resources.GetObject("chkEnable.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkEnable.Font = CType(resources.GetObject("chkEnable.Font"), System.Drawing.Font)
        Me.chkEnable.Image = CType(resources.GetObject("chkEnable.Image"), System.Drawing.Image)
        Me.chkEnable.ImageAlign = CType(resources.GetObject("chkEnable.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkEnable.ImageIndex = CType(resources.GetObject("chkEnable.ImageIndex"), Integer)
        Me.chkEnable.ImeMode = CType(resources.GetObject("chkEnable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkEnable.Location = CType(resources.GetObject("chkEnable.Location"), System.Drawing.Point)
        Me.chkEnable.Name = "chkEnable"
        Me.chkEnable.RightToLeft = CType(resources.GetObject("chkEnable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkEnable.Size = CType(resources.GetObject("chkEnable.Size"), System.Drawing.Size)
        Me.chkEnable.TabIndex = CType(resources.GetObject("chkEnable.TabIndex"), Integer)
        Me.chkEnable.Text = resources.GetString("chkEnable.Text")
        Me.chkEnable.TextAlign = CType(resources.GetObject("chkEnable.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkEnable.Visible = CType(resources.GetObject("chkEnable.Visible"), Boolean)
        '
        'lblNextReminder
        '
        Me.lblNextReminder.AccessibleDescription = resources.GetString("lblNextReminder.AccessibleDescription")
        Me.lblNextReminder.AccessibleName = resources.GetString("lblNextReminder.AccessibleName")
        Me.lblNextReminder.Anchor = CType(resources.GetObject("lblNextReminder.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNextReminder.AutoSize = CType(resources.GetObject("lblNextReminder.AutoSize"), Boolean)
        Me.lblNextReminder.Dock = CType(resources.GetObject("lblNextReminder.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNextReminder.Enabled = CType(resources.GetObject("lblNextReminder.Enabled"), Boolean)
        Me.lblNextReminder.Font = CType(resources.GetObject("lblNextReminder.Font"), System.Drawing.Font)
        Me.lblNextReminder.Image = CType(resources.GetObject("lblNextReminder.Image"), System.Drawing.Image)
        Me.lblNextReminder.ImageAlign = CType(resources.GetObject("lblNextReminder.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNextReminder.ImageIndex = CType(resources.GetObject("lblNextReminder.ImageIndex"), Integer)
        Me.lblNextReminder.ImeMode = CType(resources.GetObject("lblNextReminder.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNextReminder.Location = CType(resources.GetObject("lblNextReminder.Location"), System.Drawing.Point)
        Me.lblNextReminder.Name = "lblNextReminder"
        Me.lblNextReminder.RightToLeft = CType(resources.GetObject("lblNextReminder.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNextReminder.Size = CType(resources.GetObject("lblNextReminder.Size"), System.Drawing.Size)
        Me.lblNextReminder.TabIndex = CType(resources.GetObject("lblNextReminder.TabIndex"), Integer)
        Me.lblNextReminder.Text = resources.GetString("lblNextReminder.Text")
        Me.lblNextReminder.TextAlign = CType(resources.GetObject("lblNextReminder.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNextReminder.Visible = CType(resources.GetObject("lblNextReminder.Visible"), Boolean)
        '
        'txtNextReminderDate
        '
        Me.txtNextReminderDate.AccessibleDescription = resources.GetString("txtNextReminderDate.AccessibleDescription")
        Me.txtNextReminderDate.AccessibleName = resources.GetString("txtNextReminderDate.AccessibleName")
        Me.txtNextReminderDate.Anchor = CType(resources.GetObject("txtNextReminderDate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtNextReminderDate.AutoSize = CType(resources.GetObject("txtNextReminderDate.AutoSize"), Boolean)
        Me.txtNextReminderDate.BackColor = System.Drawing.Color.White
        Me.txtNextReminderDate.BackgroundImage = CType(resources.GetObject("txtNextReminderDate.BackgroundImage"), System.Drawing.Image)
        Me.txtNextReminderDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNextReminderDate.Dock = CType(resources.GetObject("txtNextReminderDate.Dock"), System.Windows.Forms.DockStyle)
        Me.txtNextReminderDate.Enabled = CType(resources.GetObject("txtNextReminderDate.Enabled"), Boolean)
        Me.txtNextReminderDate.Font = CType(resources.GetObject("txtNextReminderDate.Font"), System.Drawing.Font)
        Me.txtNextReminderDate.ImeMode = CType(resources.GetObject("txtNextReminderDate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtNextReminderDate.Location = CType(resources.GetObject("txtNextReminderDate.Location"), System.Drawing.Point)
        Me.txtNextReminderDate.MaxLength = CType(resources.GetObject("txtNextReminderDate.MaxLength"), Integer)
        Me.txtNextReminderDate.Multiline = CType(resources.GetObject("txtNextReminderDate.Multiline"), Boolean)
        Me.txtNextReminderDate.Name = "txtNextReminderDate"
        Me.txtNextReminderDate.PasswordChar = CType(resources.GetObject("txtNextReminderDate.PasswordChar"), Char)
        Me.txtNextReminderDate.ReadOnly = True
        Me.txtNextReminderDate.RightToLeft = CType(resources.GetObject("txtNextReminderDate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtNextReminderDate.ScrollBars = CType(resources.GetObject("txtNextReminderDate.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtNextReminderDate.Size = CType(resources.GetObject("txtNextReminderDate.Size"), System.Drawing.Size)
        Me.txtNextReminderDate.TabIndex = CType(resources.GetObject("txtNextReminderDate.TabIndex"), Integer)
        Me.txtNextReminderDate.Text = resources.GetString("txtNextReminderDate.Text")
        Me.txtNextReminderDate.TextAlign = CType(resources.GetObject("txtNextReminderDate.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtNextReminderDate.Visible = CType(resources.GetObject("txtNextReminderDate.Visible"), Boolean)
        Me.txtNextReminderDate.WordWrap = CType(resources.GetObject("txtNextReminderDate.WordWrap"), Boolean)
        '
        'butChangeDate
        '
        Me.butChangeDate.AccessibleDescription = resources.GetString("butChangeDate.AccessibleDescription")
        Me.butChangeDate.AccessibleName = resources.GetString("butChangeDate.AccessibleName")
        Me.butChangeDate.Anchor = CType(resources.GetObject("butChangeDate.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butChangeDate.BackColor = System.Drawing.SystemColors.Control
        Me.butChangeDate.BackgroundImage = CType(resources.GetObject("butChangeDate.BackgroundImage"), System.Drawing.Image)
        Me.butChangeDate.Dock = CType(resources.GetObject("butChangeDate.Dock"), System.Windows.Forms.DockStyle)
        Me.butChangeDate.Enabled = CType(resources.GetObject("butChangeDate.Enabled"), Boolean)
        Me.butChangeDate.FlatStyle = CType(resources.GetObject("butChangeDate.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butChangeDate.Font = CType(resources.GetObject("butChangeDate.Font"), System.Drawing.Font)
        Me.butChangeDate.ForeColor = System.Drawing.Color.White
        Me.butChangeDate.Image = CType(resources.GetObject("butChangeDate.Image"), System.Drawing.Image)
        Me.butChangeDate.ImageAlign = CType(resources.GetObject("butChangeDate.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butChangeDate.ImageIndex = CType(resources.GetObject("butChangeDate.ImageIndex"), Integer)
        Me.butChangeDate.ImeMode = CType(resources.GetObject("butChangeDate.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butChangeDate.Location = CType(resources.GetObject("butChangeDate.Location"), System.Drawing.Point)
        Me.butChangeDate.Name = "butChangeDate"
        Me.butChangeDate.RightToLeft = CType(resources.GetObject("butChangeDate.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butChangeDate.Size = CType(resources.GetObject("butChangeDate.Size"), System.Drawing.Size)
        Me.butChangeDate.TabIndex = CType(resources.GetObject("butChangeDate.TabIndex"), Integer)
        Me.butChangeDate.Text = resources.GetString("butChangeDate.Text")
        Me.butChangeDate.TextAlign = CType(resources.GetObject("butChangeDate.TextAlign"), System.Drawing.ContentAlignment)
        Me.butChangeDate.Visible = CType(resources.GetObject("butChangeDate.Visible"), Boolean)
        '
        'lblNumberOfDays
        '
        Me.lblNumberOfDays.AccessibleDescription = resources.GetString("lblNumberOfDays.AccessibleDescription")
        Me.lblNumberOfDays.AccessibleName = resources.GetString("lblNumberOfDays.AccessibleName")
        Me.lblNumberOfDays.Anchor = CType(resources.GetObject("lblNumberOfDays.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNumberOfDays.AutoSize = CType(resources.GetObject("lblNumberOfDays.AutoSize"), Boolean)
        Me.lblNumberOfDays.Dock = CType(resources.GetObject("lblNumberOfDays.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNumberOfDays.Enabled = CType(resources.GetObject("lblNumberOfDays.Enabled"), Boolean)
        Me.lblNumberOfDays.Font = CType(resources.GetObject("lblNumberOfDays.Font"), System.Drawing.Font)
        Me.lblNumberOfDays.Image = CType(resources.GetObject("lblNumberOfDays.Image"), System.Drawing.Image)
        Me.lblNumberOfDays.ImageAlign = CType(resources.GetObject("lblNumberOfDays.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNumberOfDays.ImageIndex = CType(resources.GetObject("lblNumberOfDays.ImageIndex"), Integer)
        Me.lblNumberOfDays.ImeMode = CType(resources.GetObject("lblNumberOfDays.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNumberOfDays.Location = CType(resources.GetObject("lblNumberOfDays.Location"), System.Drawing.Point)
        Me.lblNumberOfDays.Name = "lblNumberOfDays"
        Me.lblNumberOfDays.RightToLeft = CType(resources.GetObject("lblNumberOfDays.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNumberOfDays.Size = CType(resources.GetObject("lblNumberOfDays.Size"), System.Drawing.Size)
        Me.lblNumberOfDays.TabIndex = CType(resources.GetObject("lblNumberOfDays.TabIndex"), Integer)
        Me.lblNumberOfDays.Text = resources.GetString("lblNumberOfDays.Text")
        Me.lblNumberOfDays.TextAlign = CType(resources.GetObject("lblNumberOfDays.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNumberOfDays.Visible = CType(resources.GetObject("lblNumberOfDays.Visible"), Boolean)
        '
        'txtNumberOfDays
        '
        Me.txtNumberOfDays.AccessibleDescription = resources.GetString("txtNumberOfDays.AccessibleDescription")
        Me.txtNumberOfDays.AccessibleName = resources.GetString("txtNumberOfDays.AccessibleName")
        Me.txtNumberOfDays.Anchor = CType(resources.GetObject("txtNumberOfDays.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtNumberOfDays.AutoSize = CType(resources.GetObject("txtNumberOfDays.AutoSize"), Boolean)
        Me.txtNumberOfDays.BackColor = System.Drawing.Color.White
        Me.txtNumberOfDays.BackgroundImage = CType(resources.GetObject("txtNumberOfDays.BackgroundImage"), System.Drawing.Image)
        Me.txtNumberOfDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumberOfDays.Dock = CType(resources.GetObject("txtNumberOfDays.Dock"), System.Windows.Forms.DockStyle)
        Me.txtNumberOfDays.Enabled = CType(resources.GetObject("txtNumberOfDays.Enabled"), Boolean)
        Me.txtNumberOfDays.Font = CType(resources.GetObject("txtNumberOfDays.Font"), System.Drawing.Font)
        Me.txtNumberOfDays.ImeMode = CType(resources.GetObject("txtNumberOfDays.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtNumberOfDays.Location = CType(resources.GetObject("txtNumberOfDays.Location"), System.Drawing.Point)
        Me.txtNumberOfDays.MaxLength = CType(resources.GetObject("txtNumberOfDays.MaxLength"), Integer)
        Me.txtNumberOfDays.Multiline = CType(resources.GetObject("txtNumberOfDays.Multiline"), Boolean)
        Me.txtNumberOfDays.Name = "txtNumberOfDays"
        Me.txtNumberOfDays.PasswordChar = CType(resources.GetObject("txtNumberOfDays.PasswordChar"), Char)
        Me.txtNumberOfDays.RightToLeft = CType(resources.GetObject("txtNumberOfDays.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtNumberOfDays.ScrollBars = CType(resources.GetObject("txtNumberOfDays.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtNumberOfDays.Size = CType(resources.GetObject("txtNumberOfDays.Size"), System.Drawing.Size)
        Me.txtNumberOfDays.TabIndex = CType(resources.GetObject("txtNumberOfDays.TabIndex"), Integer)
        Me.txtNumberOfDays.Text = resources.GetString("txtNumberOfDays.Text")
        Me.txtNumberOfDays.TextAlign = CType(resources.GetObject("txtNumberOfDays.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtNumberOfDays.Visible = CType(resources.GetObject("txtNumberOfDays.Visible"), Boolean)
        Me.txtNumberOfDays.WordWrap = CType(resources.GetObject("txtNumberOfDays.WordWrap"), Boolean)
        '
        'BackupReminderDialog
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
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.panSelectTemplate)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.pbButtonRow)
        Me.Controls.Add(Me.pbSelect)
        Me.Controls.Add(Me.lblTitlePadding)
        Me.Controls.Add(Me.pbLeft)
        Me.Controls.Add(Me.panTitle)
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
        Me.Name = "BackupReminderDialog"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.panTitle.ResumeLayout(False)
        Me.panSelectTemplate.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
