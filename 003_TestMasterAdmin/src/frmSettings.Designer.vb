<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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

    Friend WithEvents lblWarning1 As System.Windows.Forms.Label
    Friend WithEvents lblWarning2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents numAutoHide As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPasswordProtection As System.Windows.Forms.Label
    Friend WithEvents grpPassword As System.Windows.Forms.GroupBox
    Friend WithEvents ttpSettings As System.Windows.Forms.ToolTip
    Friend WithEvents chkAutoHide As System.Windows.Forms.CheckBox
    Friend WithEvents chkBeginTest As System.Windows.Forms.CheckBox
    Friend WithEvents chkQuitTest As System.Windows.Forms.CheckBox
    Friend WithEvents txtPassword2 As System.Windows.Forms.TextBox
    Friend WithEvents grpDatabaseLocation As System.Windows.Forms.GroupBox
    Friend WithEvents btnChange As System.Windows.Forms.Button
    Friend WithEvents lblCurrentDirectory As System.Windows.Forms.Label
    Friend WithEvents txtPassword1 As System.Windows.Forms.TextBox
    Friend WithEvents lblReenter As System.Windows.Forms.Label
    Friend WithEvents errPassword As System.Windows.Forms.ErrorProvider

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSettings))
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpPassword = New System.Windows.Forms.GroupBox
        Me.lblPasswordProtection = New System.Windows.Forms.Label
        Me.chkBeginTest = New System.Windows.Forms.CheckBox
        Me.chkQuitTest = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPassword1 = New System.Windows.Forms.TextBox
        Me.ttpSettings = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpDatabaseLocation = New System.Windows.Forms.GroupBox
        Me.btnChange = New System.Windows.Forms.Button
        Me.lblCurrentDirectory = New System.Windows.Forms.Label
        Me.lblReenter = New System.Windows.Forms.Label
        Me.txtPassword2 = New System.Windows.Forms.TextBox
        Me.errPassword = New System.Windows.Forms.ErrorProvider
        Me.chkAutoHide = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.numAutoHide = New System.Windows.Forms.NumericUpDown
        Me.lblDays = New System.Windows.Forms.Label
        Me.lblWarning2 = New System.Windows.Forms.Label
        Me.lblWarning1 = New System.Windows.Forms.Label
        Me.grpPassword.SuspendLayout()
        Me.grpDatabaseLocation.SuspendLayout()
        CType(Me.numAutoHide, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(424, 346)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 24)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(352, 346)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 24)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'grpPassword
        '
        Me.grpPassword.Controls.AddRange(New System.Windows.Forms.Control() {Me.numAutoHide, Me.Panel1, Me.lblPasswordProtection, Me.chkBeginTest, Me.chkQuitTest, Me.Label1, Me.txtPassword1, Me.lblReenter, Me.txtPassword2, Me.chkAutoHide, Me.lblDays})
        Me.grpPassword.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPassword.Location = New System.Drawing.Point(16, 12)
        Me.grpPassword.Name = "grpPassword"
        Me.grpPassword.Size = New System.Drawing.Size(472, 174)
        Me.grpPassword.TabIndex = 10
        Me.grpPassword.TabStop = False
        Me.grpPassword.Text = "Security"
        '
        'lblPasswordProtection
        '
        Me.lblPasswordProtection.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPasswordProtection.Location = New System.Drawing.Point(18, 28)
        Me.lblPasswordProtection.Name = "lblPasswordProtection"
        Me.lblPasswordProtection.Size = New System.Drawing.Size(158, 23)
        Me.lblPasswordProtection.TabIndex = 11
        Me.lblPasswordProtection.Text = "Enter password before:"
        '
        'chkBeginTest
        '
        Me.chkBeginTest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkBeginTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBeginTest.Location = New System.Drawing.Point(32, 50)
        Me.chkBeginTest.Name = "chkBeginTest"
        Me.chkBeginTest.Size = New System.Drawing.Size(146, 24)
        Me.chkBeginTest.TabIndex = 0
        Me.chkBeginTest.Text = " Beginning a test"
        Me.ttpSettings.SetToolTip(Me.chkBeginTest, "The password must be entered before a student may begin a test")
        '
        'chkQuitTest
        '
        Me.chkQuitTest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkQuitTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQuitTest.Location = New System.Drawing.Point(32, 76)
        Me.chkQuitTest.Name = "chkQuitTest"
        Me.chkQuitTest.Size = New System.Drawing.Size(146, 24)
        Me.chkQuitTest.TabIndex = 1
        Me.chkQuitTest.Text = " Quitting a test"
        Me.ttpSettings.SetToolTip(Me.chkQuitTest, "The password must be entered in order for a student to quit a test before complet" & _
                "ing it.")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(238, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Password:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword1
        '
        Me.txtPassword1.AutoSize = False
        Me.txtPassword1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword1.Location = New System.Drawing.Point(312, 43)
        Me.txtPassword1.Name = "txtPassword1"
        Me.txtPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword1.Size = New System.Drawing.Size(140, 23)
        Me.txtPassword1.TabIndex = 2
        Me.txtPassword1.Text = ""
        '
        'grpDatabaseLocation
        '
        Me.grpDatabaseLocation.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnChange, Me.lblCurrentDirectory, Me.lblWarning2, Me.lblWarning1})
        Me.grpDatabaseLocation.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpDatabaseLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpDatabaseLocation.Location = New System.Drawing.Point(16, 204)
        Me.grpDatabaseLocation.Name = "grpDatabaseLocation"
        Me.grpDatabaseLocation.Size = New System.Drawing.Size(472, 128)
        Me.grpDatabaseLocation.TabIndex = 11
        Me.grpDatabaseLocation.TabStop = False
        Me.grpDatabaseLocation.Text = "Database Location"
        '
        'btnChange
        '
        Me.btnChange.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange.Location = New System.Drawing.Point(394, 62)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(64, 24)
        Me.btnChange.TabIndex = 0
        Me.btnChange.Text = "Change..."
        '
        'lblCurrentDirectory
        '
        Me.lblCurrentDirectory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentDirectory.Location = New System.Drawing.Point(13, 22)
        Me.lblCurrentDirectory.Name = "lblCurrentDirectory"
        Me.lblCurrentDirectory.Size = New System.Drawing.Size(451, 34)
        Me.lblCurrentDirectory.TabIndex = 0
        Me.lblCurrentDirectory.Text = "C:\Program Files\Computerized PACE Tests"
        '
        'lblReenter
        '
        Me.lblReenter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReenter.Location = New System.Drawing.Point(238, 76)
        Me.lblReenter.Name = "lblReenter"
        Me.lblReenter.Size = New System.Drawing.Size(72, 23)
        Me.lblReenter.TabIndex = 11
        Me.lblReenter.Text = "Re-enter:"
        Me.lblReenter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword2
        '
        Me.txtPassword2.AutoSize = False
        Me.txtPassword2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword2.Location = New System.Drawing.Point(312, 76)
        Me.txtPassword2.Name = "txtPassword2"
        Me.txtPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword2.Size = New System.Drawing.Size(140, 23)
        Me.txtPassword2.TabIndex = 3
        Me.txtPassword2.Text = ""
        '
        'errPassword
        '
        Me.errPassword.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.errPassword.DataMember = Nothing
        '
        'chkAutoHide
        '
        Me.chkAutoHide.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAutoHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoHide.Location = New System.Drawing.Point(32, 132)
        Me.chkAutoHide.Name = "chkAutoHide"
        Me.chkAutoHide.Size = New System.Drawing.Size(228, 24)
        Me.chkAutoHide.TabIndex = 4
        Me.chkAutoHide.Text = " Automtically hide tests older than"
        Me.ttpSettings.SetToolTip(Me.chkAutoHide, "The password must be entered in order for a student to quit a test before complet" & _
                "ing it.")
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(14, 116)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(448, 4)
        Me.Panel1.TabIndex = 12
        '
        'numAutoHide
        '
        Me.numAutoHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numAutoHide.Location = New System.Drawing.Point(254, 132)
        Me.numAutoHide.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAutoHide.Name = "numAutoHide"
        Me.numAutoHide.Size = New System.Drawing.Size(46, 23)
        Me.numAutoHide.TabIndex = 5
        Me.numAutoHide.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numAutoHide.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'lblDays
        '
        Me.lblDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDays.Location = New System.Drawing.Point(304, 132)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(58, 23)
        Me.lblDays.TabIndex = 11
        Me.lblDays.Text = "day(s)."
        Me.lblDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWarning2
        '
        Me.lblWarning2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning2.Location = New System.Drawing.Point(94, 96)
        Me.lblWarning2.Name = "lblWarning2"
        Me.lblWarning2.Size = New System.Drawing.Size(356, 20)
        Me.lblWarning2.TabIndex = 0
        Me.lblWarning2.Text = "Security settings will not be saved if the database location is changed."
        Me.lblWarning2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWarning1
        '
        Me.lblWarning1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning1.Location = New System.Drawing.Point(38, 96)
        Me.lblWarning1.Name = "lblWarning1"
        Me.lblWarning1.Size = New System.Drawing.Size(76, 20)
        Me.lblWarning1.TabIndex = 11
        Me.lblWarning1.Text = "Warning:"
        Me.lblWarning1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(502, 382)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnOK, Me.btnCancel, Me.grpPassword, Me.grpDatabaseLocation})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Customize Settings"
        Me.grpPassword.ResumeLayout(False)
        Me.grpDatabaseLocation.ResumeLayout(False)
        CType(Me.numAutoHide, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
