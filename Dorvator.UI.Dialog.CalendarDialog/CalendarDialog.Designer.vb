<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalendarDialog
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
	Friend WithEvents pbTab1ButtonRow As System.Windows.Forms.PictureBox
	Friend WithEvents butOk As System.Windows.Forms.Button
	Friend WithEvents butCancel As System.Windows.Forms.Button
	Public WithEvents Calendar As System.Windows.Forms.MonthCalendar

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CalendarDialog))
    Me.Calendar = New System.Windows.Forms.MonthCalendar
    Me.pbTab1ButtonRow = New System.Windows.Forms.PictureBox
    Me.butOk = New System.Windows.Forms.Button
    Me.butCancel = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'Calendar
    '
    Me.Calendar.AccessibleDescription = resources.GetString("Calendar.AccessibleDescription")
    Me.Calendar.AccessibleName = resources.GetString("Calendar.AccessibleName")
    Me.Calendar.Anchor = CType(resources.GetObject("Calendar.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.Calendar.AnnuallyBoldedDates = CType(resources.GetObject("Calendar.AnnuallyBoldedDates"), System.DateTime())
    Me.Calendar.BackgroundImage = CType(resources.GetObject("Calendar.BackgroundImage"), System.Drawing.Image)
    Me.Calendar.BoldedDates = CType(resources.GetObject("Calendar.BoldedDates"), System.DateTime())
    Me.Calendar.CalendarDimensions = CType(resources.GetObject("Calendar.CalendarDimensions"), System.Drawing.Size)
    Me.Calendar.Dock = CType(resources.GetObject("Calendar.Dock"), System.Windows.Forms.DockStyle)
    Me.Calendar.Enabled = CType(resources.GetObject("Calendar.Enabled"), Boolean)
    Me.Calendar.FirstDayOfWeek = CType(resources.GetObject("Calendar.FirstDayOfWeek"), System.Windows.Forms.Day)
    Me.Calendar.Font = CType(resources.GetObject("Calendar.Font"), System.Drawing.Font)
    Me.Calendar.ForeColor = System.Drawing.Color.Black
    Me.Calendar.ImeMode = CType(resources.GetObject("Calendar.ImeMode"), System.Windows.Forms.ImeMode)
    Me.Calendar.Location = CType(resources.GetObject("Calendar.Location"), System.Drawing.Point)
    Me.Calendar.MaxSelectionCount = 1
    Me.Calendar.MonthlyBoldedDates = CType(resources.GetObject("Calendar.MonthlyBoldedDates"), System.DateTime())
    Me.Calendar.Name = "Calendar"
    Me.Calendar.RightToLeft = CType(resources.GetObject("Calendar.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.Calendar.ShowWeekNumbers = CType(resources.GetObject("Calendar.ShowWeekNumbers"), Boolean)
    Me.Calendar.Size = CType(resources.GetObject("Calendar.Size"), System.Drawing.Size)
    Me.Calendar.TabIndex = CType(resources.GetObject("Calendar.TabIndex"), Integer)
    Me.Calendar.TitleBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
    Me.Calendar.TitleForeColor = System.Drawing.Color.White
    Me.Calendar.TrailingForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(93, Byte), Integer), CType(CType(198, Byte), Integer))
    Me.Calendar.Visible = CType(resources.GetObject("Calendar.Visible"), Boolean)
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
    'butOk
    '
    Me.butOk.AccessibleDescription = resources.GetString("butOk.AccessibleDescription")
    Me.butOk.AccessibleName = resources.GetString("butOk.AccessibleName")
    Me.butOk.Anchor = CType(resources.GetObject("butOk.Anchor"), System.Windows.Forms.AnchorStyles)
    Me.butOk.BackColor = System.Drawing.SystemColors.Control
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
    'CalendarDialog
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
    Me.Controls.Add(Me.pbTab1ButtonRow)
    Me.Controls.Add(Me.Calendar)
    Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
    Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
    Me.ForeColor = System.Drawing.Color.Black
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
    Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
    Me.MaximizeBox = False
    Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
    Me.MinimizeBox = False
    Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
    Me.Name = "CalendarDialog"
    Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
    Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
    Me.Text = resources.GetString("$this.Text")
    Me.ResumeLayout(False)

  End Sub

End Class
