Partial Class IndentedTextBox
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me.TextBox = New System.Windows.Forms.TextBox
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlBackground.Controls.AddRange(New System.Windows.Forms.Control() {Me.TextBox})
        Me.pnlBackground.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBackground.DockPadding.All = 3
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(260, 28)
        Me.pnlBackground.TabIndex = 0
        '
        'TextBox
        '
        Me.TextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox.Location = New System.Drawing.Point(3, 3)
        Me.TextBox.Name = "TextBox"
        Me.TextBox.Size = New System.Drawing.Size(250, 13)
        Me.TextBox.TabIndex = 0
        Me.TextBox.Text = "TextBox1"
        '
        'IndentedTextBox
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlBackground})
        Me.Name = "IndentedTextBox"
        Me.Size = New System.Drawing.Size(260, 28)
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private WithEvents pnlBackground As System.Windows.Forms.Panel
    Public WithEvents TextBox As System.Windows.Forms.TextBox
End Class
