Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnOK = New System.Windows.Forms.Button
        Me.grpColorScheme = New System.Windows.Forms.GroupBox
        Me.btnRestoreDefaults = New System.Windows.Forms.Button
        Me.pnlExample = New System.Windows.Forms.Panel
        Me.rdoExAnswer = New WindowsApplication4.CustomColorRadioButton
        Me.txtExAnswer = New System.Windows.Forms.TextBox
        Me.lblExQuestion = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.txtPassword1 = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.dlgColors = New System.Windows.Forms.ColorDialog
        Me.ttpSettings = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtPassword2 = New System.Windows.Forms.TextBox
        Me.lblPassword2 = New System.Windows.Forms.Label
        Me.grpColorScheme.SuspendLayout()
        Me.pnlExample.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(222, 260)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'grpColorScheme
        '
        Me.grpColorScheme.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnRestoreDefaults, Me.pnlExample})
        Me.grpColorScheme.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grpColorScheme.Location = New System.Drawing.Point(16, 96)
        Me.grpColorScheme.Name = "grpColorScheme"
        Me.grpColorScheme.Size = New System.Drawing.Size(270, 154)
        Me.grpColorScheme.TabIndex = 2
        Me.grpColorScheme.TabStop = False
        Me.grpColorScheme.Text = "Color Scheme"
        '
        'btnRestoreDefaults
        '
        Me.btnRestoreDefaults.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRestoreDefaults.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRestoreDefaults.Location = New System.Drawing.Point(194, 24)
        Me.btnRestoreDefaults.Name = "btnRestoreDefaults"
        Me.btnRestoreDefaults.Size = New System.Drawing.Size(64, 38)
        Me.btnRestoreDefaults.TabIndex = 5
        Me.btnRestoreDefaults.TabStop = False
        Me.btnRestoreDefaults.Text = "Restore Defaults"
        '
        'pnlExample
        '
        Me.pnlExample.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlExample.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoExAnswer, Me.txtExAnswer, Me.lblExQuestion})
        Me.pnlExample.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlExample.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlExample.Location = New System.Drawing.Point(26, 24)
        Me.pnlExample.Name = "pnlExample"
        Me.pnlExample.Size = New System.Drawing.Size(156, 118)
        Me.pnlExample.TabIndex = 4
        Me.ttpSettings.SetToolTip(Me.pnlExample, "Background Color")
        '
        'rdoExAnswer
        '
        Me.rdoExAnswer.CheckColor = System.Drawing.SystemColors.ControlText
        Me.rdoExAnswer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rdoExAnswer.Location = New System.Drawing.Point(22, 82)
        Me.rdoExAnswer.Name = "rdoExAnswer"
        Me.rdoExAnswer.Size = New System.Drawing.Size(68, 18)
        Me.rdoExAnswer.TabIndex = 2
        Me.rdoExAnswer.Text = "Adam"
        Me.ttpSettings.SetToolTip(Me.rdoExAnswer, "Color of selected answers")
        '
        'txtExAnswer
        '
        Me.txtExAnswer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtExAnswer.Location = New System.Drawing.Point(22, 50)
        Me.txtExAnswer.Name = "txtExAnswer"
        Me.txtExAnswer.Size = New System.Drawing.Size(66, 20)
        Me.txtExAnswer.TabIndex = 1
        Me.txtExAnswer.TabStop = False
        Me.txtExAnswer.Text = " Adam"
        Me.ttpSettings.SetToolTip(Me.txtExAnswer, "Color of typed answers and answers in choice boxes")
        '
        'lblExQuestion
        '
        Me.lblExQuestion.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblExQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExQuestion.Location = New System.Drawing.Point(8, 8)
        Me.lblExQuestion.Name = "lblExQuestion"
        Me.lblExQuestion.Size = New System.Drawing.Size(136, 30)
        Me.lblExQuestion.TabIndex = 0
        Me.lblExQuestion.Text = "What was the name of the first man?"
        Me.ttpSettings.SetToolTip(Me.lblExQuestion, "Text Color")
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(44, 20)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(84, 23)
        Me.lblPassword.TabIndex = 3
        Me.lblPassword.Text = "Password"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword1
        '
        Me.txtPassword1.AutoSize = False
        Me.txtPassword1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword1.Location = New System.Drawing.Point(116, 20)
        Me.txtPassword1.Name = "txtPassword1"
        Me.txtPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword1.Size = New System.Drawing.Size(136, 24)
        Me.txtPassword1.TabIndex = 0
        Me.txtPassword1.Text = ""
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(150, 260)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'dlgColors
        '
        Me.dlgColors.AnyColor = True
        '
        'ttpSettings
        '
        Me.ttpSettings.AutomaticDelay = 100
        Me.ttpSettings.AutoPopDelay = 10000
        Me.ttpSettings.InitialDelay = 100
        Me.ttpSettings.ReshowDelay = 20
        '
        'txtPassword2
        '
        Me.txtPassword2.AutoSize = False
        Me.txtPassword2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword2.Location = New System.Drawing.Point(116, 54)
        Me.txtPassword2.Name = "txtPassword2"
        Me.txtPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword2.Size = New System.Drawing.Size(136, 24)
        Me.txtPassword2.TabIndex = 1
        Me.txtPassword2.Text = ""
        '
        'lblPassword2
        '
        Me.lblPassword2.Location = New System.Drawing.Point(44, 50)
        Me.lblPassword2.Name = "lblPassword2"
        Me.lblPassword2.Size = New System.Drawing.Size(84, 30)
        Me.lblPassword2.TabIndex = 3
        Me.lblPassword2.Text = "Re-Enter Password"
        Me.lblPassword2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSettings
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(300, 296)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtPassword1, Me.lblPassword, Me.grpColorScheme, Me.btnOK, Me.btnCancel, Me.txtPassword2, Me.lblPassword2})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = " Settings"
        Me.grpColorScheme.ResumeLayout(False)
        Me.pnlExample.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

    Friend WithEvents grpColorScheme As System.Windows.Forms.GroupBox
    Friend WithEvents pnlExample As System.Windows.Forms.Panel
    Friend WithEvents dlgColors As System.Windows.Forms.ColorDialog
    Friend WithEvents txtExAnswer As System.Windows.Forms.TextBox
    Friend WithEvents rdoExAnswer As WindowsApplication4.CustomColorRadioButton
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblExQuestion As System.Windows.Forms.Label
    Friend WithEvents btnRestoreDefaults As System.Windows.Forms.Button
    Friend WithEvents lblPassword2 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ttpSettings As System.Windows.Forms.ToolTip
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents txtPassword1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword2 As System.Windows.Forms.TextBox
End Class
