Option Explicit On 
Option Strict On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents lblLicenseKey As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblLicenseKeyGuid As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents pbButtonRow As System.Windows.Forms.PictureBox
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents gbWarning As System.Windows.Forms.GroupBox
    Friend WithEvents lblText As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AboutDialog))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.butOk = New System.Windows.Forms.Button()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.lblLicenseKey = New System.Windows.Forms.Label()
        Me.gbWarning = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblLicenseKeyGuid = New System.Windows.Forms.Label()
        Me.pbButtonRow = New System.Windows.Forms.PictureBox()
        Me.lblText = New System.Windows.Forms.Label()
        Me.gbWarning.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Resources.GetString("PictureBox1.AccessibleDescription")
        Me.PictureBox1.AccessibleName = Resources.GetString("PictureBox1.AccessibleName")
        Me.PictureBox1.Anchor = CType(Resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(Resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Dock = CType(Resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox1.Enabled = CType(Resources.GetObject("PictureBox1.Enabled"), Boolean)
        Me.PictureBox1.Font = CType(Resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        Me.PictureBox1.Image = CType(Resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = CType(Resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox1.Location = CType(Resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = CType(Resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox1.Size = CType(Resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        Me.PictureBox1.SizeMode = CType(Resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox1.TabIndex = CType(Resources.GetObject("PictureBox1.TabIndex"), Integer)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Text = Resources.GetString("PictureBox1.Text")
        Me.PictureBox1.Visible = CType(Resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'butOk
        '
        Me.butOk.AccessibleDescription = Resources.GetString("butOk.AccessibleDescription")
        Me.butOk.AccessibleName = Resources.GetString("butOk.AccessibleName")
        Me.butOk.Anchor = CType(Resources.GetObject("butOk.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butOk.BackgroundImage = CType(Resources.GetObject("butOk.BackgroundImage"), System.Drawing.Image)
        Me.butOk.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butOk.Dock = CType(Resources.GetObject("butOk.Dock"), System.Windows.Forms.DockStyle)
        Me.butOk.Enabled = CType(Resources.GetObject("butOk.Enabled"), Boolean)
        Me.butOk.FlatStyle = CType(Resources.GetObject("butOk.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butOk.Font = CType(Resources.GetObject("butOk.Font"), System.Drawing.Font)
        Me.butOk.Image = CType(Resources.GetObject("butOk.Image"), System.Drawing.Image)
        Me.butOk.ImageAlign = CType(Resources.GetObject("butOk.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butOk.ImageIndex = CType(Resources.GetObject("butOk.ImageIndex"), Integer)
        Me.butOk.ImeMode = CType(Resources.GetObject("butOk.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butOk.Location = CType(Resources.GetObject("butOk.Location"), System.Drawing.Point)
        Me.butOk.Name = "butOk"
        Me.butOk.RightToLeft = CType(Resources.GetObject("butOk.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butOk.Size = CType(Resources.GetObject("butOk.Size"), System.Drawing.Size)
        Me.butOk.TabIndex = CType(Resources.GetObject("butOk.TabIndex"), Integer)
        Me.butOk.Text = Resources.GetString("butOk.Text")
        Me.butOk.TextAlign = CType(Resources.GetObject("butOk.TextAlign"), System.Drawing.ContentAlignment)
        Me.butOk.Visible = CType(Resources.GetObject("butOk.Visible"), Boolean)
        '
        'lblName
        '
        Me.lblName.AccessibleDescription = Resources.GetString("lblName.AccessibleDescription")
        Me.lblName.AccessibleName = Resources.GetString("lblName.AccessibleName")
        Me.lblName.Anchor = CType(Resources.GetObject("lblName.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblName.AutoSize = CType(Resources.GetObject("lblName.AutoSize"), Boolean)
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Dock = CType(Resources.GetObject("lblName.Dock"), System.Windows.Forms.DockStyle)
        Me.lblName.Enabled = CType(Resources.GetObject("lblName.Enabled"), Boolean)
        Me.lblName.Font = CType(Resources.GetObject("lblName.Font"), System.Drawing.Font)
        Me.lblName.Image = CType(Resources.GetObject("lblName.Image"), System.Drawing.Image)
        Me.lblName.ImageAlign = CType(Resources.GetObject("lblName.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblName.ImageIndex = CType(Resources.GetObject("lblName.ImageIndex"), Integer)
        Me.lblName.ImeMode = CType(Resources.GetObject("lblName.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblName.Location = CType(Resources.GetObject("lblName.Location"), System.Drawing.Point)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = CType(Resources.GetObject("lblName.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblName.Size = CType(Resources.GetObject("lblName.Size"), System.Drawing.Size)
        Me.lblName.TabIndex = CType(Resources.GetObject("lblName.TabIndex"), Integer)
        Me.lblName.Text = Resources.GetString("lblName.Text")
        Me.lblName.TextAlign = CType(Resources.GetObject("lblName.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblName.Visible = CType(Resources.GetObject("lblName.Visible"), Boolean)
        '
        'lblVersion
        '
        Me.lblVersion.AccessibleDescription = Resources.GetString("lblVersion.AccessibleDescription")
        Me.lblVersion.AccessibleName = Resources.GetString("lblVersion.AccessibleName")
        Me.lblVersion.Anchor = CType(Resources.GetObject("lblVersion.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.AutoSize = CType(Resources.GetObject("lblVersion.AutoSize"), Boolean)
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Dock = CType(Resources.GetObject("lblVersion.Dock"), System.Windows.Forms.DockStyle)
        Me.lblVersion.Enabled = CType(Resources.GetObject("lblVersion.Enabled"), Boolean)
        Me.lblVersion.Font = CType(Resources.GetObject("lblVersion.Font"), System.Drawing.Font)
        Me.lblVersion.Image = CType(Resources.GetObject("lblVersion.Image"), System.Drawing.Image)
        Me.lblVersion.ImageAlign = CType(Resources.GetObject("lblVersion.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblVersion.ImageIndex = CType(Resources.GetObject("lblVersion.ImageIndex"), Integer)
        Me.lblVersion.ImeMode = CType(Resources.GetObject("lblVersion.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblVersion.Location = CType(Resources.GetObject("lblVersion.Location"), System.Drawing.Point)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = CType(Resources.GetObject("lblVersion.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblVersion.Size = CType(Resources.GetObject("lblVersion.Size"), System.Drawing.Size)
        Me.lblVersion.TabIndex = CType(Resources.GetObject("lblVersion.TabIndex"), Integer)
        Me.lblVersion.Text = Resources.GetString("lblVersion.Text")
        Me.lblVersion.TextAlign = CType(Resources.GetObject("lblVersion.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblVersion.Visible = CType(Resources.GetObject("lblVersion.Visible"), Boolean)
        '
        'lblCopyright
        '
        Me.lblCopyright.AccessibleDescription = Resources.GetString("lblCopyright.AccessibleDescription")
        Me.lblCopyright.AccessibleName = Resources.GetString("lblCopyright.AccessibleName")
        Me.lblCopyright.Anchor = CType(Resources.GetObject("lblCopyright.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCopyright.AutoSize = CType(Resources.GetObject("lblCopyright.AutoSize"), Boolean)
        Me.lblCopyright.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyright.Dock = CType(Resources.GetObject("lblCopyright.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCopyright.Enabled = CType(Resources.GetObject("lblCopyright.Enabled"), Boolean)
        Me.lblCopyright.Font = CType(Resources.GetObject("lblCopyright.Font"), System.Drawing.Font)
        Me.lblCopyright.Image = CType(Resources.GetObject("lblCopyright.Image"), System.Drawing.Image)
        Me.lblCopyright.ImageAlign = CType(Resources.GetObject("lblCopyright.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCopyright.ImageIndex = CType(Resources.GetObject("lblCopyright.ImageIndex"), Integer)
        Me.lblCopyright.ImeMode = CType(Resources.GetObject("lblCopyright.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCopyright.Location = CType(Resources.GetObject("lblCopyright.Location"), System.Drawing.Point)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.RightToLeft = CType(Resources.GetObject("lblCopyright.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCopyright.Size = CType(Resources.GetObject("lblCopyright.Size"), System.Drawing.Size)
        Me.lblCopyright.TabIndex = CType(Resources.GetObject("lblCopyright.TabIndex"), Integer)
        Me.lblCopyright.Text = Resources.GetString("lblCopyright.Text")
        Me.lblCopyright.TextAlign = CType(Resources.GetObject("lblCopyright.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCopyright.Visible = CType(Resources.GetObject("lblCopyright.Visible"), Boolean)
        '
        'lblLicenseKey
        '
        Me.lblLicenseKey.AccessibleDescription = Resources.GetString("lblLicenseKey.AccessibleDescription")
        Me.lblLicenseKey.AccessibleName = Resources.GetString("lblLicenseKey.AccessibleName")
        Me.lblLicenseKey.Anchor = CType(Resources.GetObject("lblLicenseKey.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblLicenseKey.AutoSize = CType(Resources.GetObject("lblLicenseKey.AutoSize"), Boolean)
        Me.lblLicenseKey.BackColor = System.Drawing.Color.Transparent
        Me.lblLicenseKey.Dock = CType(Resources.GetObject("lblLicenseKey.Dock"), System.Windows.Forms.DockStyle)
        Me.lblLicenseKey.Enabled = CType(Resources.GetObject("lblLicenseKey.Enabled"), Boolean)
        Me.lblLicenseKey.Font = CType(Resources.GetObject("lblLicenseKey.Font"), System.Drawing.Font)
        Me.lblLicenseKey.Image = CType(Resources.GetObject("lblLicenseKey.Image"), System.Drawing.Image)
        Me.lblLicenseKey.ImageAlign = CType(Resources.GetObject("lblLicenseKey.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblLicenseKey.ImageIndex = CType(Resources.GetObject("lblLicenseKey.ImageIndex"), Integer)
        Me.lblLicenseKey.ImeMode = CType(Resources.GetObject("lblLicenseKey.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblLicenseKey.Location = CType(Resources.GetObject("lblLicenseKey.Location"), System.Drawing.Point)
        Me.lblLicenseKey.Name = "lblLicenseKey"
        Me.lblLicenseKey.RightToLeft = CType(Resources.GetObject("lblLicenseKey.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblLicenseKey.Size = CType(Resources.GetObject("lblLicenseKey.Size"), System.Drawing.Size)
        Me.lblLicenseKey.TabIndex = CType(Resources.GetObject("lblLicenseKey.TabIndex"), Integer)
        Me.lblLicenseKey.Text = Resources.GetString("lblLicenseKey.Text")
        Me.lblLicenseKey.TextAlign = CType(Resources.GetObject("lblLicenseKey.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblLicenseKey.Visible = CType(Resources.GetObject("lblLicenseKey.Visible"), Boolean)
        '
        'gbWarning
        '
        Me.gbWarning.AccessibleDescription = Resources.GetString("gbWarning.AccessibleDescription")
        Me.gbWarning.AccessibleName = Resources.GetString("gbWarning.AccessibleName")
        Me.gbWarning.Anchor = CType(Resources.GetObject("gbWarning.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbWarning.BackColor = System.Drawing.Color.Transparent
        Me.gbWarning.BackgroundImage = CType(Resources.GetObject("gbWarning.BackgroundImage"), System.Drawing.Image)
        Me.gbWarning.Controls.Add(Me.Label4)
        Me.gbWarning.Dock = CType(Resources.GetObject("gbWarning.Dock"), System.Windows.Forms.DockStyle)
        Me.gbWarning.Enabled = CType(Resources.GetObject("gbWarning.Enabled"), Boolean)
        Me.gbWarning.Font = CType(Resources.GetObject("gbWarning.Font"), System.Drawing.Font)
        Me.gbWarning.ImeMode = CType(Resources.GetObject("gbWarning.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbWarning.Location = CType(Resources.GetObject("gbWarning.Location"), System.Drawing.Point)
        Me.gbWarning.Name = "gbWarning"
        Me.gbWarning.RightToLeft = CType(Resources.GetObject("gbWarning.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbWarning.Size = CType(Resources.GetObject("gbWarning.Size"), System.Drawing.Size)
        Me.gbWarning.TabIndex = CType(Resources.GetObject("gbWarning.TabIndex"), Integer)
        Me.gbWarning.TabStop = False
        Me.gbWarning.Text = Resources.GetString("gbWarning.Text")
        Me.gbWarning.Visible = CType(Resources.GetObject("gbWarning.Visible"), Boolean)
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Resources.GetString("Label4.AccessibleDescription")
        Me.Label4.AccessibleName = Resources.GetString("Label4.AccessibleName")
        Me.Label4.Anchor = CType(Resources.GetObject("Label4.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = CType(Resources.GetObject("Label4.AutoSize"), Boolean)
        Me.Label4.Dock = CType(Resources.GetObject("Label4.Dock"), System.Windows.Forms.DockStyle)
        Me.Label4.Enabled = CType(Resources.GetObject("Label4.Enabled"), Boolean)
        Me.Label4.Font = CType(Resources.GetObject("Label4.Font"), System.Drawing.Font)
        Me.Label4.Image = CType(Resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = CType(Resources.GetObject("Label4.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label4.ImageIndex = CType(Resources.GetObject("Label4.ImageIndex"), Integer)
        Me.Label4.ImeMode = CType(Resources.GetObject("Label4.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label4.Location = CType(Resources.GetObject("Label4.Location"), System.Drawing.Point)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = CType(Resources.GetObject("Label4.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label4.Size = CType(Resources.GetObject("Label4.Size"), System.Drawing.Size)
        Me.Label4.TabIndex = CType(Resources.GetObject("Label4.TabIndex"), Integer)
        Me.Label4.Text = Resources.GetString("Label4.Text")
        Me.Label4.TextAlign = CType(Resources.GetObject("Label4.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label4.Visible = CType(Resources.GetObject("Label4.Visible"), Boolean)
        '
        'lblLicenseKeyGuid
        '
        Me.lblLicenseKeyGuid.AccessibleDescription = Resources.GetString("lblLicenseKeyGuid.AccessibleDescription")
        Me.lblLicenseKeyGuid.AccessibleName = Resources.GetString("lblLicenseKeyGuid.AccessibleName")
        Me.lblLicenseKeyGuid.Anchor = CType(Resources.GetObject("lblLicenseKeyGuid.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblLicenseKeyGuid.AutoSize = CType(Resources.GetObject("lblLicenseKeyGuid.AutoSize"), Boolean)
        Me.lblLicenseKeyGuid.BackColor = System.Drawing.Color.Transparent
        Me.lblLicenseKeyGuid.Dock = CType(Resources.GetObject("lblLicenseKeyGuid.Dock"), System.Windows.Forms.DockStyle)
        Me.lblLicenseKeyGuid.Enabled = CType(Resources.GetObject("lblLicenseKeyGuid.Enabled"), Boolean)
        Me.lblLicenseKeyGuid.Font = CType(Resources.GetObject("lblLicenseKeyGuid.Font"), System.Drawing.Font)
        Me.lblLicenseKeyGuid.Image = CType(Resources.GetObject("lblLicenseKeyGuid.Image"), System.Drawing.Image)
        Me.lblLicenseKeyGuid.ImageAlign = CType(Resources.GetObject("lblLicenseKeyGuid.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblLicenseKeyGuid.ImageIndex = CType(Resources.GetObject("lblLicenseKeyGuid.ImageIndex"), Integer)
        Me.lblLicenseKeyGuid.ImeMode = CType(Resources.GetObject("lblLicenseKeyGuid.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblLicenseKeyGuid.Location = CType(Resources.GetObject("lblLicenseKeyGuid.Location"), System.Drawing.Point)
        Me.lblLicenseKeyGuid.Name = "lblLicenseKeyGuid"
        Me.lblLicenseKeyGuid.RightToLeft = CType(Resources.GetObject("lblLicenseKeyGuid.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblLicenseKeyGuid.Size = CType(Resources.GetObject("lblLicenseKeyGuid.Size"), System.Drawing.Size)
        Me.lblLicenseKeyGuid.TabIndex = CType(Resources.GetObject("lblLicenseKeyGuid.TabIndex"), Integer)
        Me.lblLicenseKeyGuid.Text = Resources.GetString("lblLicenseKeyGuid.Text")
        Me.lblLicenseKeyGuid.TextAlign = CType(Resources.GetObject("lblLicenseKeyGuid.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblLicenseKeyGuid.Visible = CType(Resources.GetObject("lblLicenseKeyGuid.Visible"), Boolean)
        '
        'pbButtonRow
        '
        Me.pbButtonRow.AccessibleDescription = Resources.GetString("pbButtonRow.AccessibleDescription")
        Me.pbButtonRow.AccessibleName = Resources.GetString("pbButtonRow.AccessibleName")
        Me.pbButtonRow.Anchor = CType(Resources.GetObject("pbButtonRow.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbButtonRow.BackColor = System.Drawing.SystemColors.Control
        Me.pbButtonRow.BackgroundImage = CType(Resources.GetObject("pbButtonRow.BackgroundImage"), System.Drawing.Image)
        Me.pbButtonRow.Dock = CType(Resources.GetObject("pbButtonRow.Dock"), System.Windows.Forms.DockStyle)
        Me.pbButtonRow.Enabled = CType(Resources.GetObject("pbButtonRow.Enabled"), Boolean)
        Me.pbButtonRow.Font = CType(Resources.GetObject("pbButtonRow.Font"), System.Drawing.Font)
        Me.pbButtonRow.Image = CType(Resources.GetObject("pbButtonRow.Image"), System.Drawing.Image)
        Me.pbButtonRow.ImeMode = CType(Resources.GetObject("pbButtonRow.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbButtonRow.Location = CType(Resources.GetObject("pbButtonRow.Location"), System.Drawing.Point)
        Me.pbButtonRow.Name = "pbButtonRow"
        Me.pbButtonRow.RightToLeft = CType(Resources.GetObject("pbButtonRow.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbButtonRow.Size = CType(Resources.GetObject("pbButtonRow.Size"), System.Drawing.Size)
        Me.pbButtonRow.SizeMode = CType(Resources.GetObject("pbButtonRow.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.pbButtonRow.TabIndex = CType(Resources.GetObject("pbButtonRow.TabIndex"), Integer)
        Me.pbButtonRow.TabStop = False
        Me.pbButtonRow.Text = Resources.GetString("pbButtonRow.Text")
        Me.pbButtonRow.Visible = CType(Resources.GetObject("pbButtonRow.Visible"), Boolean)
        '
        'lblText
        '
        Me.lblText.AccessibleDescription = Resources.GetString("lblText.AccessibleDescription")
        Me.lblText.AccessibleName = Resources.GetString("lblText.AccessibleName")
        Me.lblText.Anchor = CType(Resources.GetObject("lblText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblText.AutoSize = CType(Resources.GetObject("lblText.AutoSize"), Boolean)
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Dock = CType(Resources.GetObject("lblText.Dock"), System.Windows.Forms.DockStyle)
        Me.lblText.Enabled = CType(Resources.GetObject("lblText.Enabled"), Boolean)
        Me.lblText.Font = CType(Resources.GetObject("lblText.Font"), System.Drawing.Font)
        Me.lblText.Image = CType(Resources.GetObject("lblText.Image"), System.Drawing.Image)
        Me.lblText.ImageAlign = CType(Resources.GetObject("lblText.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblText.ImageIndex = CType(Resources.GetObject("lblText.ImageIndex"), Integer)
        Me.lblText.ImeMode = CType(Resources.GetObject("lblText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblText.Location = CType(Resources.GetObject("lblText.Location"), System.Drawing.Point)
        Me.lblText.Name = "lblText"
        Me.lblText.RightToLeft = CType(Resources.GetObject("lblText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblText.Size = CType(Resources.GetObject("lblText.Size"), System.Drawing.Size)
        Me.lblText.TabIndex = CType(Resources.GetObject("lblText.TabIndex"), Integer)
        Me.lblText.Text = Resources.GetString("lblText.Text")
        Me.lblText.TextAlign = CType(Resources.GetObject("lblText.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblText.Visible = CType(Resources.GetObject("lblText.Visible"), Boolean)
        '
        'AboutDialog
        '
        Me.AcceptButton = Me.butOk
        Me.AccessibleDescription = Resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = Resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(Resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(Resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(Resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(Resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(Resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.butOk
        Me.ClientSize = CType(Resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.lblLicenseKeyGuid)
        Me.Controls.Add(Me.gbWarning)
        Me.Controls.Add(Me.lblLicenseKey)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pbButtonRow)
        Me.Enabled = CType(Resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(Resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(Resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(Resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(Resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(Resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(Resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "AboutDialog"
        Me.RightToLeft = CType(Resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(Resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = Resources.GetString("$this.Text")
        Me.gbWarning.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
