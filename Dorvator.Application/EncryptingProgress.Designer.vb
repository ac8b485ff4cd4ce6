Partial Class EncryptingProgress
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents gbProgress As System.Windows.Forms.GroupBox
    Friend WithEvents lblPercent As System.Windows.Forms.Label
    Public WithEvents ProgressBarControl As System.Windows.Forms.ProgressBar

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(EncryptingProgress))
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblMessage = New System.Windows.Forms.Label
        Me.butClose = New System.Windows.Forms.Button
        Me.gbProgress = New System.Windows.Forms.GroupBox
        Me.lblPercent = New System.Windows.Forms.Label
        Me.ProgressBarControl = New System.Windows.Forms.ProgressBar
        Me.gbProgress.SuspendLayout()
        Me.SuspendLayout()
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
        'lblMessage
        '
        Me.lblMessage.AccessibleDescription = resources.GetString("lblMessage.AccessibleDescription")
        Me.lblMessage.AccessibleName = resources.GetString("lblMessage.AccessibleName")
        Me.lblMessage.Anchor = CType(resources.GetObject("lblMessage.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblMessage.AutoSize = CType(resources.GetObject("lblMessage.AutoSize"), Boolean)
        Me.lblMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblMessage.Dock = CType(resources.GetObject("lblMessage.Dock"), System.Windows.Forms.DockStyle)
        Me.lblMessage.Enabled = CType(resources.GetObject("lblMessage.Enabled"), Boolean)
        Me.lblMessage.Font = CType(resources.GetObject("lblMessage.Font"), System.Drawing.Font)
        Me.lblMessage.Image = CType(resources.GetObject("lblMessage.Image"), System.Drawing.Image)
        Me.lblMessage.ImageAlign = CType(resources.GetObject("lblMessage.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblMessage.ImageIndex = CType(resources.GetObject("lblMessage.ImageIndex"), Integer)
        Me.lblMessage.ImeMode = CType(resources.GetObject("lblMessage.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblMessage.Location = CType(resources.GetObject("lblMessage.Location"), System.Drawing.Point)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = CType(resources.GetObject("lblMessage.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblMessage.Size = CType(resources.GetObject("lblMessage.Size"), System.Drawing.Size)
        Me.lblMessage.TabIndex = CType(resources.GetObject("lblMessage.TabIndex"), Integer)
        Me.lblMessage.Text = resources.GetString("lblMessage.Text")
        Me.lblMessage.TextAlign = CType(resources.GetObject("lblMessage.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblMessage.Visible = CType(resources.GetObject("lblMessage.Visible"), Boolean)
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
        'gbProgress
        '
        Me.gbProgress.AccessibleDescription = resources.GetString("gbProgress.AccessibleDescription")
        Me.gbProgress.AccessibleName = resources.GetString("gbProgress.AccessibleName")
        Me.gbProgress.Anchor = CType(resources.GetObject("gbProgress.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbProgress.BackColor = System.Drawing.Color.Transparent
        Me.gbProgress.BackgroundImage = CType(resources.GetObject("gbProgress.BackgroundImage"), System.Drawing.Image)
        Me.gbProgress.Controls.Add(Me.lblPercent)
        Me.gbProgress.Controls.Add(Me.ProgressBarControl)
        Me.gbProgress.Dock = CType(resources.GetObject("gbProgress.Dock"), System.Windows.Forms.DockStyle)
        Me.gbProgress.Enabled = CType(resources.GetObject("gbProgress.Enabled"), Boolean)
        Me.gbProgress.Font = CType(resources.GetObject("gbProgress.Font"), System.Drawing.Font)
        Me.gbProgress.ImeMode = CType(resources.GetObject("gbProgress.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbProgress.Location = CType(resources.GetObject("gbProgress.Location"), System.Drawing.Point)
        Me.gbProgress.Name = "gbProgress"
        Me.gbProgress.RightToLeft = CType(resources.GetObject("gbProgress.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbProgress.Size = CType(resources.GetObject("gbProgress.Size"), System.Drawing.Size)
        Me.gbProgress.TabIndex = CType(resources.GetObject("gbProgress.TabIndex"), Integer)
        Me.gbProgress.TabStop = False
        Me.gbProgress.Text = resources.GetString("gbProgress.Text")
        Me.gbProgress.Visible = CType(resources.GetObject("gbProgress.Visible"), Boolean)
        '
        'lblPercent
        '
        Me.lblPercent.AccessibleDescription = resources.GetString("lblPercent.AccessibleDescription")
        Me.lblPercent.AccessibleName = resources.GetString("lblPercent.AccessibleName")
        Me.lblPercent.Anchor = CType(resources.GetObject("lblPercent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblPercent.AutoSize = CType(resources.GetObject("lblPercent.AutoSize"), Boolean)
        Me.lblPercent.BackColor = System.Drawing.Color.Transparent
        Me.lblPercent.Dock = CType(resources.GetObject("lblPercent.Dock"), System.Windows.Forms.DockStyle)
        Me.lblPercent.Enabled = CType(resources.GetObject("lblPercent.Enabled"), Boolean)
        Me.lblPercent.Font = CType(resources.GetObject("lblPercent.Font"), System.Drawing.Font)
        Me.lblPercent.Image = CType(resources.GetObject("lblPercent.Image"), System.Drawing.Image)
        Me.lblPercent.ImageAlign = CType(resources.GetObject("lblPercent.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblPercent.ImageIndex = CType(resources.GetObject("lblPercent.ImageIndex"), Integer)
        Me.lblPercent.ImeMode = CType(resources.GetObject("lblPercent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblPercent.Location = CType(resources.GetObject("lblPercent.Location"), System.Drawing.Point)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.RightToLeft = CType(resources.GetObject("lblPercent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblPercent.Size = CType(resources.GetObject("lblPercent.Size"), System.Drawing.Size)
        Me.lblPercent.TabIndex = CType(resources.GetObject("lblPercent.TabIndex"), Integer)
        Me.lblPercent.Text = resources.GetString("lblPercent.Text")
        Me.lblPercent.TextAlign = CType(resources.GetObject("lblPercent.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblPercent.Visible = CType(resources.GetObject("lblPercent.Visible"), Boolean)
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.AccessibleDescription = resources.GetString("ProgressBarControl.AccessibleDescription")
        Me.ProgressBarControl.AccessibleName = resources.GetString("ProgressBarControl.AccessibleName")
        Me.ProgressBarControl.Anchor = CType(resources.GetObject("ProgressBarControl.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarControl.BackgroundImage = CType(resources.GetObject("ProgressBarControl.BackgroundImage"), System.Drawing.Image)
        Me.ProgressBarControl.Dock = CType(resources.GetObject("ProgressBarControl.Dock"), System.Windows.Forms.DockStyle)
        Me.ProgressBarControl.Enabled = CType(resources.GetObject("ProgressBarControl.Enabled"), Boolean)
        Me.ProgressBarControl.Font = CType(resources.GetObject("ProgressBarControl.Font"), System.Drawing.Font)
        Me.ProgressBarControl.ImeMode = CType(resources.GetObject("ProgressBarControl.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ProgressBarControl.Location = CType(resources.GetObject("ProgressBarControl.Location"), System.Drawing.Point)
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.RightToLeft = CType(resources.GetObject("ProgressBarControl.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ProgressBarControl.Size = CType(resources.GetObject("ProgressBarControl.Size"), System.Drawing.Size)
        Me.ProgressBarControl.TabIndex = CType(resources.GetObject("ProgressBarControl.TabIndex"), Integer)
        Me.ProgressBarControl.Text = resources.GetString("ProgressBarControl.Text")
        Me.ProgressBarControl.Visible = CType(resources.GetObject("ProgressBarControl.Visible"), Boolean)
        '
        'EncryptingProgress
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.gbProgress)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.lblTitle)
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
        Me.Name = "EncryptingProgress"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.gbProgress.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
