<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class QuestionDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents chkDontShow As System.Windows.Forms.CheckBox
    Friend WithEvents lblTitlePadding As System.Windows.Forms.Label
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents gbMessage As System.Windows.Forms.GroupBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents butYes As System.Windows.Forms.Button
    Friend WithEvents butNo As System.Windows.Forms.Button
    Friend WithEvents pbButtonRow As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(QuestionDialog))
        Me.chkDontShow = New System.Windows.Forms.CheckBox
        Me.gbMessage = New System.Windows.Forms.GroupBox
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.lblTitlePadding = New System.Windows.Forms.Label
        Me.pbLeft = New System.Windows.Forms.PictureBox
        Me.panTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.butYes = New System.Windows.Forms.Button
        Me.butNo = New System.Windows.Forms.Button
        Me.pbButtonRow = New System.Windows.Forms.PictureBox
        Me.gbMessage.SuspendLayout()
        Me.panTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkDontShow
        '
        Me.chkDontShow.AccessibleDescription = resources.GetString("chkDontShow.AccessibleDescription")
        Me.chkDontShow.AccessibleName = resources.GetString("chkDontShow.AccessibleName")
        Me.chkDontShow.Anchor = CType(resources.GetObject("chkDontShow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.chkDontShow.Appearance = CType(resources.GetObject("chkDontShow.Appearance"), System.Windows.Forms.Appearance)
        Me.chkDontShow.BackColor = System.Drawing.Color.Transparent
        Me.chkDontShow.BackgroundImage = CType(resources.GetObject("chkDontShow.BackgroundImage"), System.Drawing.Image)
        Me.chkDontShow.CheckAlign = CType(resources.GetObject("chkDontShow.CheckAlign"), System.Drawing.ContentAlignment)
        Me.chkDontShow.Dock = CType(resources.GetObject("chkDontShow.Dock"), System.Windows.Forms.DockStyle)
        Me.chkDontShow.Enabled = CType(resources.GetObject("chkDontShow.Enabled"), Boolean)
        Me.chkDontShow.FlatStyle = CType(resources.GetObject("chkDontShow.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.chkDontShow.Font = CType(resources.GetObject("chkDontShow.Font"), System.Drawing.Font)
        Me.chkDontShow.Image = CType(resources.GetObject("chkDontShow.Image"), System.Drawing.Image)
        Me.chkDontShow.ImageAlign = CType(resources.GetObject("chkDontShow.ImageAlign"), System.Drawing.ContentAlignment)
        Me.chkDontShow.ImageIndex = CType(resources.GetObject("chkDontShow.ImageIndex"), Integer)
        Me.chkDontShow.ImeMode = CType(resources.GetObject("chkDontShow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.chkDontShow.Location = CType(resources.GetObject("chkDontShow.Location"), System.Drawing.Point)
        Me.chkDontShow.Name = "chkDontShow"
        Me.chkDontShow.RightToLeft = CType(resources.GetObject("chkDontShow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.chkDontShow.Size = CType(resources.GetObject("chkDontShow.Size"), System.Drawing.Size)
        Me.chkDontShow.TabIndex = CType(resources.GetObject("chkDontShow.TabIndex"), Integer)
        Me.chkDontShow.Text = resources.GetString("chkDontShow.Text")
        Me.chkDontShow.TextAlign = CType(resources.GetObject("chkDontShow.TextAlign"), System.Drawing.ContentAlignment)
        Me.chkDontShow.Visible = CType(resources.GetObject("chkDontShow.Visible"), Boolean)
        '
        'gbMessage
        '
        Me.gbMessage.AccessibleDescription = resources.GetString("gbMessage.AccessibleDescription")
        Me.gbMessage.AccessibleName = resources.GetString("gbMessage.AccessibleName")
        Me.gbMessage.Anchor = CType(resources.GetObject("gbMessage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbMessage.BackColor = System.Drawing.Color.Transparent
        Me.gbMessage.BackgroundImage = CType(resources.GetObject("gbMessage.BackgroundImage"), System.Drawing.Image)
        Me.gbMessage.Controls.Add(Me.txtMessage)
        Me.gbMessage.Dock = CType(resources.GetObject("gbMessage.Dock"), System.Windows.Forms.DockStyle)
        Me.gbMessage.Enabled = CType(resources.GetObject("gbMessage.Enabled"), Boolean)
        Me.gbMessage.Font = CType(resources.GetObject("gbMessage.Font"), System.Drawing.Font)
        Me.gbMessage.ImeMode = CType(resources.GetObject("gbMessage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbMessage.Location = CType(resources.GetObject("gbMessage.Location"), System.Drawing.Point)
        Me.gbMessage.Name = "gbMessage"
        Me.gbMessage.RightToLeft = CType(resources.GetObject("gbMessage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbMessage.Size = CType(resources.GetObject("gbMessage.Size"), System.Drawing.Size)
        Me.gbMessage.TabIndex = CType(resources.GetObject("gbMessage.TabIndex"), Integer)
        Me.gbMessage.TabStop = False
        Me.gbMessage.Text = resources.GetString("gbMessage.Text")
        Me.gbMessage.Visible = CType(resources.GetObject("gbMessage.Visible"), Boolean)
        '
        'txtMessage
        '
        Me.txtMessage.AccessibleDescription = resources.GetString("txtMessage.AccessibleDescription")
        Me.txtMessage.AccessibleName = resources.GetString("txtMessage.AccessibleName")
        Me.txtMessage.Anchor = CType(resources.GetObject("txtMessage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.AutoSize = CType(resources.GetObject("txtMessage.AutoSize"), Boolean)
        Me.txtMessage.BackColor = System.Drawing.Color.White
        Me.txtMessage.BackgroundImage = CType(resources.GetObject("txtMessage.BackgroundImage"), System.Drawing.Image)
        Me.txtMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMessage.Dock = CType(resources.GetObject("txtMessage.Dock"), System.Windows.Forms.DockStyle)
        Me.txtMessage.Enabled = CType(resources.GetObject("txtMessage.Enabled"), Boolean)
        Me.txtMessage.Font = CType(resources.GetObject("txtMessage.Font"), System.Drawing.Font)
        Me.txtMessage.ForeColor = System.Drawing.Color.Black
        Me.txtMessage.ImeMode = CType(resources.GetObject("txtMessage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtMessage.Location = CType(resources.GetObject("txtMessage.Location"), System.Drawing.Point)
        Me.txtMessage.MaxLength = CType(resources.GetObject("txtMessage.MaxLength"), Integer)
        Me.txtMessage.Multiline = CType(resources.GetObject("txtMessage.Multiline"), Boolean)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.PasswordChar = CType(resources.GetObject("txtMessage.PasswordChar"), Char)
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.RightToLeft = CType(resources.GetObject("txtMessage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtMessage.ScrollBars = CType(resources.GetObject("txtMessage.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtMessage.Size = CType(resources.GetObject("txtMessage.Size"), System.Drawing.Size)
        Me.txtMessage.TabIndex = CType(resources.GetObject("txtMessage.TabIndex"), Integer)
        Me.txtMessage.Text = resources.GetString("txtMessage.Text")
        Me.txtMessage.TextAlign = CType(resources.GetObject("txtMessage.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtMessage.Visible = CType(resources.GetObject("txtMessage.Visible"), Boolean)
        Me.txtMessage.WordWrap = CType(resources.GetObject("txtMessage.WordWrap"), Boolean)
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
        'butYes
        '
        Me.butYes.AccessibleDescription = resources.GetString("butYes.AccessibleDescription")
        Me.butYes.AccessibleName = resources.GetString("butYes.AccessibleName")
        Me.butYes.Anchor = CType(resources.GetObject("butYes.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butYes.BackgroundImage = CType(resources.GetObject("butYes.BackgroundImage"), System.Drawing.Image)
        Me.butYes.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.butYes.Dock = CType(resources.GetObject("butYes.Dock"), System.Windows.Forms.DockStyle)
        Me.butYes.Enabled = CType(resources.GetObject("butYes.Enabled"), Boolean)
        Me.butYes.FlatStyle = CType(resources.GetObject("butYes.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butYes.Font = CType(resources.GetObject("butYes.Font"), System.Drawing.Font)
        Me.butYes.Image = CType(resources.GetObject("butYes.Image"), System.Drawing.Image)
        Me.butYes.ImageAlign = CType(resources.GetObject("butYes.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butYes.ImageIndex = CType(resources.GetObject("butYes.ImageIndex"), Integer)
        Me.butYes.ImeMode = CType(resources.GetObject("butYes.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butYes.Location = CType(resources.GetObject("butYes.Location"), System.Drawing.Point)
        Me.butYes.Name = "butYes"
        Me.butYes.RightToLeft = CType(resources.GetObject("butYes.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butYes.Size = CType(resources.GetObject("butYes.Size"), System.Drawing.Size)
        Me.butYes.TabIndex = CType(resources.GetObject("butYes.TabIndex"), Integer)
        Me.butYes.Text = resources.GetString("butYes.Text")
        Me.butYes.TextAlign = CType(resources.GetObject("butYes.TextAlign"), System.Drawing.ContentAlignment)
        Me.butYes.Visible = CType(resources.GetObject("butYes.Visible"), Boolean)
        '
        'butNo
        '
        Me.butNo.AccessibleDescription = resources.GetString("butNo.AccessibleDescription")
        Me.butNo.AccessibleName = resources.GetString("butNo.AccessibleName")
        Me.butNo.Anchor = CType(resources.GetObject("butNo.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butNo.BackgroundImage = CType(resources.GetObject("butNo.BackgroundImage"), System.Drawing.Image)
        Me.butNo.DialogResult = System.Windows.Forms.DialogResult.No
        Me.butNo.Dock = CType(resources.GetObject("butNo.Dock"), System.Windows.Forms.DockStyle)
        Me.butNo.Enabled = CType(resources.GetObject("butNo.Enabled"), Boolean)
        Me.butNo.FlatStyle = CType(resources.GetObject("butNo.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butNo.Font = CType(resources.GetObject("butNo.Font"), System.Drawing.Font)
        Me.butNo.Image = CType(resources.GetObject("butNo.Image"), System.Drawing.Image)
        Me.butNo.ImageAlign = CType(resources.GetObject("butNo.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butNo.ImageIndex = CType(resources.GetObject("butNo.ImageIndex"), Integer)
        Me.butNo.ImeMode = CType(resources.GetObject("butNo.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butNo.Location = CType(resources.GetObject("butNo.Location"), System.Drawing.Point)
        Me.butNo.Name = "butNo"
        Me.butNo.RightToLeft = CType(resources.GetObject("butNo.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butNo.Size = CType(resources.GetObject("butNo.Size"), System.Drawing.Size)
        Me.butNo.TabIndex = CType(resources.GetObject("butNo.TabIndex"), Integer)
        Me.butNo.Text = resources.GetString("butNo.Text")
        Me.butNo.TextAlign = CType(resources.GetObject("butNo.TextAlign"), System.Drawing.ContentAlignment)
        Me.butNo.Visible = CType(resources.GetObject("butNo.Visible"), Boolean)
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
        'QuestionDialog
        '
        Me.AcceptButton = Me.butYes
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.butNo
        Me.CausesValidation = False
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.butYes)
        Me.Controls.Add(Me.butNo)
        Me.Controls.Add(Me.lblTitlePadding)
        Me.Controls.Add(Me.pbLeft)
        Me.Controls.Add(Me.panTitle)
        Me.Controls.Add(Me.gbMessage)
        Me.Controls.Add(Me.chkDontShow)
        Me.Controls.Add(Me.pbButtonRow)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "QuestionDialog"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.gbMessage.ResumeLayout(False)
        Me.panTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
