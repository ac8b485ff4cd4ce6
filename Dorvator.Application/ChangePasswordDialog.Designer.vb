Partial Class ChangePasswordDialog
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

    Friend WithEvents lblTitlePadding As System.Windows.Forms.Label
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblOld As System.Windows.Forms.Label
    Friend WithEvents txtOldPassword As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblNew As System.Windows.Forms.Label
    Friend WithEvents lblConfirm As System.Windows.Forms.Label
    Friend WithEvents pbButtonRow As System.Windows.Forms.PictureBox
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents txtConfirm As System.Windows.Forms.TextBox
    Friend WithEvents txtNew As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(ChangePasswordDialog))
        Me.lblTitlePadding = New System.Windows.Forms.Label()
        Me.pbLeft = New System.Windows.Forms.PictureBox()
        Me.panTitle = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtConfirm = New System.Windows.Forms.TextBox()
        Me.lblConfirm = New System.Windows.Forms.Label()
        Me.txtNew = New System.Windows.Forms.TextBox()
        Me.lblNew = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtOldPassword = New System.Windows.Forms.TextBox()
        Me.lblOld = New System.Windows.Forms.Label()
        Me.pbButtonRow = New System.Windows.Forms.PictureBox()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.butOk = New System.Windows.Forms.Button()
        Me.panTitle.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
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
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.txtConfirm)
        Me.GroupBox1.Controls.Add(Me.lblConfirm)
        Me.GroupBox1.Controls.Add(Me.txtNew)
        Me.GroupBox1.Controls.Add(Me.lblNew)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.txtOldPassword)
        Me.GroupBox1.Controls.Add(Me.lblOld)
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
        'txtConfirm
        '
        Me.txtConfirm.AccessibleDescription = resources.GetString("txtConfirm.AccessibleDescription")
        Me.txtConfirm.AccessibleName = resources.GetString("txtConfirm.AccessibleName")
        Me.txtConfirm.Anchor = CType(resources.GetObject("txtConfirm.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtConfirm.AutoSize = CType(resources.GetObject("txtConfirm.AutoSize"), Boolean)
        Me.txtConfirm.BackColor = System.Drawing.Color.White
        Me.txtConfirm.BackgroundImage = CType(resources.GetObject("txtConfirm.BackgroundImage"), System.Drawing.Image)
        Me.txtConfirm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtConfirm.Dock = CType(resources.GetObject("txtConfirm.Dock"), System.Windows.Forms.DockStyle)
        Me.txtConfirm.Enabled = CType(resources.GetObject("txtConfirm.Enabled"), Boolean)
        Me.txtConfirm.Font = CType(resources.GetObject("txtConfirm.Font"), System.Drawing.Font)
        Me.txtConfirm.ForeColor = System.Drawing.Color.Black
        Me.txtConfirm.ImeMode = CType(resources.GetObject("txtConfirm.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtConfirm.Location = CType(resources.GetObject("txtConfirm.Location"), System.Drawing.Point)
        Me.txtConfirm.MaxLength = CType(resources.GetObject("txtConfirm.MaxLength"), Integer)
        Me.txtConfirm.Multiline = CType(resources.GetObject("txtConfirm.Multiline"), Boolean)
        Me.txtConfirm.Name = "txtConfirm"
        Me.txtConfirm.PasswordChar = CType(resources.GetObject("txtConfirm.PasswordChar"), Char)
        Me.txtConfirm.RightToLeft = CType(resources.GetObject("txtConfirm.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtConfirm.ScrollBars = CType(resources.GetObject("txtConfirm.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtConfirm.Size = CType(resources.GetObject("txtConfirm.Size"), System.Drawing.Size)
        Me.txtConfirm.TabIndex = CType(resources.GetObject("txtConfirm.TabIndex"), Integer)
        Me.txtConfirm.Text = resources.GetString("txtConfirm.Text")
        Me.txtConfirm.TextAlign = CType(resources.GetObject("txtConfirm.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtConfirm.Visible = CType(resources.GetObject("txtConfirm.Visible"), Boolean)
        Me.txtConfirm.WordWrap = CType(resources.GetObject("txtConfirm.WordWrap"), Boolean)
        '
        'lblConfirm
        '
        Me.lblConfirm.AccessibleDescription = resources.GetString("lblConfirm.AccessibleDescription")
        Me.lblConfirm.AccessibleName = resources.GetString("lblConfirm.AccessibleName")
        Me.lblConfirm.Anchor = CType(resources.GetObject("lblConfirm.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblConfirm.AutoSize = CType(resources.GetObject("lblConfirm.AutoSize"), Boolean)
        Me.lblConfirm.Dock = CType(resources.GetObject("lblConfirm.Dock"), System.Windows.Forms.DockStyle)
        Me.lblConfirm.Enabled = CType(resources.GetObject("lblConfirm.Enabled"), Boolean)
        Me.lblConfirm.Font = CType(resources.GetObject("lblConfirm.Font"), System.Drawing.Font)
        Me.lblConfirm.Image = CType(resources.GetObject("lblConfirm.Image"), System.Drawing.Image)
        Me.lblConfirm.ImageAlign = CType(resources.GetObject("lblConfirm.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblConfirm.ImageIndex = CType(resources.GetObject("lblConfirm.ImageIndex"), Integer)
        Me.lblConfirm.ImeMode = CType(resources.GetObject("lblConfirm.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblConfirm.Location = CType(resources.GetObject("lblConfirm.Location"), System.Drawing.Point)
        Me.lblConfirm.Name = "lblConfirm"
        Me.lblConfirm.RightToLeft = CType(resources.GetObject("lblConfirm.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblConfirm.Size = CType(resources.GetObject("lblConfirm.Size"), System.Drawing.Size)
        Me.lblConfirm.TabIndex = CType(resources.GetObject("lblConfirm.TabIndex"), Integer)
        Me.lblConfirm.Text = resources.GetString("lblConfirm.Text")
        Me.lblConfirm.TextAlign = CType(resources.GetObject("lblConfirm.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblConfirm.Visible = CType(resources.GetObject("lblConfirm.Visible"), Boolean)
        '
        'txtNew
        '
        Me.txtNew.AccessibleDescription = resources.GetString("txtNew.AccessibleDescription")
        Me.txtNew.AccessibleName = resources.GetString("txtNew.AccessibleName")
        Me.txtNew.Anchor = CType(resources.GetObject("txtNew.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtNew.AutoSize = CType(resources.GetObject("txtNew.AutoSize"), Boolean)
        Me.txtNew.BackColor = System.Drawing.Color.White
        Me.txtNew.BackgroundImage = CType(resources.GetObject("txtNew.BackgroundImage"), System.Drawing.Image)
        Me.txtNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNew.Dock = CType(resources.GetObject("txtNew.Dock"), System.Windows.Forms.DockStyle)
        Me.txtNew.Enabled = CType(resources.GetObject("txtNew.Enabled"), Boolean)
        Me.txtNew.Font = CType(resources.GetObject("txtNew.Font"), System.Drawing.Font)
        Me.txtNew.ForeColor = System.Drawing.Color.Black
        Me.txtNew.ImeMode = CType(resources.GetObject("txtNew.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtNew.Location = CType(resources.GetObject("txtNew.Location"), System.Drawing.Point)
        Me.txtNew.MaxLength = CType(resources.GetObject("txtNew.MaxLength"), Integer)
        Me.txtNew.Multiline = CType(resources.GetObject("txtNew.Multiline"), Boolean)
        Me.txtNew.Name = "txtNew"
        Me.txtNew.PasswordChar = CType(resources.GetObject("txtNew.PasswordChar"), Char)
        Me.txtNew.RightToLeft = CType(resources.GetObject("txtNew.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtNew.ScrollBars = CType(resources.GetObject("txtNew.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtNew.Size = CType(resources.GetObject("txtNew.Size"), System.Drawing.Size)
        Me.txtNew.TabIndex = CType(resources.GetObject("txtNew.TabIndex"), Integer)
        Me.txtNew.Text = resources.GetString("txtNew.Text")
        Me.txtNew.TextAlign = CType(resources.GetObject("txtNew.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtNew.Visible = CType(resources.GetObject("txtNew.Visible"), Boolean)
        Me.txtNew.WordWrap = CType(resources.GetObject("txtNew.WordWrap"), Boolean)
        '
        'lblNew
        '
        Me.lblNew.AccessibleDescription = resources.GetString("lblNew.AccessibleDescription")
        Me.lblNew.AccessibleName = resources.GetString("lblNew.AccessibleName")
        Me.lblNew.Anchor = CType(resources.GetObject("lblNew.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNew.AutoSize = CType(resources.GetObject("lblNew.AutoSize"), Boolean)
        Me.lblNew.Dock = CType(resources.GetObject("lblNew.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNew.Enabled = CType(resources.GetObject("lblNew.Enabled"), Boolean)
        Me.lblNew.Font = CType(resources.GetObject("lblNew.Font"), System.Drawing.Font)
        Me.lblNew.Image = CType(resources.GetObject("lblNew.Image"), System.Drawing.Image)
        Me.lblNew.ImageAlign = CType(resources.GetObject("lblNew.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNew.ImageIndex = CType(resources.GetObject("lblNew.ImageIndex"), Integer)
        Me.lblNew.ImeMode = CType(resources.GetObject("lblNew.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNew.Location = CType(resources.GetObject("lblNew.Location"), System.Drawing.Point)
        Me.lblNew.Name = "lblNew"
        Me.lblNew.RightToLeft = CType(resources.GetObject("lblNew.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNew.Size = CType(resources.GetObject("lblNew.Size"), System.Drawing.Size)
        Me.lblNew.TabIndex = CType(resources.GetObject("lblNew.TabIndex"), Integer)
        Me.lblNew.Text = resources.GetString("lblNew.Text")
        Me.lblNew.TextAlign = CType(resources.GetObject("lblNew.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNew.Visible = CType(resources.GetObject("lblNew.Visible"), Boolean)
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = resources.GetString("GroupBox2.AccessibleDescription")
        Me.GroupBox2.AccessibleName = resources.GetString("GroupBox2.AccessibleName")
        Me.GroupBox2.Anchor = CType(resources.GetObject("GroupBox2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackgroundImage = CType(resources.GetObject("GroupBox2.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox2.Dock = CType(resources.GetObject("GroupBox2.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox2.Enabled = CType(resources.GetObject("GroupBox2.Enabled"), Boolean)
        Me.GroupBox2.Font = CType(resources.GetObject("GroupBox2.Font"), System.Drawing.Font)
        Me.GroupBox2.ImeMode = CType(resources.GetObject("GroupBox2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox2.Location = CType(resources.GetObject("GroupBox2.Location"), System.Drawing.Point)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = CType(resources.GetObject("GroupBox2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox2.Size = CType(resources.GetObject("GroupBox2.Size"), System.Drawing.Size)
        Me.GroupBox2.TabIndex = CType(resources.GetObject("GroupBox2.TabIndex"), Integer)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = resources.GetString("GroupBox2.Text")
        Me.GroupBox2.Visible = CType(resources.GetObject("GroupBox2.Visible"), Boolean)
        '
        'txtOldPassword
        '
        Me.txtOldPassword.AccessibleDescription = resources.GetString("txtOldPassword.AccessibleDescription")
        Me.txtOldPassword.AccessibleName = resources.GetString("txtOldPassword.AccessibleName")
        Me.txtOldPassword.Anchor = CType(resources.GetObject("txtOldPassword.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtOldPassword.AutoSize = CType(resources.GetObject("txtOldPassword.AutoSize"), Boolean)
        Me.txtOldPassword.BackColor = System.Drawing.Color.White
        Me.txtOldPassword.BackgroundImage = CType(resources.GetObject("txtOldPassword.BackgroundImage"), System.Drawing.Image)
        Me.txtOldPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOldPassword.Dock = CType(resources.GetObject("txtOldPassword.Dock"), System.Windows.Forms.DockStyle)
        Me.txtOldPassword.Enabled = CType(resources.GetObject("txtOldPassword.Enabled"), Boolean)
        Me.txtOldPassword.Font = CType(resources.GetObject("txtOldPassword.Font"), System.Drawing.Font)
        Me.txtOldPassword.ForeColor = System.Drawing.Color.Black
        Me.txtOldPassword.ImeMode = CType(resources.GetObject("txtOldPassword.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtOldPassword.Location = CType(resources.GetObject("txtOldPassword.Location"), System.Drawing.Point)
        Me.txtOldPassword.MaxLength = CType(resources.GetObject("txtOldPassword.MaxLength"), Integer)
        Me.txtOldPassword.Multiline = CType(resources.GetObject("txtOldPassword.Multiline"), Boolean)
        Me.txtOldPassword.Name = "txtOldPassword"
        Me.txtOldPassword.PasswordChar = CType(resources.GetObject("txtOldPassword.PasswordChar"), Char)
        Me.txtOldPassword.RightToLeft = CType(resources.GetObject("txtOldPassword.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtOldPassword.ScrollBars = CType(resources.GetObject("txtOldPassword.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtOldPassword.Size = CType(resources.GetObject("txtOldPassword.Size"), System.Drawing.Size)
        Me.txtOldPassword.TabIndex = CType(resources.GetObject("txtOldPassword.TabIndex"), Integer)
        Me.txtOldPassword.Text = resources.GetString("txtOldPassword.Text")
        Me.txtOldPassword.TextAlign = CType(resources.GetObject("txtOldPassword.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtOldPassword.Visible = CType(resources.GetObject("txtOldPassword.Visible"), Boolean)
        Me.txtOldPassword.WordWrap = CType(resources.GetObject("txtOldPassword.WordWrap"), Boolean)
        '
        'lblOld
        '
        Me.lblOld.AccessibleDescription = resources.GetString("lblOld.AccessibleDescription")
        Me.lblOld.AccessibleName = resources.GetString("lblOld.AccessibleName")
        Me.lblOld.Anchor = CType(resources.GetObject("lblOld.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblOld.AutoSize = CType(resources.GetObject("lblOld.AutoSize"), Boolean)
        Me.lblOld.Dock = CType(resources.GetObject("lblOld.Dock"), System.Windows.Forms.DockStyle)
        Me.lblOld.Enabled = CType(resources.GetObject("lblOld.Enabled"), Boolean)
        Me.lblOld.Font = CType(resources.GetObject("lblOld.Font"), System.Drawing.Font)
        Me.lblOld.Image = CType(resources.GetObject("lblOld.Image"), System.Drawing.Image)
        Me.lblOld.ImageAlign = CType(resources.GetObject("lblOld.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblOld.ImageIndex = CType(resources.GetObject("lblOld.ImageIndex"), Integer)
        Me.lblOld.ImeMode = CType(resources.GetObject("lblOld.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblOld.Location = CType(resources.GetObject("lblOld.Location"), System.Drawing.Point)
        Me.lblOld.Name = "lblOld"
        Me.lblOld.RightToLeft = CType(resources.GetObject("lblOld.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblOld.Size = CType(resources.GetObject("lblOld.Size"), System.Drawing.Size)
        Me.lblOld.TabIndex = CType(resources.GetObject("lblOld.TabIndex"), Integer)
        Me.lblOld.Text = resources.GetString("lblOld.Text")
        Me.lblOld.TextAlign = CType(resources.GetObject("lblOld.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblOld.Visible = CType(resources.GetObject("lblOld.Visible"), Boolean)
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
        'butOk
        '
        Me.butOk.AccessibleDescription = resources.GetString("butOk.AccessibleDescription")
        Me.butOk.AccessibleName = resources.GetString("butOk.AccessibleName")
        Me.butOk.Anchor = CType(resources.GetObject("butOk.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butOk.BackgroundImage = CType(resources.GetObject("butOk.BackgroundImage"), System.Drawing.Image)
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
        'ChangePasswordDialog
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
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.pbButtonRow)
        Me.Controls.Add(Me.GroupBox1)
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
        Me.Name = "ChangePasswordDialog"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.panTitle.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
