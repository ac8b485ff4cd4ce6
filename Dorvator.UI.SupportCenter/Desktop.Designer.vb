<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Desktop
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
    Friend WithEvents butClose As System.Windows.Forms.Button

    Friend WithEvents gbSupportTickets As System.Windows.Forms.GroupBox
    Friend WithEvents butViewTicket As System.Windows.Forms.Button
    Friend WithEvents lstTickets As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblNumTickets As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Desktop))
        Me.butClose = New System.Windows.Forms.Button
        Me.gbSupportTickets = New System.Windows.Forms.GroupBox
        Me.butNew = New System.Windows.Forms.Button
        Me.butReply = New System.Windows.Forms.Button
        Me.butViewTicket = New System.Windows.Forms.Button
        Me.lstTickets = New System.Windows.Forms.ListView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblNumTickets = New System.Windows.Forms.Label
        Me.lblTitlePadding = New System.Windows.Forms.Label
        Me.pbLeft = New System.Windows.Forms.PictureBox
        Me.panTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.pbButtonRow = New System.Windows.Forms.PictureBox
        Me.gbSupportTickets.SuspendLayout()
        Me.panTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'butClose
        '
        Me.butClose.AccessibleDescription = resources.GetString("butClose.AccessibleDescription")
        Me.butClose.AccessibleName = resources.GetString("butClose.AccessibleName")
        Me.butClose.Anchor = CType(resources.GetObject("butClose.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butClose.BackgroundImage = CType(resources.GetObject("butClose.BackgroundImage"), System.Drawing.Image)
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.OK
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
        'gbSupportTickets
        '
        Me.gbSupportTickets.AccessibleDescription = resources.GetString("gbSupportTickets.AccessibleDescription")
        Me.gbSupportTickets.AccessibleName = resources.GetString("gbSupportTickets.AccessibleName")
        Me.gbSupportTickets.Anchor = CType(resources.GetObject("gbSupportTickets.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.gbSupportTickets.BackColor = System.Drawing.Color.Transparent
        Me.gbSupportTickets.BackgroundImage = CType(resources.GetObject("gbSupportTickets.BackgroundImage"), System.Drawing.Image)
        Me.gbSupportTickets.Controls.Add(Me.butNew)
        Me.gbSupportTickets.Controls.Add(Me.butReply)
        Me.gbSupportTickets.Controls.Add(Me.butViewTicket)
        Me.gbSupportTickets.Controls.Add(Me.lstTickets)
        Me.gbSupportTickets.Controls.Add(Me.lblNumTickets)
        Me.gbSupportTickets.Dock = CType(resources.GetObject("gbSupportTickets.Dock"), System.Windows.Forms.DockStyle)
        Me.gbSupportTickets.Enabled = CType(resources.GetObject("gbSupportTickets.Enabled"), Boolean)
        Me.gbSupportTickets.Font = CType(resources.GetObject("gbSupportTickets.Font"), System.Drawing.Font)
        Me.gbSupportTickets.ImeMode = CType(resources.GetObject("gbSupportTickets.ImeMode"), System.Windows.Forms.ImeMode)
        Me.gbSupportTickets.Location = CType(resources.GetObject("gbSupportTickets.Location"), System.Drawing.Point)
        Me.gbSupportTickets.Name = "gbSupportTickets"
        Me.gbSupportTickets.RightToLeft = CType(resources.GetObject("gbSupportTickets.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.gbSupportTickets.Size = CType(resources.GetObject("gbSupportTickets.Size"), System.Drawing.Size)
        Me.gbSupportTickets.TabIndex = CType(resources.GetObject("gbSupportTickets.TabIndex"), Integer)
        Me.gbSupportTickets.TabStop = False
        Me.gbSupportTickets.Text = resources.GetString("gbSupportTickets.Text")
        Me.gbSupportTickets.Visible = CType(resources.GetObject("gbSupportTickets.Visible"), Boolean)
        '
        'butNew
        '
        Me.butNew.AccessibleDescription = resources.GetString("butNew.AccessibleDescription")
        Me.butNew.AccessibleName = resources.GetString("butNew.AccessibleName")
        Me.butNew.Anchor = CType(resources.GetObject("butNew.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butNew.BackgroundImage = CType(resources.GetObject("butNew.BackgroundImage"), System.Drawing.Image)
        Me.butNew.Dock = CType(resources.GetObject("butNew.Dock"), System.Windows.Forms.DockStyle)
        Me.butNew.Enabled = CType(resources.GetObject("butNew.Enabled"), Boolean)
        Me.butNew.FlatStyle = CType(resources.GetObject("butNew.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butNew.Font = CType(resources.GetObject("butNew.Font"), System.Drawing.Font)
        Me.butNew.ForeColor = System.Drawing.Color.White
        Me.butNew.Image = CType(resources.GetObject("butNew.Image"), System.Drawing.Image)
        Me.butNew.ImageAlign = CType(resources.GetObject("butNew.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butNew.ImageIndex = CType(resources.GetObject("butNew.ImageIndex"), Integer)
        Me.butNew.ImeMode = CType(resources.GetObject("butNew.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butNew.Location = CType(resources.GetObject("butNew.Location"), System.Drawing.Point)
        Me.butNew.Name = "butNew"
        Me.butNew.RightToLeft = CType(resources.GetObject("butNew.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butNew.Size = CType(resources.GetObject("butNew.Size"), System.Drawing.Size)
        Me.butNew.TabIndex = CType(resources.GetObject("butNew.TabIndex"), Integer)
        Me.butNew.Text = resources.GetString("butNew.Text")
        Me.butNew.TextAlign = CType(resources.GetObject("butNew.TextAlign"), System.Drawing.ContentAlignment)
        Me.butNew.Visible = CType(resources.GetObject("butNew.Visible"), Boolean)
        '
        'butReply
        '
        Me.butReply.AccessibleDescription = resources.GetString("butReply.AccessibleDescription")
        Me.butReply.AccessibleName = resources.GetString("butReply.AccessibleName")
        Me.butReply.Anchor = CType(resources.GetObject("butReply.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butReply.BackgroundImage = CType(resources.GetObject("butReply.BackgroundImage"), System.Drawing.Image)
        Me.butReply.Dock = CType(resources.GetObject("butReply.Dock"), System.Windows.Forms.DockStyle)
        Me.butReply.Enabled = CType(resources.GetObject("butReply.Enabled"), Boolean)
        Me.butReply.FlatStyle = CType(resources.GetObject("butReply.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butReply.Font = CType(resources.GetObject("butReply.Font"), System.Drawing.Font)
        Me.butReply.ForeColor = System.Drawing.Color.White
        Me.butReply.Image = CType(resources.GetObject("butReply.Image"), System.Drawing.Image)
        Me.butReply.ImageAlign = CType(resources.GetObject("butReply.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butReply.ImageIndex = CType(resources.GetObject("butReply.ImageIndex"), Integer)
        Me.butReply.ImeMode = CType(resources.GetObject("butReply.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butReply.Location = CType(resources.GetObject("butReply.Location"), System.Drawing.Point)
        Me.butReply.Name = "butReply"
        Me.butReply.RightToLeft = CType(resources.GetObject("butReply.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butReply.Size = CType(resources.GetObject("butReply.Size"), System.Drawing.Size)
        Me.butReply.TabIndex = CType(resources.GetObject("butReply.TabIndex"), Integer)
        Me.butReply.Text = resources.GetString("butReply.Text")
        Me.butReply.TextAlign = CType(resources.GetObject("butReply.TextAlign"), System.Drawing.ContentAlignment)
        Me.butReply.Visible = CType(resources.GetObject("butReply.Visible"), Boolean)
        '
        'butViewTicket
        '
        Me.butViewTicket.AccessibleDescription = resources.GetString("butViewTicket.AccessibleDescription")
        Me.butViewTicket.AccessibleName = resources.GetString("butViewTicket.AccessibleName")
        Me.butViewTicket.Anchor = CType(resources.GetObject("butViewTicket.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butViewTicket.BackgroundImage = CType(resources.GetObject("butViewTicket.BackgroundImage"), System.Drawing.Image)
        Me.butViewTicket.Dock = CType(resources.GetObject("butViewTicket.Dock"), System.Windows.Forms.DockStyle)
        Me.butViewTicket.Enabled = CType(resources.GetObject("butViewTicket.Enabled"), Boolean)
        Me.butViewTicket.FlatStyle = CType(resources.GetObject("butViewTicket.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butViewTicket.Font = CType(resources.GetObject("butViewTicket.Font"), System.Drawing.Font)
        Me.butViewTicket.ForeColor = System.Drawing.Color.White
        Me.butViewTicket.Image = CType(resources.GetObject("butViewTicket.Image"), System.Drawing.Image)
        Me.butViewTicket.ImageAlign = CType(resources.GetObject("butViewTicket.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butViewTicket.ImageIndex = CType(resources.GetObject("butViewTicket.ImageIndex"), Integer)
        Me.butViewTicket.ImeMode = CType(resources.GetObject("butViewTicket.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butViewTicket.Location = CType(resources.GetObject("butViewTicket.Location"), System.Drawing.Point)
        Me.butViewTicket.Name = "butViewTicket"
        Me.butViewTicket.RightToLeft = CType(resources.GetObject("butViewTicket.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butViewTicket.Size = CType(resources.GetObject("butViewTicket.Size"), System.Drawing.Size)
        Me.butViewTicket.TabIndex = CType(resources.GetObject("butViewTicket.TabIndex"), Integer)
        Me.butViewTicket.Text = resources.GetString("butViewTicket.Text")
        Me.butViewTicket.TextAlign = CType(resources.GetObject("butViewTicket.TextAlign"), System.Drawing.ContentAlignment)
        Me.butViewTicket.Visible = CType(resources.GetObject("butViewTicket.Visible"), Boolean)
        '
        'lstTickets
        '
        Me.lstTickets.AccessibleDescription = resources.GetString("lstTickets.AccessibleDescription")
        Me.lstTickets.AccessibleName = resources.GetString("lstTickets.AccessibleName")
        Me.lstTickets.Alignment = CType(resources.GetObject("lstTickets.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.lstTickets.Anchor = CType(resources.GetObject("lstTickets.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstTickets.BackColor = System.Drawing.Color.White
        Me.lstTickets.BackgroundImage = CType(resources.GetObject("lstTickets.BackgroundImage"), System.Drawing.Image)
        Me.lstTickets.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTickets.Dock = CType(resources.GetObject("lstTickets.Dock"), System.Windows.Forms.DockStyle)
        Me.lstTickets.Enabled = CType(resources.GetObject("lstTickets.Enabled"), Boolean)
        Me.lstTickets.Font = CType(resources.GetObject("lstTickets.Font"), System.Drawing.Font)
        Me.lstTickets.ForeColor = System.Drawing.Color.Black
        Me.lstTickets.HideSelection = False
        Me.lstTickets.ImeMode = CType(resources.GetObject("lstTickets.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstTickets.LabelWrap = CType(resources.GetObject("lstTickets.LabelWrap"), Boolean)
        Me.lstTickets.LargeImageList = Me.ImageList1
        Me.lstTickets.Location = CType(resources.GetObject("lstTickets.Location"), System.Drawing.Point)
        Me.lstTickets.MultiSelect = False
        Me.lstTickets.Name = "lstTickets"
        Me.lstTickets.RightToLeft = CType(resources.GetObject("lstTickets.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstTickets.Size = CType(resources.GetObject("lstTickets.Size"), System.Drawing.Size)
        Me.lstTickets.TabIndex = CType(resources.GetObject("lstTickets.TabIndex"), Integer)
        Me.lstTickets.Text = resources.GetString("lstTickets.Text")
        Me.lstTickets.Visible = CType(resources.GetObject("lstTickets.Visible"), Boolean)
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.ImageList1.ImageSize = CType(resources.GetObject("ImageList1.ImageSize"), System.Drawing.Size)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'lblNumTickets
        '
        Me.lblNumTickets.AccessibleDescription = resources.GetString("lblNumTickets.AccessibleDescription")
        Me.lblNumTickets.AccessibleName = resources.GetString("lblNumTickets.AccessibleName")
        Me.lblNumTickets.Anchor = CType(resources.GetObject("lblNumTickets.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNumTickets.AutoSize = CType(resources.GetObject("lblNumTickets.AutoSize"), Boolean)
        Me.lblNumTickets.Dock = CType(resources.GetObject("lblNumTickets.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNumTickets.Enabled = CType(resources.GetObject("lblNumTickets.Enabled"), Boolean)
        Me.lblNumTickets.Font = CType(resources.GetObject("lblNumTickets.Font"), System.Drawing.Font)
        Me.lblNumTickets.Image = CType(resources.GetObject("lblNumTickets.Image"), System.Drawing.Image)
        Me.lblNumTickets.ImageAlign = CType(resources.GetObject("lblNumTickets.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblNumTickets.ImageIndex = CType(resources.GetObject("lblNumTickets.ImageIndex"), Integer)
        Me.lblNumTickets.ImeMode = CType(resources.GetObject("lblNumTickets.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblNumTickets.Location = CType(resources.GetObject("lblNumTickets.Location"), System.Drawing.Point)
        Me.lblNumTickets.Name = "lblNumTickets"
        Me.lblNumTickets.RightToLeft = CType(resources.GetObject("lblNumTickets.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblNumTickets.Size = CType(resources.GetObject("lblNumTickets.Size"), System.Drawing.Size)
        Me.lblNumTickets.TabIndex = CType(resources.GetObject("lblNumTickets.TabIndex"), Integer)
        Me.lblNumTickets.Text = resources.GetString("lblNumTickets.Text")
        Me.lblNumTickets.TextAlign = CType(resources.GetObject("lblNumTickets.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblNumTickets.Visible = CType(resources.GetObject("lblNumTickets.Visible"), Boolean)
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
        'Desktop
        '
        Me.AcceptButton = Me.butClose
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.butClose
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.lblTitlePadding)
        Me.Controls.Add(Me.pbLeft)
        Me.Controls.Add(Me.panTitle)
        Me.Controls.Add(Me.gbSupportTickets)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.pbButtonRow)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "Desktop"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.gbSupportTickets.ResumeLayout(False)
        Me.panTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents butReply As System.Windows.Forms.Button
    Friend WithEvents butNew As System.Windows.Forms.Button
    Friend WithEvents lblTitlePadding As System.Windows.Forms.Label
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pbButtonRow As System.Windows.Forms.PictureBox


End Class
