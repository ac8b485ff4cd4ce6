Partial Class Login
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
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents pbTab1ButtonRow As System.Windows.Forms.PictureBox
    Friend WithEvents lblError As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblLocked As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Login))
        Me.butOk = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblLocked = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblError = New System.Windows.Forms.Label()
        Me.pbTab1ButtonRow = New System.Windows.Forms.PictureBox()
        Me.butClose = New System.Windows.Forms.Button()
        Me.lblText = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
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
        Me.butOk.ForeColor = System.Drawing.Color.White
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
        Me.butCancel.BackColor = System.Drawing.SystemColors.Control
        Me.butCancel.BackgroundImage = CType(resources.GetObject("butCancel.BackgroundImage"), System.Drawing.Image)
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.Dock = CType(resources.GetObject("butCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.butCancel.Enabled = CType(resources.GetObject("butCancel.Enabled"), Boolean)
        Me.butCancel.FlatStyle = CType(resources.GetObject("butCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butCancel.Font = CType(resources.GetObject("butCancel.Font"), System.Drawing.Font)
        Me.butCancel.ForeColor = System.Drawing.Color.White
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
        'txtPassword
        '
        Me.txtPassword.AccessibleDescription = resources.GetString("txtPassword.AccessibleDescription")
        Me.txtPassword.AccessibleName = resources.GetString("txtPassword.AccessibleName")
        Me.txtPassword.Anchor = CType(resources.GetObject("txtPassword.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.AutoSize = CType(resources.GetObject("txtPassword.AutoSize"), Boolean)
        Me.txtPassword.BackColor = System.Drawing.Color.White
        Me.txtPassword.BackgroundImage = CType(resources.GetObject("txtPassword.BackgroundImage"), System.Drawing.Image)
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.Dock = CType(resources.GetObject("txtPassword.Dock"), System.Windows.Forms.DockStyle)
        Me.txtPassword.Enabled = CType(resources.GetObject("txtPassword.Enabled"), Boolean)
        Me.txtPassword.Font = CType(resources.GetObject("txtPassword.Font"), System.Drawing.Font)
        Me.txtPassword.ForeColor = System.Drawing.Color.Black
        Me.txtPassword.ImeMode = CType(resources.GetObject("txtPassword.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtPassword.Location = CType(resources.GetObject("txtPassword.Location"), System.Drawing.Point)
        Me.txtPassword.MaxLength = CType(resources.GetObject("txtPassword.MaxLength"), Integer)
        Me.txtPassword.Multiline = CType(resources.GetObject("txtPassword.Multiline"), Boolean)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = CType(resources.GetObject("txtPassword.PasswordChar"), Char)
        Me.txtPassword.RightToLeft = CType(resources.GetObject("txtPassword.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtPassword.ScrollBars = CType(resources.GetObject("txtPassword.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtPassword.Size = CType(resources.GetObject("txtPassword.Size"), System.Drawing.Size)
        Me.txtPassword.TabIndex = CType(resources.GetObject("txtPassword.TabIndex"), Integer)
        Me.txtPassword.Text = resources.GetString("txtPassword.Text")
        Me.txtPassword.TextAlign = CType(resources.GetObject("txtPassword.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtPassword.Visible = CType(resources.GetObject("txtPassword.Visible"), Boolean)
        Me.txtPassword.WordWrap = CType(resources.GetObject("txtPassword.WordWrap"), Boolean)
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = resources.GetString("Panel1.AccessibleDescription")
        Me.Panel1.AccessibleName = resources.GetString("Panel1.AccessibleName")
        Me.Panel1.Anchor = CType(resources.GetObject("Panel1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Panel1.AutoScroll = CType(resources.GetObject("Panel1.AutoScroll"), Boolean)
        Me.Panel1.AutoScrollMargin = CType(resources.GetObject("Panel1.AutoScrollMargin"), System.Drawing.Size)
        Me.Panel1.AutoScrollMinSize = CType(resources.GetObject("Panel1.AutoScrollMinSize"), System.Drawing.Size)
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblLocked)
        Me.Panel1.Controls.Add(Me.lblTitle)
        Me.Panel1.Controls.Add(Me.lblError)
        Me.Panel1.Controls.Add(Me.pbTab1ButtonRow)
        Me.Panel1.Controls.Add(Me.butClose)
        Me.Panel1.Controls.Add(Me.lblText)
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
        'lblLocked
        '
        Me.lblLocked.AccessibleDescription = resources.GetString("lblLocked.AccessibleDescription")
        Me.lblLocked.AccessibleName = resources.GetString("lblLocked.AccessibleName")
        Me.lblLocked.Anchor = CType(resources.GetObject("lblLocked.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblLocked.AutoSize = CType(resources.GetObject("lblLocked.AutoSize"), Boolean)
        Me.lblLocked.BackColor = System.Drawing.Color.Transparent
        Me.lblLocked.Dock = CType(resources.GetObject("lblLocked.Dock"), System.Windows.Forms.DockStyle)
        Me.lblLocked.Enabled = CType(resources.GetObject("lblLocked.Enabled"), Boolean)
        Me.lblLocked.Font = CType(resources.GetObject("lblLocked.Font"), System.Drawing.Font)
        Me.lblLocked.Image = CType(resources.GetObject("lblLocked.Image"), System.Drawing.Image)
        Me.lblLocked.ImageAlign = CType(resources.GetObject("lblLocked.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblLocked.ImageIndex = CType(resources.GetObject("lblLocked.ImageIndex"), Integer)
        Me.lblLocked.ImeMode = CType(resources.GetObject("lblLocked.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblLocked.Location = CType(resources.GetObject("lblLocked.Location"), System.Drawing.Point)
        Me.lblLocked.Name = "lblLocked"
        Me.lblLocked.RightToLeft = CType(resources.GetObject("lblLocked.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblLocked.Size = CType(resources.GetObject("lblLocked.Size"), System.Drawing.Size)
        Me.lblLocked.TabIndex = CType(resources.GetObject("lblLocked.TabIndex"), Integer)
        Me.lblLocked.Text = resources.GetString("lblLocked.Text")
        Me.lblLocked.TextAlign = CType(resources.GetObject("lblLocked.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblLocked.Visible = CType(resources.GetObject("lblLocked.Visible"), Boolean)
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
        Me.lblTitle.Font = CType(resources.GetObject("lblTitle.Font"), System.Drawing.Font)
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
        'lblError
        '
        Me.lblError.AccessibleDescription = resources.GetString("lblError.AccessibleDescription")
        Me.lblError.AccessibleName = resources.GetString("lblError.AccessibleName")
        Me.lblError.Anchor = CType(resources.GetObject("lblError.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblError.AutoSize = CType(resources.GetObject("lblError.AutoSize"), Boolean)
        Me.lblError.BackColor = System.Drawing.Color.Transparent
        Me.lblError.Dock = CType(resources.GetObject("lblError.Dock"), System.Windows.Forms.DockStyle)
        Me.lblError.Enabled = CType(resources.GetObject("lblError.Enabled"), Boolean)
        Me.lblError.Font = CType(resources.GetObject("lblError.Font"), System.Drawing.Font)
        Me.lblError.Image = CType(resources.GetObject("lblError.Image"), System.Drawing.Image)
        Me.lblError.ImageAlign = CType(resources.GetObject("lblError.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblError.ImageIndex = CType(resources.GetObject("lblError.ImageIndex"), Integer)
        Me.lblError.ImeMode = CType(resources.GetObject("lblError.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblError.Location = CType(resources.GetObject("lblError.Location"), System.Drawing.Point)
        Me.lblError.Name = "lblError"
        Me.lblError.RightToLeft = CType(resources.GetObject("lblError.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblError.Size = CType(resources.GetObject("lblError.Size"), System.Drawing.Size)
        Me.lblError.TabIndex = CType(resources.GetObject("lblError.TabIndex"), Integer)
        Me.lblError.Text = resources.GetString("lblError.Text")
        Me.lblError.TextAlign = CType(resources.GetObject("lblError.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblError.Visible = CType(resources.GetObject("lblError.Visible"), Boolean)
        '
        'pbTab1ButtonRow
        '
        Me.pbTab1ButtonRow.AccessibleDescription = resources.GetString("pbTab1ButtonRow.AccessibleDescription")
        Me.pbTab1ButtonRow.AccessibleName = resources.GetString("pbTab1ButtonRow.AccessibleName")
        Me.pbTab1ButtonRow.Anchor = CType(resources.GetObject("pbTab1ButtonRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbTab1ButtonRow.BackColor = System.Drawing.SystemColors.Control
        Me.pbTab1ButtonRow.BackgroundImage = CType(resources.GetObject("pbTab1ButtonRow.BackgroundImage"), System.Drawing.Image)
        Me.pbTab1ButtonRow.Dock = CType(resources.GetObject("pbTab1ButtonRow.Dock"), System.Windows.Forms.DockStyle)
        Me.pbTab1ButtonRow.Enabled = CType(resources.GetObject("pbTab1ButtonRow.Enabled"), Boolean)
        Me.pbTab1ButtonRow.Font = CType(resources.GetObject("pbTab1ButtonRow.Font"), System.Drawing.Font)
        Me.pbTab1ButtonRow.Image = CType(resources.GetObject("pbTab1ButtonRow.Image"), System.Drawing.Image)
        Me.pbTab1ButtonRow.ImeMode = CType(resources.GetObject("pbTab1ButtonRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbTab1ButtonRow.Location = CType(resources.GetObject("pbTab1ButtonRow.Location"), System.Drawing.Point)
        Me.pbTab1ButtonRow.Name = "pbTab1ButtonRow"
        Me.pbTab1ButtonRow.RightToLeft = CType(resources.GetObject("pbTab1ButtonRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbTab1ButtonRow.Size = CType(resources.GetObject("pbTab1ButtonRow.Size"), System.Drawing.Size)
        Me.pbTab1ButtonRow.SizeMode = CType(resources.GetObject("pbTab1ButtonRow.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbTab1ButtonRow.TabIndex = CType(resources.GetObject("pbTab1ButtonRow.TabIndex"), Integer)
        Me.pbTab1ButtonRow.TabStop = False
        Me.pbTab1ButtonRow.Text = resources.GetString("pbTab1ButtonRow.Text")
        Me.pbTab1ButtonRow.Visible = CType(resources.GetObject("pbTab1ButtonRow.Visible"), Boolean)
        '
        'butClose
        '
        Me.butClose.AccessibleDescription = resources.GetString("butClose.AccessibleDescription")
        Me.butClose.AccessibleName = resources.GetString("butClose.AccessibleName")
        Me.butClose.Anchor = CType(resources.GetObject("butClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butClose.BackColor = System.Drawing.Color.Transparent
        Me.butClose.BackgroundImage = CType(resources.GetObject("butClose.BackgroundImage"), System.Drawing.Image)
        Me.butClose.Dock = CType(resources.GetObject("butClose.Dock"), System.Windows.Forms.DockStyle)
        Me.butClose.Enabled = CType(resources.GetObject("butClose.Enabled"), Boolean)
        Me.butClose.FlatStyle = CType(resources.GetObject("butClose.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butClose.Font = CType(resources.GetObject("butClose.Font"), System.Drawing.Font)
        Me.butClose.Image = CType(resources.GetObject("butClose.Image"), System.Drawing.Image)
        Me.butClose.ImageAlign = CType(resources.GetObject("butClose.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butClose.ImageIndex = CType(resources.GetObject("butClose.ImageIndex"), Integer)
        Me.butClose.ImeMode = CType(resources.GetObject("butClose.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butClose.Location = CType(resources.GetObject("butClose.Location"), System.Drawing.Point)
        Me.butClose.Name = "butClose"
        Me.butClose.RightToLeft = CType(resources.GetObject("butClose.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butClose.Size = CType(resources.GetObject("butClose.Size"), System.Drawing.Size)
        Me.butClose.TabIndex = CType(resources.GetObject("butClose.TabIndex"), Integer)
        Me.butClose.Text = resources.GetString("butClose.Text")
        Me.butClose.TextAlign = CType(resources.GetObject("butClose.TextAlign"), System.Drawing.ContentAlignment)
        Me.butClose.Visible = CType(resources.GetObject("butClose.Visible"), Boolean)
        '
        'lblText
        '
        Me.lblText.AccessibleDescription = resources.GetString("lblText.AccessibleDescription")
        Me.lblText.AccessibleName = resources.GetString("lblText.AccessibleName")
        Me.lblText.Anchor = CType(resources.GetObject("lblText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblText.AutoSize = CType(resources.GetObject("lblText.AutoSize"), Boolean)
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Dock = CType(resources.GetObject("lblText.Dock"), System.Windows.Forms.DockStyle)
        Me.lblText.Enabled = CType(resources.GetObject("lblText.Enabled"), Boolean)
        Me.lblText.Font = CType(resources.GetObject("lblText.Font"), System.Drawing.Font)
        Me.lblText.Image = CType(resources.GetObject("lblText.Image"), System.Drawing.Image)
        Me.lblText.ImageAlign = CType(resources.GetObject("lblText.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblText.ImageIndex = CType(resources.GetObject("lblText.ImageIndex"), Integer)
        Me.lblText.ImeMode = CType(resources.GetObject("lblText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblText.Location = CType(resources.GetObject("lblText.Location"), System.Drawing.Point)
        Me.lblText.Name = "lblText"
        Me.lblText.RightToLeft = CType(resources.GetObject("lblText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblText.Size = CType(resources.GetObject("lblText.Size"), System.Drawing.Size)
        Me.lblText.TabIndex = CType(resources.GetObject("lblText.TabIndex"), Integer)
        Me.lblText.Text = resources.GetString("lblText.Text")
        Me.lblText.TextAlign = CType(resources.GetObject("lblText.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblText.Visible = CType(resources.GetObject("lblText.Visible"), Boolean)
        '
        'Login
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
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.Panel1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Login"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
