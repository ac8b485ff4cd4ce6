Partial Class TemplateList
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

    Friend WithEvents lstTemplates As System.Windows.Forms.ListView
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents panSelectTemplate As System.Windows.Forms.Panel
    Friend WithEvents pbSelect As System.Windows.Forms.PictureBox
    Friend WithEvents pbText As System.Windows.Forms.Panel
    Friend WithEvents lblAvailibleTemplates As System.Windows.Forms.Label
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents lblNameDesc As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAvailable As System.Windows.Forms.Label
    Friend WithEvents lblTitlePadding As System.Windows.Forms.Label
    Friend WithEvents pbLeft As System.Windows.Forms.PictureBox
    Friend WithEvents panTitle As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents pbButtonRow As System.Windows.Forms.PictureBox
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents rdoSmallIcons As System.Windows.Forms.RadioButton
    Friend WithEvents rdoLargeIcons As System.Windows.Forms.RadioButton
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblFilename As System.Windows.Forms.Label
    Friend WithEvents butOpenFile As System.Windows.Forms.Button
    Friend WithEvents txtDescription As System.Windows.Forms.RichTextBox
    Friend WithEvents txtModified As System.Windows.Forms.Label
    Friend WithEvents txtCreated As System.Windows.Forms.Label
    Friend WithEvents lblModified As System.Windows.Forms.Label
    Friend WithEvents lblCreated As System.Windows.Forms.Label
    Friend WithEvents txtFilename As System.Windows.Forms.TextBox
    Friend WithEvents butTest As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(TemplateList))
        Me.pbSelect = New System.Windows.Forms.PictureBox
        Me.panSelectTemplate = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblNameDesc = New System.Windows.Forms.Label
        Me.lblHelp = New System.Windows.Forms.Label
        Me.lblAvailibleTemplates = New System.Windows.Forms.Label
        Me.lstTemplates = New System.Windows.Forms.ListView
        Me.butCancel = New System.Windows.Forms.Button
        Me.pbText = New System.Windows.Forms.Panel
        Me.txtModified = New System.Windows.Forms.Label
        Me.txtCreated = New System.Windows.Forms.Label
        Me.lblModified = New System.Windows.Forms.Label
        Me.lblCreated = New System.Windows.Forms.Label
        Me.txtDescription = New System.Windows.Forms.RichTextBox
        Me.lblFilename = New System.Windows.Forms.Label
        Me.txtFilename = New System.Windows.Forms.TextBox
        Me.butOpenFile = New System.Windows.Forms.Button
        Me.lblDescription = New System.Windows.Forms.Label
        Me.rdoSmallIcons = New System.Windows.Forms.RadioButton
        Me.rdoLargeIcons = New System.Windows.Forms.RadioButton
        Me.lblAvailable = New System.Windows.Forms.Label
        Me.lblTitlePadding = New System.Windows.Forms.Label
        Me.pbLeft = New System.Windows.Forms.PictureBox
        Me.panTitle = New System.Windows.Forms.Panel
        Me.lblTitle = New System.Windows.Forms.Label
        Me.pbButtonRow = New System.Windows.Forms.PictureBox
        Me.butOk = New System.Windows.Forms.Button
        Me.butTest = New System.Windows.Forms.Button
        Me.panSelectTemplate.SuspendLayout()
        Me.pbText.SuspendLayout()
        Me.panTitle.SuspendLayout()
        Me.SuspendLayout()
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
        'lstTemplates
        '
        Me.lstTemplates.AccessibleDescription = resources.GetString("lstTemplates.AccessibleDescription")
        Me.lstTemplates.AccessibleName = resources.GetString("lstTemplates.AccessibleName")
        Me.lstTemplates.Activation = System.Windows.Forms.ItemActivation.TwoClick
        Me.lstTemplates.Alignment = CType(resources.GetObject("lstTemplates.Alignment"), System.Windows.Forms.ListViewAlignment)
        Me.lstTemplates.Anchor = CType(resources.GetObject("lstTemplates.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lstTemplates.BackColor = System.Drawing.Color.White
        Me.lstTemplates.BackgroundImage = CType(resources.GetObject("lstTemplates.BackgroundImage"), System.Drawing.Image)
        Me.lstTemplates.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstTemplates.Dock = CType(resources.GetObject("lstTemplates.Dock"), System.Windows.Forms.DockStyle)
        Me.lstTemplates.Enabled = CType(resources.GetObject("lstTemplates.Enabled"), Boolean)
        Me.lstTemplates.Font = CType(resources.GetObject("lstTemplates.Font"), System.Drawing.Font)
        Me.lstTemplates.ForeColor = System.Drawing.Color.Black
        Me.lstTemplates.GridLines = True
        Me.lstTemplates.HideSelection = False
        Me.lstTemplates.ImeMode = CType(resources.GetObject("lstTemplates.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lstTemplates.LabelWrap = CType(resources.GetObject("lstTemplates.LabelWrap"), Boolean)
        Me.lstTemplates.Location = CType(resources.GetObject("lstTemplates.Location"), System.Drawing.Point)
        Me.lstTemplates.MultiSelect = False
        Me.lstTemplates.Name = "lstTemplates"
        Me.lstTemplates.RightToLeft = CType(resources.GetObject("lstTemplates.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lstTemplates.Size = CType(resources.GetObject("lstTemplates.Size"), System.Drawing.Size)
        Me.lstTemplates.TabIndex = CType(resources.GetObject("lstTemplates.TabIndex"), Integer)
        Me.lstTemplates.Text = resources.GetString("lstTemplates.Text")
        Me.lstTemplates.Visible = CType(resources.GetObject("lstTemplates.Visible"), Boolean)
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
        'pbText
        '
        Me.pbText.AccessibleDescription = resources.GetString("pbText.AccessibleDescription")
        Me.pbText.AccessibleName = resources.GetString("pbText.AccessibleName")
        Me.pbText.Anchor = CType(resources.GetObject("pbText.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbText.AutoScroll = CType(resources.GetObject("pbText.AutoScroll"), Boolean)
        Me.pbText.AutoScrollMargin = CType(resources.GetObject("pbText.AutoScrollMargin"), System.Drawing.Size)
        Me.pbText.AutoScrollMinSize = CType(resources.GetObject("pbText.AutoScrollMinSize"), System.Drawing.Size)
        Me.pbText.BackColor = System.Drawing.Color.White
        Me.pbText.BackgroundImage = CType(resources.GetObject("pbText.BackgroundImage"), System.Drawing.Image)
        Me.pbText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbText.Controls.Add(Me.butTest)
        Me.pbText.Controls.Add(Me.txtModified)
        Me.pbText.Controls.Add(Me.txtCreated)
        Me.pbText.Controls.Add(Me.lblModified)
        Me.pbText.Controls.Add(Me.lblCreated)
        Me.pbText.Controls.Add(Me.txtDescription)
        Me.pbText.Controls.Add(Me.lblFilename)
        Me.pbText.Controls.Add(Me.txtFilename)
        Me.pbText.Controls.Add(Me.butOpenFile)
        Me.pbText.Controls.Add(Me.lblDescription)
        Me.pbText.Controls.Add(Me.rdoSmallIcons)
        Me.pbText.Controls.Add(Me.rdoLargeIcons)
        Me.pbText.Controls.Add(Me.lblAvailable)
        Me.pbText.Controls.Add(Me.lstTemplates)
        Me.pbText.Dock = CType(resources.GetObject("pbText.Dock"), System.Windows.Forms.DockStyle)
        Me.pbText.Enabled = CType(resources.GetObject("pbText.Enabled"), Boolean)
        Me.pbText.Font = CType(resources.GetObject("pbText.Font"), System.Drawing.Font)
        Me.pbText.ForeColor = System.Drawing.Color.Black
        Me.pbText.ImeMode = CType(resources.GetObject("pbText.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbText.Location = CType(resources.GetObject("pbText.Location"), System.Drawing.Point)
        Me.pbText.Name = "pbText"
        Me.pbText.RightToLeft = CType(resources.GetObject("pbText.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbText.Size = CType(resources.GetObject("pbText.Size"), System.Drawing.Size)
        Me.pbText.TabIndex = CType(resources.GetObject("pbText.TabIndex"), Integer)
        Me.pbText.Text = resources.GetString("pbText.Text")
        Me.pbText.Visible = CType(resources.GetObject("pbText.Visible"), Boolean)
        '
        'txtModified
        '
        Me.txtModified.AccessibleDescription = resources.GetString("txtModified.AccessibleDescription")
        Me.txtModified.AccessibleName = resources.GetString("txtModified.AccessibleName")
        Me.txtModified.Anchor = CType(resources.GetObject("txtModified.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtModified.AutoSize = CType(resources.GetObject("txtModified.AutoSize"), Boolean)
        Me.txtModified.Dock = CType(resources.GetObject("txtModified.Dock"), System.Windows.Forms.DockStyle)
        Me.txtModified.Enabled = CType(resources.GetObject("txtModified.Enabled"), Boolean)
        Me.txtModified.Font = CType(resources.GetObject("txtModified.Font"), System.Drawing.Font)
        Me.txtModified.Image = CType(resources.GetObject("txtModified.Image"), System.Drawing.Image)
        Me.txtModified.ImageAlign = CType(resources.GetObject("txtModified.ImageAlign"), System.Drawing.ContentAlignment)
        Me.txtModified.ImageIndex = CType(resources.GetObject("txtModified.ImageIndex"), Integer)
        Me.txtModified.ImeMode = CType(resources.GetObject("txtModified.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtModified.Location = CType(resources.GetObject("txtModified.Location"), System.Drawing.Point)
        Me.txtModified.Name = "txtModified"
        Me.txtModified.RightToLeft = CType(resources.GetObject("txtModified.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtModified.Size = CType(resources.GetObject("txtModified.Size"), System.Drawing.Size)
        Me.txtModified.TabIndex = CType(resources.GetObject("txtModified.TabIndex"), Integer)
        Me.txtModified.Text = resources.GetString("txtModified.Text")
        Me.txtModified.TextAlign = CType(resources.GetObject("txtModified.TextAlign"), System.Drawing.ContentAlignment)
        Me.txtModified.Visible = CType(resources.GetObject("txtModified.Visible"), Boolean)
        '
        'txtCreated
        '
        Me.txtCreated.AccessibleDescription = resources.GetString("txtCreated.AccessibleDescription")
        Me.txtCreated.AccessibleName = resources.GetString("txtCreated.AccessibleName")
        Me.txtCreated.Anchor = CType(resources.GetObject("txtCreated.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtCreated.AutoSize = CType(resources.GetObject("txtCreated.AutoSize"), Boolean)
        Me.txtCreated.Dock = CType(resources.GetObject("txtCreated.Dock"), System.Windows.Forms.DockStyle)
        Me.txtCreated.Enabled = CType(resources.GetObject("txtCreated.Enabled"), Boolean)
        Me.txtCreated.Font = CType(resources.GetObject("txtCreated.Font"), System.Drawing.Font)
        Me.txtCreated.Image = CType(resources.GetObject("txtCreated.Image"), System.Drawing.Image)
        Me.txtCreated.ImageAlign = CType(resources.GetObject("txtCreated.ImageAlign"), System.Drawing.ContentAlignment)
        Me.txtCreated.ImageIndex = CType(resources.GetObject("txtCreated.ImageIndex"), Integer)
        Me.txtCreated.ImeMode = CType(resources.GetObject("txtCreated.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtCreated.Location = CType(resources.GetObject("txtCreated.Location"), System.Drawing.Point)
        Me.txtCreated.Name = "txtCreated"
        Me.txtCreated.RightToLeft = CType(resources.GetObject("txtCreated.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtCreated.Size = CType(resources.GetObject("txtCreated.Size"), System.Drawing.Size)
        Me.txtCreated.TabIndex = CType(resources.GetObject("txtCreated.TabIndex"), Integer)
        Me.txtCreated.Text = resources.GetString("txtCreated.Text")
        Me.txtCreated.TextAlign = CType(resources.GetObject("txtCreated.TextAlign"), System.Drawing.ContentAlignment)
        Me.txtCreated.Visible = CType(resources.GetObject("txtCreated.Visible"), Boolean)
        '
        'lblModified
        '
        Me.lblModified.AccessibleDescription = resources.GetString("lblModified.AccessibleDescription")
        Me.lblModified.AccessibleName = resources.GetString("lblModified.AccessibleName")
        Me.lblModified.Anchor = CType(resources.GetObject("lblModified.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblModified.AutoSize = CType(resources.GetObject("lblModified.AutoSize"), Boolean)
        Me.lblModified.Dock = CType(resources.GetObject("lblModified.Dock"), System.Windows.Forms.DockStyle)
        Me.lblModified.Enabled = CType(resources.GetObject("lblModified.Enabled"), Boolean)
        Me.lblModified.Font = CType(resources.GetObject("lblModified.Font"), System.Drawing.Font)
        Me.lblModified.Image = CType(resources.GetObject("lblModified.Image"), System.Drawing.Image)
        Me.lblModified.ImageAlign = CType(resources.GetObject("lblModified.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblModified.ImageIndex = CType(resources.GetObject("lblModified.ImageIndex"), Integer)
        Me.lblModified.ImeMode = CType(resources.GetObject("lblModified.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblModified.Location = CType(resources.GetObject("lblModified.Location"), System.Drawing.Point)
        Me.lblModified.Name = "lblModified"
        Me.lblModified.RightToLeft = CType(resources.GetObject("lblModified.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblModified.Size = CType(resources.GetObject("lblModified.Size"), System.Drawing.Size)
        Me.lblModified.TabIndex = CType(resources.GetObject("lblModified.TabIndex"), Integer)
        Me.lblModified.Text = resources.GetString("lblModified.Text")
        Me.lblModified.TextAlign = CType(resources.GetObject("lblModified.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblModified.Visible = CType(resources.GetObject("lblModified.Visible"), Boolean)
        '
        'lblCreated
        '
        Me.lblCreated.AccessibleDescription = resources.GetString("lblCreated.AccessibleDescription")
        Me.lblCreated.AccessibleName = resources.GetString("lblCreated.AccessibleName")
        Me.lblCreated.Anchor = CType(resources.GetObject("lblCreated.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblCreated.AutoSize = CType(resources.GetObject("lblCreated.AutoSize"), Boolean)
        Me.lblCreated.Dock = CType(resources.GetObject("lblCreated.Dock"), System.Windows.Forms.DockStyle)
        Me.lblCreated.Enabled = CType(resources.GetObject("lblCreated.Enabled"), Boolean)
        Me.lblCreated.Font = CType(resources.GetObject("lblCreated.Font"), System.Drawing.Font)
        Me.lblCreated.Image = CType(resources.GetObject("lblCreated.Image"), System.Drawing.Image)
        Me.lblCreated.ImageAlign = CType(resources.GetObject("lblCreated.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblCreated.ImageIndex = CType(resources.GetObject("lblCreated.ImageIndex"), Integer)
        Me.lblCreated.ImeMode = CType(resources.GetObject("lblCreated.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblCreated.Location = CType(resources.GetObject("lblCreated.Location"), System.Drawing.Point)
        Me.lblCreated.Name = "lblCreated"
        Me.lblCreated.RightToLeft = CType(resources.GetObject("lblCreated.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblCreated.Size = CType(resources.GetObject("lblCreated.Size"), System.Drawing.Size)
        Me.lblCreated.TabIndex = CType(resources.GetObject("lblCreated.TabIndex"), Integer)
        Me.lblCreated.Text = resources.GetString("lblCreated.Text")
        Me.lblCreated.TextAlign = CType(resources.GetObject("lblCreated.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblCreated.Visible = CType(resources.GetObject("lblCreated.Visible"), Boolean)
        '
        'txtDescription
        '
        Me.txtDescription.AccessibleDescription = resources.GetString("txtDescription.AccessibleDescription")
        Me.txtDescription.AccessibleName = resources.GetString("txtDescription.AccessibleName")
        Me.txtDescription.Anchor = CType(resources.GetObject("txtDescription.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.AutoSize = CType(resources.GetObject("txtDescription.AutoSize"), Boolean)
        Me.txtDescription.BackColor = System.Drawing.Color.White
        Me.txtDescription.BackgroundImage = CType(resources.GetObject("txtDescription.BackgroundImage"), System.Drawing.Image)
        Me.txtDescription.BulletIndent = CType(resources.GetObject("txtDescription.BulletIndent"), Integer)
        Me.txtDescription.Dock = CType(resources.GetObject("txtDescription.Dock"), System.Windows.Forms.DockStyle)
        Me.txtDescription.Enabled = CType(resources.GetObject("txtDescription.Enabled"), Boolean)
        Me.txtDescription.Font = CType(resources.GetObject("txtDescription.Font"), System.Drawing.Font)
        Me.txtDescription.ForeColor = System.Drawing.Color.Black
        Me.txtDescription.ImeMode = CType(resources.GetObject("txtDescription.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtDescription.Location = CType(resources.GetObject("txtDescription.Location"), System.Drawing.Point)
        Me.txtDescription.MaxLength = CType(resources.GetObject("txtDescription.MaxLength"), Integer)
        Me.txtDescription.Multiline = CType(resources.GetObject("txtDescription.Multiline"), Boolean)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.RightMargin = CType(resources.GetObject("txtDescription.RightMargin"), Integer)
        Me.txtDescription.RightToLeft = CType(resources.GetObject("txtDescription.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtDescription.ScrollBars = CType(resources.GetObject("txtDescription.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
        Me.txtDescription.Size = CType(resources.GetObject("txtDescription.Size"), System.Drawing.Size)
        Me.txtDescription.TabIndex = CType(resources.GetObject("txtDescription.TabIndex"), Integer)
        Me.txtDescription.TabStop = False
        Me.txtDescription.Text = resources.GetString("txtDescription.Text")
        Me.txtDescription.Visible = CType(resources.GetObject("txtDescription.Visible"), Boolean)
        Me.txtDescription.WordWrap = CType(resources.GetObject("txtDescription.WordWrap"), Boolean)
        Me.txtDescription.ZoomFactor = CType(resources.GetObject("txtDescription.ZoomFactor"), Single)
        '
        'lblFilename
        '
        Me.lblFilename.AccessibleDescription = resources.GetString("lblFilename.AccessibleDescription")
        Me.lblFilename.AccessibleName = resources.GetString("lblFilename.AccessibleName")
        Me.lblFilename.Anchor = CType(resources.GetObject("lblFilename.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblFilename.AutoSize = CType(resources.GetObject("lblFilename.AutoSize"), Boolean)
        Me.lblFilename.Dock = CType(resources.GetObject("lblFilename.Dock"), System.Windows.Forms.DockStyle)
        Me.lblFilename.Enabled = CType(resources.GetObject("lblFilename.Enabled"), Boolean)
        Me.lblFilename.Font = CType(resources.GetObject("lblFilename.Font"), System.Drawing.Font)
        Me.lblFilename.Image = CType(resources.GetObject("lblFilename.Image"), System.Drawing.Image)
        Me.lblFilename.ImageAlign = CType(resources.GetObject("lblFilename.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblFilename.ImageIndex = CType(resources.GetObject("lblFilename.ImageIndex"), Integer)
        Me.lblFilename.ImeMode = CType(resources.GetObject("lblFilename.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblFilename.Location = CType(resources.GetObject("lblFilename.Location"), System.Drawing.Point)
        Me.lblFilename.Name = "lblFilename"
        Me.lblFilename.RightToLeft = CType(resources.GetObject("lblFilename.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblFilename.Size = CType(resources.GetObject("lblFilename.Size"), System.Drawing.Size)
        Me.lblFilename.TabIndex = CType(resources.GetObject("lblFilename.TabIndex"), Integer)
        Me.lblFilename.Text = resources.GetString("lblFilename.Text")
        Me.lblFilename.TextAlign = CType(resources.GetObject("lblFilename.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblFilename.Visible = CType(resources.GetObject("lblFilename.Visible"), Boolean)
        '
        'txtFilename
        '
        Me.txtFilename.AccessibleDescription = resources.GetString("txtFilename.AccessibleDescription")
        Me.txtFilename.AccessibleName = resources.GetString("txtFilename.AccessibleName")
        Me.txtFilename.Anchor = CType(resources.GetObject("txtFilename.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtFilename.AutoSize = CType(resources.GetObject("txtFilename.AutoSize"), Boolean)
        Me.txtFilename.BackColor = System.Drawing.Color.White
        Me.txtFilename.BackgroundImage = CType(resources.GetObject("txtFilename.BackgroundImage"), System.Drawing.Image)
        Me.txtFilename.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFilename.Dock = CType(resources.GetObject("txtFilename.Dock"), System.Windows.Forms.DockStyle)
        Me.txtFilename.Enabled = CType(resources.GetObject("txtFilename.Enabled"), Boolean)
        Me.txtFilename.Font = CType(resources.GetObject("txtFilename.Font"), System.Drawing.Font)
        Me.txtFilename.ImeMode = CType(resources.GetObject("txtFilename.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtFilename.Location = CType(resources.GetObject("txtFilename.Location"), System.Drawing.Point)
        Me.txtFilename.MaxLength = CType(resources.GetObject("txtFilename.MaxLength"), Integer)
        Me.txtFilename.Multiline = CType(resources.GetObject("txtFilename.Multiline"), Boolean)
        Me.txtFilename.Name = "txtFilename"
        Me.txtFilename.PasswordChar = CType(resources.GetObject("txtFilename.PasswordChar"), Char)
        Me.txtFilename.RightToLeft = CType(resources.GetObject("txtFilename.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtFilename.ScrollBars = CType(resources.GetObject("txtFilename.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtFilename.Size = CType(resources.GetObject("txtFilename.Size"), System.Drawing.Size)
        Me.txtFilename.TabIndex = CType(resources.GetObject("txtFilename.TabIndex"), Integer)
        Me.txtFilename.Text = resources.GetString("txtFilename.Text")
        Me.txtFilename.TextAlign = CType(resources.GetObject("txtFilename.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtFilename.Visible = CType(resources.GetObject("txtFilename.Visible"), Boolean)
        Me.txtFilename.WordWrap = CType(resources.GetObject("txtFilename.WordWrap"), Boolean)
        '
        'butOpenFile
        '
        Me.butOpenFile.AccessibleDescription = resources.GetString("butOpenFile.AccessibleDescription")
        Me.butOpenFile.AccessibleName = resources.GetString("butOpenFile.AccessibleName")
        Me.butOpenFile.Anchor = CType(resources.GetObject("butOpenFile.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butOpenFile.BackColor = System.Drawing.SystemColors.Control
        Me.butOpenFile.BackgroundImage = CType(resources.GetObject("butOpenFile.BackgroundImage"), System.Drawing.Image)
        Me.butOpenFile.Dock = CType(resources.GetObject("butOpenFile.Dock"), System.Windows.Forms.DockStyle)
        Me.butOpenFile.Enabled = CType(resources.GetObject("butOpenFile.Enabled"), Boolean)
        Me.butOpenFile.FlatStyle = CType(resources.GetObject("butOpenFile.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butOpenFile.Font = CType(resources.GetObject("butOpenFile.Font"), System.Drawing.Font)
        Me.butOpenFile.ForeColor = System.Drawing.Color.White
        Me.butOpenFile.Image = CType(resources.GetObject("butOpenFile.Image"), System.Drawing.Image)
        Me.butOpenFile.ImageAlign = CType(resources.GetObject("butOpenFile.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butOpenFile.ImageIndex = CType(resources.GetObject("butOpenFile.ImageIndex"), Integer)
        Me.butOpenFile.ImeMode = CType(resources.GetObject("butOpenFile.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butOpenFile.Location = CType(resources.GetObject("butOpenFile.Location"), System.Drawing.Point)
        Me.butOpenFile.Name = "butOpenFile"
        Me.butOpenFile.RightToLeft = CType(resources.GetObject("butOpenFile.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butOpenFile.Size = CType(resources.GetObject("butOpenFile.Size"), System.Drawing.Size)
        Me.butOpenFile.TabIndex = CType(resources.GetObject("butOpenFile.TabIndex"), Integer)
        Me.butOpenFile.Text = resources.GetString("butOpenFile.Text")
        Me.butOpenFile.TextAlign = CType(resources.GetObject("butOpenFile.TextAlign"), System.Drawing.ContentAlignment)
        Me.butOpenFile.Visible = CType(resources.GetObject("butOpenFile.Visible"), Boolean)
        '
        'lblDescription
        '
        Me.lblDescription.AccessibleDescription = resources.GetString("lblDescription.AccessibleDescription")
        Me.lblDescription.AccessibleName = resources.GetString("lblDescription.AccessibleName")
        Me.lblDescription.Anchor = CType(resources.GetObject("lblDescription.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblDescription.AutoSize = CType(resources.GetObject("lblDescription.AutoSize"), Boolean)
        Me.lblDescription.Dock = CType(resources.GetObject("lblDescription.Dock"), System.Windows.Forms.DockStyle)
        Me.lblDescription.Enabled = CType(resources.GetObject("lblDescription.Enabled"), Boolean)
        Me.lblDescription.Font = CType(resources.GetObject("lblDescription.Font"), System.Drawing.Font)
        Me.lblDescription.Image = CType(resources.GetObject("lblDescription.Image"), System.Drawing.Image)
        Me.lblDescription.ImageAlign = CType(resources.GetObject("lblDescription.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblDescription.ImageIndex = CType(resources.GetObject("lblDescription.ImageIndex"), Integer)
        Me.lblDescription.ImeMode = CType(resources.GetObject("lblDescription.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblDescription.Location = CType(resources.GetObject("lblDescription.Location"), System.Drawing.Point)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.RightToLeft = CType(resources.GetObject("lblDescription.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblDescription.Size = CType(resources.GetObject("lblDescription.Size"), System.Drawing.Size)
        Me.lblDescription.TabIndex = CType(resources.GetObject("lblDescription.TabIndex"), Integer)
        Me.lblDescription.Text = resources.GetString("lblDescription.Text")
        Me.lblDescription.TextAlign = CType(resources.GetObject("lblDescription.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblDescription.Visible = CType(resources.GetObject("lblDescription.Visible"), Boolean)
        '
        'rdoSmallIcons
        '
        Me.rdoSmallIcons.AccessibleDescription = resources.GetString("rdoSmallIcons.AccessibleDescription")
        Me.rdoSmallIcons.AccessibleName = resources.GetString("rdoSmallIcons.AccessibleName")
        Me.rdoSmallIcons.Anchor = CType(resources.GetObject("rdoSmallIcons.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdoSmallIcons.Appearance = CType(resources.GetObject("rdoSmallIcons.Appearance"), System.Windows.Forms.Appearance)
        Me.rdoSmallIcons.BackgroundImage = CType(resources.GetObject("rdoSmallIcons.BackgroundImage"), System.Drawing.Image)
        Me.rdoSmallIcons.CheckAlign = CType(resources.GetObject("rdoSmallIcons.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdoSmallIcons.Dock = CType(resources.GetObject("rdoSmallIcons.Dock"), System.Windows.Forms.DockStyle)
        Me.rdoSmallIcons.Enabled = CType(resources.GetObject("rdoSmallIcons.Enabled"), Boolean)
        Me.rdoSmallIcons.FlatStyle = CType(resources.GetObject("rdoSmallIcons.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdoSmallIcons.Font = CType(resources.GetObject("rdoSmallIcons.Font"), System.Drawing.Font)
        Me.rdoSmallIcons.Image = CType(resources.GetObject("rdoSmallIcons.Image"), System.Drawing.Image)
        Me.rdoSmallIcons.ImageAlign = CType(resources.GetObject("rdoSmallIcons.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdoSmallIcons.ImageIndex = CType(resources.GetObject("rdoSmallIcons.ImageIndex"), Integer)
        Me.rdoSmallIcons.ImeMode = CType(resources.GetObject("rdoSmallIcons.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdoSmallIcons.Location = CType(resources.GetObject("rdoSmallIcons.Location"), System.Drawing.Point)
        Me.rdoSmallIcons.Name = "rdoSmallIcons"
        Me.rdoSmallIcons.RightToLeft = CType(resources.GetObject("rdoSmallIcons.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdoSmallIcons.Size = CType(resources.GetObject("rdoSmallIcons.Size"), System.Drawing.Size)
        Me.rdoSmallIcons.TabIndex = CType(resources.GetObject("rdoSmallIcons.TabIndex"), Integer)
        Me.rdoSmallIcons.Text = resources.GetString("rdoSmallIcons.Text")
        Me.rdoSmallIcons.TextAlign = CType(resources.GetObject("rdoSmallIcons.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdoSmallIcons.Visible = CType(resources.GetObject("rdoSmallIcons.Visible"), Boolean)
        '
        'rdoLargeIcons
        '
        Me.rdoLargeIcons.AccessibleDescription = resources.GetString("rdoLargeIcons.AccessibleDescription")
        Me.rdoLargeIcons.AccessibleName = resources.GetString("rdoLargeIcons.AccessibleName")
        Me.rdoLargeIcons.Anchor = CType(resources.GetObject("rdoLargeIcons.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rdoLargeIcons.Appearance = CType(resources.GetObject("rdoLargeIcons.Appearance"), System.Windows.Forms.Appearance)
        Me.rdoLargeIcons.BackgroundImage = CType(resources.GetObject("rdoLargeIcons.BackgroundImage"), System.Drawing.Image)
        Me.rdoLargeIcons.CheckAlign = CType(resources.GetObject("rdoLargeIcons.CheckAlign"), System.Drawing.ContentAlignment)
        Me.rdoLargeIcons.Checked = True
        Me.rdoLargeIcons.Dock = CType(resources.GetObject("rdoLargeIcons.Dock"), System.Windows.Forms.DockStyle)
        Me.rdoLargeIcons.Enabled = CType(resources.GetObject("rdoLargeIcons.Enabled"), Boolean)
        Me.rdoLargeIcons.FlatStyle = CType(resources.GetObject("rdoLargeIcons.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.rdoLargeIcons.Font = CType(resources.GetObject("rdoLargeIcons.Font"), System.Drawing.Font)
        Me.rdoLargeIcons.Image = CType(resources.GetObject("rdoLargeIcons.Image"), System.Drawing.Image)
        Me.rdoLargeIcons.ImageAlign = CType(resources.GetObject("rdoLargeIcons.ImageAlign"), System.Drawing.ContentAlignment)
        Me.rdoLargeIcons.ImageIndex = CType(resources.GetObject("rdoLargeIcons.ImageIndex"), Integer)
        Me.rdoLargeIcons.ImeMode = CType(resources.GetObject("rdoLargeIcons.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rdoLargeIcons.Location = CType(resources.GetObject("rdoLargeIcons.Location"), System.Drawing.Point)
        Me.rdoLargeIcons.Name = "rdoLargeIcons"
        Me.rdoLargeIcons.RightToLeft = CType(resources.GetObject("rdoLargeIcons.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rdoLargeIcons.Size = CType(resources.GetObject("rdoLargeIcons.Size"), System.Drawing.Size)
        Me.rdoLargeIcons.TabIndex = CType(resources.GetObject("rdoLargeIcons.TabIndex"), Integer)
        Me.rdoLargeIcons.TabStop = True
        Me.rdoLargeIcons.Text = resources.GetString("rdoLargeIcons.Text")
        Me.rdoLargeIcons.TextAlign = CType(resources.GetObject("rdoLargeIcons.TextAlign"), System.Drawing.ContentAlignment)
        Me.rdoLargeIcons.Visible = CType(resources.GetObject("rdoLargeIcons.Visible"), Boolean)
        '
        'lblAvailable
        '
        Me.lblAvailable.AccessibleDescription = resources.GetString("lblAvailable.AccessibleDescription")
        Me.lblAvailable.AccessibleName = resources.GetString("lblAvailable.AccessibleName")
        Me.lblAvailable.Anchor = CType(resources.GetObject("lblAvailable.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblAvailable.AutoSize = CType(resources.GetObject("lblAvailable.AutoSize"), Boolean)
        Me.lblAvailable.Dock = CType(resources.GetObject("lblAvailable.Dock"), System.Windows.Forms.DockStyle)
        Me.lblAvailable.Enabled = CType(resources.GetObject("lblAvailable.Enabled"), Boolean)
        Me.lblAvailable.Font = CType(resources.GetObject("lblAvailable.Font"), System.Drawing.Font)
        Me.lblAvailable.Image = CType(resources.GetObject("lblAvailable.Image"), System.Drawing.Image)
        Me.lblAvailable.ImageAlign = CType(resources.GetObject("lblAvailable.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblAvailable.ImageIndex = CType(resources.GetObject("lblAvailable.ImageIndex"), Integer)
        Me.lblAvailable.ImeMode = CType(resources.GetObject("lblAvailable.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblAvailable.Location = CType(resources.GetObject("lblAvailable.Location"), System.Drawing.Point)
        Me.lblAvailable.Name = "lblAvailable"
        Me.lblAvailable.RightToLeft = CType(resources.GetObject("lblAvailable.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblAvailable.Size = CType(resources.GetObject("lblAvailable.Size"), System.Drawing.Size)
        Me.lblAvailable.TabIndex = CType(resources.GetObject("lblAvailable.TabIndex"), Integer)
        Me.lblAvailable.Text = resources.GetString("lblAvailable.Text")
        Me.lblAvailable.TextAlign = CType(resources.GetObject("lblAvailable.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblAvailable.Visible = CType(resources.GetObject("lblAvailable.Visible"), Boolean)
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
        'butTest
        '
        Me.butTest.AccessibleDescription = resources.GetString("butTest.AccessibleDescription")
        Me.butTest.AccessibleName = resources.GetString("butTest.AccessibleName")
        Me.butTest.Anchor = CType(resources.GetObject("butTest.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.butTest.BackColor = System.Drawing.SystemColors.Control
        Me.butTest.BackgroundImage = CType(resources.GetObject("butTest.BackgroundImage"), System.Drawing.Image)
        Me.butTest.Dock = CType(resources.GetObject("butTest.Dock"), System.Windows.Forms.DockStyle)
        Me.butTest.Enabled = CType(resources.GetObject("butTest.Enabled"), Boolean)
        Me.butTest.FlatStyle = CType(resources.GetObject("butTest.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.butTest.Font = CType(resources.GetObject("butTest.Font"), System.Drawing.Font)
        Me.butTest.ForeColor = System.Drawing.Color.White
        Me.butTest.Image = CType(resources.GetObject("butTest.Image"), System.Drawing.Image)
        Me.butTest.ImageAlign = CType(resources.GetObject("butTest.ImageAlign"), System.Drawing.ContentAlignment)
        Me.butTest.ImageIndex = CType(resources.GetObject("butTest.ImageIndex"), Integer)
        Me.butTest.ImeMode = CType(resources.GetObject("butTest.ImeMode"), System.Windows.Forms.ImeMode)
        Me.butTest.Location = CType(resources.GetObject("butTest.Location"), System.Drawing.Point)
        Me.butTest.Name = "butTest"
        Me.butTest.RightToLeft = CType(resources.GetObject("butTest.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.butTest.Size = CType(resources.GetObject("butTest.Size"), System.Drawing.Size)
        Me.butTest.TabIndex = CType(resources.GetObject("butTest.TabIndex"), Integer)
        Me.butTest.Text = resources.GetString("butTest.Text")
        Me.butTest.TextAlign = CType(resources.GetObject("butTest.TextAlign"), System.Drawing.ContentAlignment)
        Me.butTest.Visible = CType(resources.GetObject("butTest.Visible"), Boolean)
        '
        'TemplateList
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
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.lblTitlePadding)
        Me.Controls.Add(Me.pbLeft)
        Me.Controls.Add(Me.panTitle)
        Me.Controls.Add(Me.pbText)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.panSelectTemplate)
        Me.Controls.Add(Me.pbSelect)
        Me.Controls.Add(Me.pbButtonRow)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "TemplateList"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.panSelectTemplate.ResumeLayout(False)
        Me.pbText.ResumeLayout(False)
        Me.panTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
