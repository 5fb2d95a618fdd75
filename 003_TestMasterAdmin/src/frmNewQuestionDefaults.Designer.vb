<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewQuestionDefaults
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
    Friend WithEvents cboQuestionType As System.Windows.Forms.ComboBox
    Friend WithEvents lblQuestionType As System.Windows.Forms.Label
    Friend WithEvents numPoints As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblPoints As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblQuestionType = New System.Windows.Forms.Label
        Me.lblPoints = New System.Windows.Forms.Label
        Me.numPoints = New System.Windows.Forms.NumericUpDown
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.cboQuestionType = New System.Windows.Forms.ComboBox
        CType(Me.numPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblQuestionType
        '
        Me.lblQuestionType.Location = New System.Drawing.Point(12, 48)
        Me.lblQuestionType.Name = "lblQuestionType"
        Me.lblQuestionType.Size = New System.Drawing.Size(156, 23)
        Me.lblQuestionType.TabIndex = 1
        Me.lblQuestionType.Text = "Default question type:"
        Me.lblQuestionType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPoints
        '
        Me.lblPoints.Location = New System.Drawing.Point(12, 14)
        Me.lblPoints.Name = "lblPoints"
        Me.lblPoints.Size = New System.Drawing.Size(174, 23)
        Me.lblPoints.TabIndex = 2
        Me.lblPoints.Text = "Default point value:"
        Me.lblPoints.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numPoints
        '
        Me.numPoints.DecimalPlaces = 2
        Me.numPoints.Location = New System.Drawing.Point(148, 14)
        Me.numPoints.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numPoints.Name = "numPoints"
        Me.numPoints.Size = New System.Drawing.Size(58, 23)
        Me.numPoints.TabIndex = 0
        Me.numPoints.TabStop = False
        Me.numPoints.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numPoints.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(226, 86)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(64, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(154, 86)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(64, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'cboQuestionType
        '
        Me.cboQuestionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboQuestionType.Items.AddRange(New Object() {"Fill in the Blank", "Multiple Choice", "True and False", "Choose From List", "Essay", "Put In Order", "List items", "Check One or More"})
        Me.cboQuestionType.Location = New System.Drawing.Point(148, 48)
        Me.cboQuestionType.Name = "cboQuestionType"
        Me.cboQuestionType.Size = New System.Drawing.Size(144, 24)
        Me.cboQuestionType.TabIndex = 1
        Me.cboQuestionType.TabStop = False
        '
        'frmNewQuestionDefaults
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(304, 123)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cboQuestionType, Me.btnOK, Me.btnCancel, Me.numPoints, Me.lblPoints, Me.lblQuestionType})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmNewQuestionDefaults"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Question Defaults"
        CType(Me.numPoints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
