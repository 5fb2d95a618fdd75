Partial Class frmExitMenu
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

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  Friend WithEvents btnCancel As PinkieControls.ButtonXP
  Friend WithEvents lblExit As System.Windows.Forms.Label
  Friend WithEvents lblBackup As System.Windows.Forms.Label
  Friend WithEvents lblCancel As System.Windows.Forms.Label
  Friend WithEvents ttpExitMenu As System.Windows.Forms.ToolTip
  Friend WithEvents btnExit As PinkieControls.ButtonXP
  Friend WithEvents btnBackup As PinkieControls.ButtonXP
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents Panel As System.Windows.Forms.Panel
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents Panel3 As System.Windows.Forms.Panel
  Friend WithEvents Panel4 As System.Windows.Forms.Panel
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Me.Panel = New System.Windows.Forms.Panel
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.Panel2 = New System.Windows.Forms.Panel
    Me.Panel3 = New System.Windows.Forms.Panel
    Me.Panel4 = New System.Windows.Forms.Panel
    Me.btnBackup = New PinkieControls.ButtonXP
    Me.btnExit = New PinkieControls.ButtonXP
    Me.btnCancel = New PinkieControls.ButtonXP
    Me.lblBackup = New System.Windows.Forms.Label
    Me.lblExit = New System.Windows.Forms.Label
    Me.lblCancel = New System.Windows.Forms.Label
    Me.ttpExitMenu = New System.Windows.Forms.ToolTip(Me.components)
    Me.Panel.SuspendLayout()
    Me.SuspendLayout()
    '
    'Panel
    '
    Me.Panel.BackColor = System.Drawing.Color.White
    Me.Panel.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnBackup, Me.lblBackup, Me.Panel1, Me.btnExit, Me.lblExit, Me.Panel2, Me.btnCancel, Me.lblCancel})
    Me.Panel.Location = New System.Drawing.Point(8, 8)
    Me.Panel.Name = "Panel"
    Me.Panel.Size = New System.Drawing.Size(304, 152)
    Me.Panel.TabIndex = 0
    '
    'btnBackup
    '
    Me.btnBackup.DialogResult = System.Windows.Forms.DialogResult.Yes
    Me.btnBackup.Location = New System.Drawing.Point(8, 8)
    Me.btnBackup.Name = "btnBackup"
    Me.btnBackup.Scheme = PinkieControls.ButtonXP.Schemes.Silver
    Me.btnBackup.Size = New System.Drawing.Size(96, 32)
    Me.btnBackup.TabIndex = 0
    Me.btnBackup.Text = "Backup"
    Me.ttpExitMenu.SetToolTip(Me.btnBackup, "Save, back up the local database and exit")
    '
    'lblBackup
    '
    Me.lblBackup.Location = New System.Drawing.Point(112, 8)
    Me.lblBackup.Name = "lblBackup"
    Me.lblBackup.Size = New System.Drawing.Size(184, 32)
    Me.lblBackup.Text = "Save changes, back up the local database and exit."
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.Silver
    Me.Panel1.Location = New System.Drawing.Point(8, 48)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(288, 2)
    '
    'btnExit
    '
    Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.No
    Me.btnExit.Location = New System.Drawing.Point(8, 58)
    Me.btnExit.Name = "btnExit"
    Me.btnExit.Scheme = PinkieControls.ButtonXP.Schemes.Silver
    Me.btnExit.Size = New System.Drawing.Size(96, 32)
    Me.btnExit.TabIndex = 1
    Me.btnExit.Text = "Exit"
    Me.ttpExitMenu.SetToolTip(Me.btnExit, "Save and exit")
    '
    'lblExit
    '
    Me.lblExit.Location = New System.Drawing.Point(112, 58)
    Me.lblExit.Name = "lblExit"
    Me.lblExit.Size = New System.Drawing.Size(184, 32)
    Me.lblExit.Text = "Save changes and exit."
    '
    'Panel2
    '
    Me.Panel2.BackColor = System.Drawing.Color.Silver
    Me.Panel2.Location = New System.Drawing.Point(8, 98)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(288, 2)
    '
    'btnCancel
    '
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(8, 108)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Scheme = PinkieControls.ButtonXP.Schemes.Silver
    Me.btnCancel.Size = New System.Drawing.Size(96, 32)
    Me.btnCancel.TabIndex = 2
    Me.btnCancel.Text = "Cancel"
    Me.ttpExitMenu.SetToolTip(Me.btnCancel, "Return to TestMaster")
    '
    'lblCancel
    '
    Me.lblCancel.Location = New System.Drawing.Point(112, 108)
    Me.lblCancel.Name = "lblCancel"
    Me.lblCancel.Size = New System.Drawing.Size(184, 32)
    Me.lblCancel.Text = "Return to TestMaster."
    '
    'Panel3
    '
    Me.Panel3.BackColor = System.Drawing.Color.Gray
    Me.Panel3.Location = New System.Drawing.Point(0, 0)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(320, 4)
    '
    'Panel4
    '
    Me.Panel4.BackColor = System.Drawing.Color.Gray
    Me.Panel4.Location = New System.Drawing.Point(0, 164)
    Me.Panel4.Name = "Panel4"
    Me.Panel4.Size = New System.Drawing.Size(320, 4)
    '
    'frmExitMenu
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(320, 168)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Panel3, Me.Panel, Me.Panel4})
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmExitMenu"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Exit TestMaster"
    Me.Panel.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
End Class
