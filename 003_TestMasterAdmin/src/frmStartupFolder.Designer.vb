Partial Class frmStartupFolder
  Inherits System.Windows.Forms.Form

  Friend WithEvents lblInstructions As System.Windows.Forms.Label
  Friend WithEvents txtDirectory As System.Windows.Forms.TextBox
  Friend WithEvents btnOK As System.Windows.Forms.Button
  Friend WithEvents btnCancel As System.Windows.Forms.Button
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.lblInstructions = New System.Windows.Forms.Label
    Me.txtDirectory = New System.Windows.Forms.TextBox
    Me.btnOK = New System.Windows.Forms.Button
    Me.btnCancel = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'lblInstructions
    '
    Me.lblInstructions.Location = New System.Drawing.Point(12, 12)
    Me.lblInstructions.Name = "lblInstructions"
    Me.lblInstructions.Size = New System.Drawing.Size(376, 20)
    '
    'txtDirectory
    '
    Me.txtDirectory.Location = New System.Drawing.Point(12, 36)
    Me.txtDirectory.Name = "txtDirectory"
    Me.txtDirectory.Size = New System.Drawing.Size(376, 20)
    Me.txtDirectory.TabIndex = 0
    '
    'btnOK
    '
    Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.btnOK.Location = New System.Drawing.Point(252, 68)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(64, 24)
    Me.btnOK.TabIndex = 1
    Me.btnOK.Text = "OK"
    '
    'btnCancel
    '
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(324, 68)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(64, 24)
    Me.btnCancel.TabIndex = 2
    Me.btnCancel.Text = "Cancel"
    '
    'frmStartupFolder
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(400, 104)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblInstructions, Me.txtDirectory, Me.btnOK, Me.btnCancel})
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmStartupFolder"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Database Folder"
    Me.ResumeLayout(False)

  End Sub

End Class
