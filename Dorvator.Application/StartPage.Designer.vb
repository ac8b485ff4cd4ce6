Partial Class StartPage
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

    Friend WithEvents lblWelcome As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents pbButtonRow As System.Windows.Forms.PictureBox
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents panNew As System.Windows.Forms.Panel
    Friend WithEvents panOpen As System.Windows.Forms.Panel
    Friend WithEvents panExisting As System.Windows.Forms.Panel
    Friend WithEvents lblNew As System.Windows.Forms.Label
    Friend WithEvents lblOpen As System.Windows.Forms.Label
    Friend WithEvents lblRecent As System.Windows.Forms.Label
    Friend WithEvents pbMain As System.Windows.Forms.Panel
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(StartPage))
        Me.lblWelcome = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.butOk = New System.Windows.Forms.Button
        Me.butCancel = New System.Windows.Forms.Button
        Me.pbButtonRow = New System.Windows.Forms.PictureBox
        Me.butClose = New System.Windows.Forms.Button
        Me.panNew = New System.Windows.Forms.Panel
        Me.lblNew = New System.Windows.Forms.Label
        Me.panOpen = New System.Windows.Forms.Panel
        Me.lblOpen = New System.Windows.Forms.Label
        Me.panExisting = New System.Windows.Forms.Panel
        Me.lblRecent = New System.Windows.Forms.Label
        Me.pbMain = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblVersion = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.panNew.SuspendLayout()
        Me.panOpen.SuspendLayout()
        Me.panExisting.SuspendLayout()
        Me.pbMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblWelcome
        '
        Me.lblWelcome.AccessibleDescription = resources.GetString("lblWelcome.AccessibleDescription")
        Me.lblWelcome.AccessibleName = resources.GetString("lblWelcome.AccessibleName")
        Me.lblWelcome.Anchor = CType(resources.GetObject("lblWelcome.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblWelcome.AutoSize = CType(resources.GetObject("lblWelcome.AutoSize"), Boolean)
        Me.lblWelcome.BackColor = System.Drawing.Color.Transparent
        Me.lblWelcome.Dock = CType(resources.GetObject("lblWelcome.Dock"), System.Windows.Forms.DockStyle)
        Me.lblWelcome.Enabled = CType(resources.GetObject("lblWelcome.Enabled"), Boolean)
        Me.lblWelcome.Font = CType(resources.GetObject("lblWelcome.Font"), System.Drawing.Font)
        Me.lblWelcome.ForeColor = System.Drawing.Color.Black
        Me.lblWelcome.Image = CType(resources.GetObject("lblWelcome.Image"), System.Drawing.Image)
        Me.lblWelcome.ImageAlign = CType(resources.GetObject("lblWelcome.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblWelcome.ImageIndex = CType(resources.GetObject("lblWelcome.ImageIndex"), Integer)
        Me.lblWelcome.ImeMode = CType(resources.GetObject("lblWelcome.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblWelcome.Location = CType(resources.GetObject("lblWelcome.Location"), System.Drawing.Point)
        Me.lblWelcome.Name = "lblWelcome"
        Me.lblWelcome.RightToLeft = CType(resources.GetObject("lblWelcome.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblWelcome.Size = CType(resources.GetObject("lblWelcome.Size"), System.Drawing.Size)
        Me.lblWelcome.TabIndex = CType(resources.GetObject("lblWelcome.TabIndex"), Integer)
        Me.lblWelcome.Text = resources.GetString("lblWelcome.Text")
        Me.lblWelcome.TextAlign = CType(resources.GetObject("lblWelcome.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblWelcome.Visible = CType(resources.GetObject("lblWelcome.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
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
        'butClose
        '
        Me.butClose.AccessibleDescription = resources.GetString("butClose.AccessibleDescription")
        Me.butClose.AccessibleName = resources.GetString("butClose.AccessibleName")
        Me.butClose.Anchor = CType(resources.GetObject("butClose.Anchor"), System.Windows.Forms.AnchorStyles)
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
        'panNew
        '
        Me.panNew.AccessibleDescription = resources.GetString("panNew.AccessibleDescription")
        Me.panNew.AccessibleName = resources.GetString("panNew.AccessibleName")
        Me.panNew.Anchor = CType(resources.GetObject("panNew.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panNew.AutoScroll = CType(resources.GetObject("panNew.AutoScroll"), Boolean)
        Me.panNew.AutoScrollMargin = CType(resources.GetObject("panNew.AutoScrollMargin"), System.Drawing.Size)
        Me.panNew.AutoScrollMinSize = CType(resources.GetObject("panNew.AutoScrollMinSize"), System.Drawing.Size)
        Me.panNew.BackgroundImage = CType(resources.GetObject("panNew.BackgroundImage"), System.Drawing.Image)
        Me.panNew.Controls.Add(Me.lblNew)
        Me.panNew.Cursor = System.Windows.Forms.Cursors.Hand
        Me.panNew.Dock = CType(resources.GetObject("panNew.Dock"), System.Windows.Forms.DockStyle)
        Me.panNew.Enabled = CType(resources.GetObject("panNew.Enabled"), Boolean)
        Me.panNew.Font = CType(resources.GetObject("panNew.Font"), System.Drawing.Font)
        Me.panNew.ImeMode = CType(resources.GetObject("panNew.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panNew.Location = CType(resources.GetObject("panNew.Location"), System.Drawing.Point)
        Me.panNew.Name = "panNew"
        Me.panNew.RightToLeft = CType(resources.GetObject("panNew.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panNew.Size = CType(resources.GetObject("panNew.Size"), System.Drawing.Size)
        Me.panNew.TabIndex = CType(resources.GetObject("panNew.TabIndex"), Integer)
        Me.panNew.Text = resources.GetString("panNew.Text")
        Me.panNew.Visible = CType(resources.GetObject("panNew.Visible"), Boolean)
        '
        'lblNew
        '
        Me.lblNew.AccessibleDescription = resources.GetString("lblNew.AccessibleDescription")
        Me.lblNew.AccessibleName = resources.GetString("lblNew.AccessibleName")
        Me.lblNew.Anchor = CType(resources.GetObject("lblNew.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblNew.AutoSize = CType(resources.GetObject("lblNew.AutoSize"), Boolean)
        Me.lblNew.BackColor = System.Drawing.Color.Transparent
        Me.lblNew.Dock = CType(resources.GetObject("lblNew.Dock"), System.Windows.Forms.DockStyle)
        Me.lblNew.Enabled = CType(resources.GetObject("lblNew.Enabled"), Boolean)
        Me.lblNew.Font = CType(resources.GetObject("lblNew.Font"), System.Drawing.Font)
        Me.lblNew.ForeColor = System.Drawing.Color.White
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
        'panOpen
        '
        Me.panOpen.AccessibleDescription = resources.GetString("panOpen.AccessibleDescription")
        Me.panOpen.AccessibleName = resources.GetString("panOpen.AccessibleName")
        Me.panOpen.Anchor = CType(resources.GetObject("panOpen.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panOpen.AutoScroll = CType(resources.GetObject("panOpen.AutoScroll"), Boolean)
        Me.panOpen.AutoScrollMargin = CType(resources.GetObject("panOpen.AutoScrollMargin"), System.Drawing.Size)
        Me.panOpen.AutoScrollMinSize = CType(resources.GetObject("panOpen.AutoScrollMinSize"), System.Drawing.Size)
        Me.panOpen.BackgroundImage = CType(resources.GetObject("panOpen.BackgroundImage"), System.Drawing.Image)
        Me.panOpen.Controls.Add(Me.lblOpen)
        Me.panOpen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.panOpen.Dock = CType(resources.GetObject("panOpen.Dock"), System.Windows.Forms.DockStyle)
        Me.panOpen.Enabled = CType(resources.GetObject("panOpen.Enabled"), Boolean)
        Me.panOpen.Font = CType(resources.GetObject("panOpen.Font"), System.Drawing.Font)
        Me.panOpen.ImeMode = CType(resources.GetObject("panOpen.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panOpen.Location = CType(resources.GetObject("panOpen.Location"), System.Drawing.Point)
        Me.panOpen.Name = "panOpen"
        Me.panOpen.RightToLeft = CType(resources.GetObject("panOpen.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panOpen.Size = CType(resources.GetObject("panOpen.Size"), System.Drawing.Size)
        Me.panOpen.TabIndex = CType(resources.GetObject("panOpen.TabIndex"), Integer)
        Me.panOpen.Text = resources.GetString("panOpen.Text")
        Me.panOpen.Visible = CType(resources.GetObject("panOpen.Visible"), Boolean)
        '
        'lblOpen
        '
        Me.lblOpen.AccessibleDescription = resources.GetString("lblOpen.AccessibleDescription")
        Me.lblOpen.AccessibleName = resources.GetString("lblOpen.AccessibleName")
        Me.lblOpen.Anchor = CType(resources.GetObject("lblOpen.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblOpen.AutoSize = CType(resources.GetObject("lblOpen.AutoSize"), Boolean)
        Me.lblOpen.BackColor = System.Drawing.Color.Transparent
        Me.lblOpen.Dock = CType(resources.GetObject("lblOpen.Dock"), System.Windows.Forms.DockStyle)
        Me.lblOpen.Enabled = CType(resources.GetObject("lblOpen.Enabled"), Boolean)
        Me.lblOpen.Font = CType(resources.GetObject("lblOpen.Font"), System.Drawing.Font)
        Me.lblOpen.ForeColor = System.Drawing.Color.White
        Me.lblOpen.Image = CType(resources.GetObject("lblOpen.Image"), System.Drawing.Image)
        Me.lblOpen.ImageAlign = CType(resources.GetObject("lblOpen.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblOpen.ImageIndex = CType(resources.GetObject("lblOpen.ImageIndex"), Integer)
        Me.lblOpen.ImeMode = CType(resources.GetObject("lblOpen.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblOpen.Location = CType(resources.GetObject("lblOpen.Location"), System.Drawing.Point)
        Me.lblOpen.Name = "lblOpen"
        Me.lblOpen.RightToLeft = CType(resources.GetObject("lblOpen.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblOpen.Size = CType(resources.GetObject("lblOpen.Size"), System.Drawing.Size)
        Me.lblOpen.TabIndex = CType(resources.GetObject("lblOpen.TabIndex"), Integer)
        Me.lblOpen.Text = resources.GetString("lblOpen.Text")
        Me.lblOpen.TextAlign = CType(resources.GetObject("lblOpen.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblOpen.Visible = CType(resources.GetObject("lblOpen.Visible"), Boolean)
        '
        'panExisting
        '
        Me.panExisting.AccessibleDescription = resources.GetString("panExisting.AccessibleDescription")
        Me.panExisting.AccessibleName = resources.GetString("panExisting.AccessibleName")
        Me.panExisting.Anchor = CType(resources.GetObject("panExisting.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.panExisting.AutoScroll = CType(resources.GetObject("panExisting.AutoScroll"), Boolean)
        Me.panExisting.AutoScrollMargin = CType(resources.GetObject("panExisting.AutoScrollMargin"), System.Drawing.Size)
        Me.panExisting.AutoScrollMinSize = CType(resources.GetObject("panExisting.AutoScrollMinSize"), System.Drawing.Size)
        Me.panExisting.BackgroundImage = CType(resources.GetObject("panExisting.BackgroundImage"), System.Drawing.Image)
        Me.panExisting.Controls.Add(Me.lblRecent)
        Me.panExisting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.panExisting.Dock = CType(resources.GetObject("panExisting.Dock"), System.Windows.Forms.DockStyle)
        Me.panExisting.Enabled = CType(resources.GetObject("panExisting.Enabled"), Boolean)
        Me.panExisting.Font = CType(resources.GetObject("panExisting.Font"), System.Drawing.Font)
        Me.panExisting.ImeMode = CType(resources.GetObject("panExisting.ImeMode"), System.Windows.Forms.ImeMode)
        Me.panExisting.Location = CType(resources.GetObject("panExisting.Location"), System.Drawing.Point)
        Me.panExisting.Name = "panExisting"
        Me.panExisting.RightToLeft = CType(resources.GetObject("panExisting.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.panExisting.Size = CType(resources.GetObject("panExisting.Size"), System.Drawing.Size)
        Me.panExisting.TabIndex = CType(resources.GetObject("panExisting.TabIndex"), Integer)
        Me.panExisting.Text = resources.GetString("panExisting.Text")
        Me.panExisting.Visible = CType(resources.GetObject("panExisting.Visible"), Boolean)
        '
        'lblRecent
        '
        Me.lblRecent.AccessibleDescription = resources.GetString("lblRecent.AccessibleDescription")
        Me.lblRecent.AccessibleName = resources.GetString("lblRecent.AccessibleName")
        Me.lblRecent.Anchor = CType(resources.GetObject("lblRecent.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblRecent.AutoSize = CType(resources.GetObject("lblRecent.AutoSize"), Boolean)
        Me.lblRecent.BackColor = System.Drawing.Color.Transparent
        Me.lblRecent.Dock = CType(resources.GetObject("lblRecent.Dock"), System.Windows.Forms.DockStyle)
        Me.lblRecent.Enabled = CType(resources.GetObject("lblRecent.Enabled"), Boolean)
        Me.lblRecent.Font = CType(resources.GetObject("lblRecent.Font"), System.Drawing.Font)
        Me.lblRecent.ForeColor = System.Drawing.Color.White
        Me.lblRecent.Image = CType(resources.GetObject("lblRecent.Image"), System.Drawing.Image)
        Me.lblRecent.ImageAlign = CType(resources.GetObject("lblRecent.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblRecent.ImageIndex = CType(resources.GetObject("lblRecent.ImageIndex"), Integer)
        Me.lblRecent.ImeMode = CType(resources.GetObject("lblRecent.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblRecent.Location = CType(resources.GetObject("lblRecent.Location"), System.Drawing.Point)
        Me.lblRecent.Name = "lblRecent"
        Me.lblRecent.RightToLeft = CType(resources.GetObject("lblRecent.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblRecent.Size = CType(resources.GetObject("lblRecent.Size"), System.Drawing.Size)
        Me.lblRecent.TabIndex = CType(resources.GetObject("lblRecent.TabIndex"), Integer)
        Me.lblRecent.Text = resources.GetString("lblRecent.Text")
        Me.lblRecent.TextAlign = CType(resources.GetObject("lblRecent.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblRecent.Visible = CType(resources.GetObject("lblRecent.Visible"), Boolean)
        '
        'pbMain
        '
        Me.pbMain.AccessibleDescription = resources.GetString("pbMain.AccessibleDescription")
        Me.pbMain.AccessibleName = resources.GetString("pbMain.AccessibleName")
        Me.pbMain.Anchor = CType(resources.GetObject("pbMain.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.pbMain.AutoScroll = CType(resources.GetObject("pbMain.AutoScroll"), Boolean)
        Me.pbMain.AutoScrollMargin = CType(resources.GetObject("pbMain.AutoScrollMargin"), System.Drawing.Size)
        Me.pbMain.AutoScrollMinSize = CType(resources.GetObject("pbMain.AutoScrollMinSize"), System.Drawing.Size)
        Me.pbMain.BackgroundImage = CType(resources.GetObject("pbMain.BackgroundImage"), System.Drawing.Image)
        Me.pbMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbMain.Controls.Add(Me.Panel1)
        Me.pbMain.Controls.Add(Me.lblVersion)
        Me.pbMain.Dock = CType(resources.GetObject("pbMain.Dock"), System.Windows.Forms.DockStyle)
        Me.pbMain.Enabled = CType(resources.GetObject("pbMain.Enabled"), Boolean)
        Me.pbMain.Font = CType(resources.GetObject("pbMain.Font"), System.Drawing.Font)
        Me.pbMain.ImeMode = CType(resources.GetObject("pbMain.ImeMode"), System.Windows.Forms.ImeMode)
        Me.pbMain.Location = CType(resources.GetObject("pbMain.Location"), System.Drawing.Point)
        Me.pbMain.Name = "pbMain"
        Me.pbMain.RightToLeft = CType(resources.GetObject("pbMain.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.pbMain.Size = CType(resources.GetObject("pbMain.Size"), System.Drawing.Size)
        Me.pbMain.TabIndex = CType(resources.GetObject("pbMain.TabIndex"), Integer)
        Me.pbMain.Text = resources.GetString("pbMain.Text")
        Me.pbMain.Visible = CType(resources.GetObject("pbMain.Visible"), Boolean)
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
        Me.Panel1.Dock = CType(resources.GetObject("Panel1.Dock"), System.Windows.Forms.DockStyle)
        Me.Panel1.Enabled = CType(resources.GetObject("Panel1.Enabled"), Boolean)
        Me.Panel1.Font = CType(resources.GetObject("Panel1.Font"), System.Drawing.Font)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.ImeMode = CType(resources.GetObject("Panel1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Panel1.Location = CType(resources.GetObject("Panel1.Location"), System.Drawing.Point)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = CType(resources.GetObject("Panel1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Panel1.Size = CType(resources.GetObject("Panel1.Size"), System.Drawing.Size)
        Me.Panel1.TabIndex = CType(resources.GetObject("Panel1.TabIndex"), Integer)
        Me.Panel1.Text = resources.GetString("Panel1.Text")
        Me.Panel1.Visible = CType(resources.GetObject("Panel1.Visible"), Boolean)
        '
        'lblVersion
        '
        Me.lblVersion.AccessibleDescription = resources.GetString("lblVersion.AccessibleDescription")
        Me.lblVersion.AccessibleName = resources.GetString("lblVersion.AccessibleName")
        Me.lblVersion.Anchor = CType(resources.GetObject("lblVersion.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.AutoSize = CType(resources.GetObject("lblVersion.AutoSize"), Boolean)
        Me.lblVersion.Dock = CType(resources.GetObject("lblVersion.Dock"), System.Windows.Forms.DockStyle)
        Me.lblVersion.Enabled = CType(resources.GetObject("lblVersion.Enabled"), Boolean)
        Me.lblVersion.Font = CType(resources.GetObject("lblVersion.Font"), System.Drawing.Font)
        Me.lblVersion.ForeColor = System.Drawing.Color.Black
        Me.lblVersion.Image = CType(resources.GetObject("lblVersion.Image"), System.Drawing.Image)
        Me.lblVersion.ImageAlign = CType(resources.GetObject("lblVersion.ImageAlign"), System.Drawing.ContentAlignment)
        Me.lblVersion.ImageIndex = CType(resources.GetObject("lblVersion.ImageIndex"), Integer)
        Me.lblVersion.ImeMode = CType(resources.GetObject("lblVersion.ImeMode"), System.Windows.Forms.ImeMode)
        Me.lblVersion.Location = CType(resources.GetObject("lblVersion.Location"), System.Drawing.Point)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = CType(resources.GetObject("lblVersion.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.lblVersion.Size = CType(resources.GetObject("lblVersion.Size"), System.Drawing.Size)
        Me.lblVersion.TabIndex = CType(resources.GetObject("lblVersion.TabIndex"), Integer)
        Me.lblVersion.Text = resources.GetString("lblVersion.Text")
        Me.lblVersion.TextAlign = CType(resources.GetObject("lblVersion.TextAlign"), System.Drawing.ContentAlignment)
        Me.lblVersion.Visible = CType(resources.GetObject("lblVersion.Visible"), Boolean)
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.ImageList1.ImageSize = CType(resources.GetObject("ImageList1.ImageSize"), System.Drawing.Size)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'StartPage
        '
        Me.AcceptButton = Me.butOk
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.butCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.panExisting)
        Me.Controls.Add(Me.panOpen)
        Me.Controls.Add(Me.panNew)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butOk)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.pbButtonRow)
        Me.Controls.Add(Me.lblWelcome)
        Me.Controls.Add(Me.pbMain)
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
        Me.Name = "StartPage"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.panNew.ResumeLayout(False)
        Me.panOpen.ResumeLayout(False)
        Me.panExisting.ResumeLayout(False)
        Me.pbMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
