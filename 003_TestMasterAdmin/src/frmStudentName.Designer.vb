Partial Class frmStudentName
  Inherits System.Windows.Forms.Form

  Friend WithEvents lblFirstName As System.Windows.Forms.Label
  Friend WithEvents lblLastName As System.Windows.Forms.Label
  Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
  Friend WithEvents txtLastName As System.Windows.Forms.TextBox
  Friend WithEvents btnOK As System.Windows.Forms.Button
  Friend WithEvents btnCancel As System.Windows.Forms.Button
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.lblFirstName = New System.Windows.Forms.Label
    Me.lblLastName = New System.Windows.Forms.Label
    Me.txtFirstName = New System.Windows.Forms.TextBox
    Me.txtLastName = New System.Windows.Forms.TextBox
    Me.btnOK = New System.Windows.Forms.Button
    Me.btnCancel = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'lblFirstName
    '
    Me.lblFirstName.Location = New System.Drawing.Point(12, 16)
    Me.lblFirstName.Name = "lblFirstName"
    Me.lblFirstName.Size = New System.Drawing.Size(72, 20)
    Me.lblFirstName.Text = "First Name:"
    '
    'txtFirstName
    '
    Me.txtFirstName.Location = New System.Drawing.Point(88, 12)
    Me.txtFirstName.Name = "txtFirstName"
    Me.txtFirstName.Size = New System.Drawing.Size(160, 20)
    Me.txtFirstName.TabIndex = 0
    '
    'lblLastName
    '
    Me.lblLastName.Location = New System.Drawing.Point(12, 48)
    Me.lblLastName.Name = "lblLastName"
    Me.lblLastName.Size = New System.Drawing.Size(72, 20)
    Me.lblLastName.Text = "Last Name:"
    '
    'txtLastName
    '
    Me.txtLastName.Location = New System.Drawing.Point(88, 44)
    Me.txtLastName.Name = "txtLastName"
    Me.txtLastName.Size = New System.Drawing.Size(160, 20)
    Me.txtLastName.TabIndex = 1
    '
    'btnOK
    '
    Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.btnOK.Location = New System.Drawing.Point(112, 80)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(64, 24)
    Me.btnOK.TabIndex = 2
    Me.btnOK.Text = "OK"
    '
    'btnCancel
    '
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(184, 80)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(64, 24)
    Me.btnCancel.TabIndex = 3
    Me.btnCancel.Text = "Cancel"
    '
    'frmStudentName
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(262, 116)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblFirstName, Me.txtFirstName, Me.lblLastName, Me.txtLastName, Me.btnOK, Me.btnCancel})
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmStudentName"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Student Name"
    Me.ResumeLayout(False)

  End Sub

End Class
