Partial Public Class PasswordForm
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PasswordControl1 As PasswordControl
    Friend WithEvents panButtons As System.Windows.Forms.Panel
    Friend WithEvents butOk As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PasswordControl1 = New PasswordControl()
        Me.panButtons = New System.Windows.Forms.Panel()
        Me.butOk = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.panButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'PasswordControl1
        '
        Me.PasswordControl1.AutoScroll = True
        Me.PasswordControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PasswordControl1.Name = "PasswordControl1"
        Me.PasswordControl1.TabIndex = 0
        '
        'panButtons
        '
        Me.panButtons.Controls.Add(Me.butOk)
        Me.panButtons.Controls.Add(Me.butCancel)
        Me.panButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panButtons.Name = "panButtons"
        Me.panButtons.Size = New System.Drawing.Size(480, 40)
        Me.panButtons.TabIndex = 1
        '
        'butOk
        '
        Me.butOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butOk.Location = New System.Drawing.Point(304, 8)
        Me.butOk.Name = "butOk"
        Me.butOk.Size = New System.Drawing.Size(80, 24)
        Me.butOk.TabIndex = 0
        Me.butOk.Text = "OK"
        '
        'butCancel
        '
        Me.butCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butCancel.Location = New System.Drawing.Point(392, 8)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(80, 24)
        Me.butCancel.TabIndex = 1
        Me.butCancel.Text = "Cancel"
        '
        'PasswordForm
        '
        Me.CancelButton = Me.butCancel
        Me.ClientSize = New System.Drawing.Size(480, 440)
        Me.Controls.Add(Me.PasswordControl1)
        Me.Controls.Add(Me.panButtons)
        Me.MinimizeBox = False
        Me.Name = "PasswordForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.panButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
