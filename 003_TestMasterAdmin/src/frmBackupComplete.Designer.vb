Partial Class frmBackupComplete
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
  Friend WithEvents btnOK As System.Windows.Forms.Button
  Friend WithEvents tmrBackup As System.Windows.Forms.Timer
  Friend WithEvents lblSeconds As System.Windows.Forms.Label
  Friend WithEvents lblMessage As System.Windows.Forms.Label
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Me.btnOK = New System.Windows.Forms.Button
    Me.tmrBackup = New System.Windows.Forms.Timer(Me.components)
    Me.lblSeconds = New System.Windows.Forms.Label
    Me.lblMessage = New System.Windows.Forms.Label
    Me.SuspendLayout()
    '
    'btnOK
    '
    Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.btnOK.Location = New System.Drawing.Point(192, 52)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(64, 24)
    Me.btnOK.TabIndex = 1
    Me.btnOK.Text = "OK"
    '
    'tmrBackup
    '
    Me.tmrBackup.Interval = 1000
    '
    'lblSeconds
    '
    Me.lblSeconds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblSeconds.Location = New System.Drawing.Point(8, 52)
    Me.lblSeconds.Name = "lblSeconds"
    Me.lblSeconds.Size = New System.Drawing.Size(180, 24)
    Me.lblSeconds.TabIndex = 2
    Me.lblSeconds.Text = "This box will close in 5 seconds."
    Me.lblSeconds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblMessage
    '
    Me.lblMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblMessage.Location = New System.Drawing.Point(8, 16)
    Me.lblMessage.Name = "lblMessage"
    Me.lblMessage.Size = New System.Drawing.Size(274, 23)
    Me.lblMessage.TabIndex = 2
    Me.lblMessage.Text = "The database was successfully backed up."
    Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'frmBackupComplete
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(272, 90)
    Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnOK, Me.lblMessage, Me.lblSeconds})
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmBackupComplete"
    Me.ShowInTaskbar = False
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Backup Complete!"
    Me.ResumeLayout(False)

  End Sub

End Class
