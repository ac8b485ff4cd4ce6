Imports System.Data
Partial Class Options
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
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblTitlePadding As System.Windows.Forms.Label
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents IconImageIist As System.Windows.Forms.ImageList
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Options))
        Me.lblTitlePadding = New System.Windows.Forms.Label()
        Me.pbLeft = New System.Windows.Forms.PictureBox()
        Me.panTitle = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.butOk = New System.Windows.Forms.Button()
        Me.pbButtonRow = New System.Windows.Forms.PictureBox()
        Me.lstObjects = New System.Windows.Forms.ListView()
        Me.IconImageIist = New System.Windows.Forms.ImageList(Me.components)
        Me.panRight = New System.Windows.Forms.Panel()
        Me.lblObjects = New System.Windows.Forms.Label()
        Me.lblAvailibleOptions = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.panTitle.SuspendLayout()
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
        'lstObjects
        '
        Me.lstObjects.AccessibleDescription = resources.GetString("lstObjects.AccessibleDescription")
        Me.lstObjects.AccessibleName = resources.GetString("lstObjects.AccessibleName")
        Me.lstObjects.Alignment = CType(resources.GetObject("lstObjects.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.lstObjects.Anchor = CType(resources.GetObject("lstObjects.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstObjects.BackColor = System.Drawing.Color.White
        Me.lstObjects.BackgroundImage = CType(resources.GetObject("lstObjects.BackgroundImage"), System.Drawing.Image)
        Me.lstObjects.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstObjects.Dock = CType(resources.GetObject("lstObjects.Dock"), System.Windows.Forms.DockStyle)
        Me.lstObjects.Enabled = CType(resources.GetObject("lstObjects.Enabled"), Boolean)
        Me.lstObjects.Font = CType(resources.GetObject("lstObjects.Font"), System.Drawing.Font)
        Me.lstObjects.ForeColor = System.Drawing.Color.Black
        Me.lstObjects.HideSelection = False
        Me.lstObjects.ImeMode = CType(resources.GetObject("lstObjects.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstObjects.LabelWrap = CType(resources.GetObject("lstObjects.LabelWrap"), Boolean)
        Me.lstObjects.LargeImageList = Me.IconImageIist
        Me.lstObjects.Location = CType(resources.GetObject("lstObjects.Location"), System.Drawing.Point)
        Me.lstObjects.MultiSelect = False
        Me.lstObjects.Name = "lstObjects"
        Me.lstObjects.RightToLeft = CType(resources.GetObject("lstObjects.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstObjects.Size = CType(resources.GetObject("lstObjects.Size"), System.Drawing.Size)
        Me.lstObjects.TabIndex = CType(resources.GetObject("lstObjects.TabIndex"), Integer)
        Me.lstObjects.Text = resources.GetString("lstObjects.Text")
        Me.lstObjects.Visible = CType(resources.GetObject("lstObjects.Visible"), Boolean)
        '
        'IconImageIist
        '
        Me.IconImageIist.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.IconImageIist.ImageSize = CType(resources.GetObject("IconImageIist.ImageSize"), System.Drawing.Size)
        Me.IconImageIist.ImageStream = CType(resources.GetObject("IconImageIist.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconImageIist.TransparentColor = System.Drawing.Color.Transparent
        '
        'panRight
        '
        Me.panRight.AccessibleDescription = resources.GetString("panRight.AccessibleDescription")
        Me.panRight.AccessibleName = resources.GetString("panRight.AccessibleName")
        Me.panRight.Anchor = CType(resources.GetObject("panRight.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panRight.AutoScroll = CType(resources.GetObject("panRight.AutoScroll"), Boolean)
        Me.panRight.AutoScrollMargin = CType(resources.GetObject("panRight.AutoScrollMargin"), System.Drawing.Size)
        Me.panRight.AutoScrollMinSize = CType(resources.GetObject("panRight.AutoScrollMinSize"), System.Drawing.Size)
        Me.panRight.BackColor = System.Drawing.Color.White
        Me.panRight.BackgroundImage = CType(resources.GetObject("panRight.BackgroundImage"), System.Drawing.Image)
        Me.panRight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panRight.Dock = CType(resources.GetObject("panRight.Dock"), System.Windows.Forms.DockStyle)
        Me.panRight.Enabled = CType(resources.GetObject("panRight.Enabled"), Boolean)
        Me.panRight.Font = CType(resources.GetObject("panRight.Font"), System.Drawing.Font)
        Me.panRight.ImeMode = CType(resources.GetObject("panRight.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panRight.Location = CType(resources.GetObject("panRight.Location"), System.Drawing.Point)
        Me.panRight.Name = "panRight"
        Me.panRight.RightToLeft = CType(resources.GetObject("panRight.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panRight.Size = CType(resources.GetObject("panRight.Size"), System.Drawing.Size)
        Me.panRight.TabIndex = CType(resources.GetObject("panRight.TabIndex"), Integer)
        Me.panRight.Text = resources.GetString("panRight.Text")
        Me.panRight.Visible = CType(resources.GetObject("panRight.Visible"), Boolean)
        '
        'lblObjects
        '
        Me.lblObjects.AccessibleDescription = resources.GetString("lblObjects.AccessibleDescription")
        Me.lblObjects.AccessibleName = resources.GetString("lblObjects.AccessibleName")
        Me.lblObjects.Anchor = CType(resources.GetObject("lblObjects.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblObjects.AutoSize = CType(resources.GetObject("lblObjects.AutoSize"), Boolean)
        Me.lblObjects.BackColor = System.Drawing.Color.Transparent
        Me.lblObjects.Dock = CType(resources.GetObject("lblObjects.Dock"), System.Windows.Forms.DockStyle)
        Me.lblObjects.Enabled = CType(resources.GetObject("lblObjects.Enabled"), Boolean)
        Me.lblObjects.Font = CType(resources.GetObject("lblObjects.Font"), System.Drawing.Font)
        Me.lblObjects.Image = CType(resources.GetObject("lblObjects.Image"), System.Drawing.Image)
        Me.lblObjects.ImageAlign = CType(resources.GetObject("lblObjects.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblObjects.ImageIndex = CType(resources.GetObject("lblObjects.ImageIndex"), Integer)
        Me.lblObjects.ImeMode = CType(resources.GetObject("lblObjects.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblObjects.Location = CType(resources.GetObject("lblObjects.Location"), System.Drawing.Point)
        Me.lblObjects.Name = "lblObjects"
        Me.lblObjects.RightToLeft = CType(resources.GetObject("lblObjects.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblObjects.Size = CType(resources.GetObject("lblObjects.Size"), System.Drawing.Size)
        Me.lblObjects.TabIndex = CType(resources.GetObject("lblObjects.TabIndex"), Integer)
        Me.lblObjects.Text = resources.GetString("lblObjects.Text")
        Me.lblObjects.TextAlign = CType(resources.GetObject("lblObjects.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblObjects.Visible = CType(resources.GetObject("lblObjects.Visible"), Boolean)
        '
        'lblAvailibleOptions
        '
        Me.lblAvailibleOptions.AccessibleDescription = resources.GetString("lblAvailibleOptions.AccessibleDescription")
        Me.lblAvailibleOptions.AccessibleName = resources.GetString("lblAvailibleOptions.AccessibleName")
        Me.lblAvailibleOptions.Anchor = CType(resources.GetObject("lblAvailibleOptions.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblAvailibleOptions.AutoSize = CType(resources.GetObject("lblAvailibleOptions.AutoSize"), Boolean)
        Me.lblAvailibleOptions.BackColor = System.Drawing.Color.Transparent
        Me.lblAvailibleOptions.Dock = CType(resources.GetObject("lblAvailibleOptions.Dock"), System.Windows.Forms.DockStyle)
        Me.lblAvailibleOptions.Enabled = CType(resources.GetObject("lblAvailibleOptions.Enabled"), Boolean)
        Me.lblAvailibleOptions.Font = CType(resources.GetObject("lblAvailibleOptions.Font"), System.Drawing.Font)
        Me.lblAvailibleOptions.Image = CType(resources.GetObject("lblAvailibleOptions.Image"), System.Drawing.Image)
        Me.lblAvailibleOptions.ImageAlign = CType(resources.GetObject("lblAvailibleOptions.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblAvailibleOptions.ImageIndex = CType(resources.GetObject("lblAvailibleOptions.ImageIndex"), Integer)
        Me.lblAvailibleOptions.ImeMode = CType(resources.GetObject("lblAvailibleOptions.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblAvailibleOptions.Location = CType(resources.GetObject("lblAvailibleOptions.Location"), System.Drawing.Point)
        Me.lblAvailibleOptions.Name = "lblAvailibleOptions"
        Me.lblAvailibleOptions.RightToLeft = CType(resources.GetObject("lblAvailibleOptions.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblAvailibleOptions.Size = CType(resources.GetObject("lblAvailibleOptions.Size"), System.Drawing.Size)
        Me.lblAvailibleOptions.TabIndex = CType(resources.GetObject("lblAvailibleOptions.TabIndex"), Integer)
        Me.lblAvailibleOptions.Text = resources.GetString("lblAvailibleOptions.Text")
        Me.lblAvailibleOptions.TextAlign = CType(resources.GetObject("lblAvailibleOptions.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblAvailibleOptions.Visible = CType(resources.GetObject("lblAvailibleOptions.Visible"), Boolean)
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = resources.GetString("FolderBrowserDialog1.Description")
        Me.FolderBrowserDialog1.SelectedPath = resources.GetString("FolderBrowserDialog1.SelectedPath")
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.ImageList1.ImageSize = CType(resources.GetObject("ImageList1.ImageSize"), System.Drawing.Size)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Options
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.lblAvailibleOptions)
        Me.Controls.Add(Me.lblObjects)
        Me.Controls.Add(Me.panRight)
        Me.Controls.Add(Me.lstObjects)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.pbButtonRow)
        Me.Controls.Add(Me.lblTitlePadding)
        Me.Controls.Add(Me.pbLeft)
        Me.Controls.Add(Me.panTitle)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Options"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.panTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents pbButtonRow As System.Windows.Forms.PictureBox
    Friend WithEvents lstObjects As System.Windows.Forms.ListView
    Friend WithEvents lblAvailibleOptions As System.Windows.Forms.Label
    Friend WithEvents panRight As System.Windows.Forms.Panel
    Friend WithEvents lblObjects As System.Windows.Forms.Label

End Class
