Partial Class frmLogon
  Inherits System.Windows.Forms.Form

  Friend WithEvents lblStudent As System.Windows.Forms.Label
  Friend WithEvents cboStudents As System.Windows.Forms.ComboBox
  Friend WithEvents lblPassword As System.Windows.Forms.Label
  Friend WithEvents txtPassword As System.Windows.Forms.TextBox
  Friend WithEvents btnOK As System.Windows.Forms.Button
  Friend WithEvents btnCancel As System.Windows.Forms.Button
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.lblStudent = New System.Windows.Forms.Label
    Me.cboStudents = New System.Windows.Forms.ComboBox
    Me.lblPassword = New System.Windows.Forms.Label
    Me.txtPassword = New System.Windows.Forms.TextBox
    Me.btnOK = New System.Windows.Forms.Button
    Me.btnCancel = New System.Windows.Forms.Button
    Me.SuspendLayout()
    '
    'lblStudent
    '
    Me.lblStudent.Location = New System.Drawing.Point(12, 16)
    Me.lblStudent.Name = "lblStudent"
    Me.lblStudent.Size = New System.Drawing.Size(64, 20)
    Me.lblStudent.Text = "Student:"
    '
    'cboStudents
    '
    Me.cboStudents.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboStudents.Location = New System.Drawing.Point(80, 12)
    Me.cboStudents.Name = "cboStudents"
    Me.cboStudents.Size = New System.Drawing.Size(176, 21)
    Me.cboStudents.TabIndex = 0
    '
    'lblPassword
    '
    Me.lblPassword.Location = New System.Drawing.Point(12, 48)
    Me.lblPassword.Name = "lblPassword"
    Me.lblPassword.Size = New System.Drawing.Size(64, 20)
    Me.lblPassword.Text = "Password:"
    '
    'txtPassword
    '
    Me.txtPassword.Location = New System.Drawing.Point(80, 44)
    Me.txtPassword.Name = "txtPassword"
    Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
    Me.txtPassword.Size = New System.Drawing.Size(176, 20)
    Me.txtPassword.TabIndex = 1
    '
    'btnOK
    '
    Me.btnOK.Location = New System.Drawing.Point(120, 80)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(64, 24)
    Me.btnOK.TabIndex = 2
    Me.btnOK.Text = "OK"
    '
    'btnCancel
    '
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(192, 80)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(64, 24)
    Me.btnCancel.TabIndex = 3
    Me.btnCancel.Text = "Cancel"
    '
    'frmLogon
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(270, 116)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblStudent, Me.cboStudents, Me.lblPassword, Me.txtPassword, Me.btnOK, Me.btnCancel})
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmLogon"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Student Logon"
    Me.ResumeLayout(False)

  End Sub

End Class
