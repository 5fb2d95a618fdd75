Partial Class frmTestResults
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
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents colQuestion As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAnswerID As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblPointsAwarded As System.Windows.Forms.Label
    Friend WithEvents lblPointsAvailable As System.Windows.Forms.Label
    Friend WithEvents numPointsAwarded As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblTestScore As System.Windows.Forms.Label
    Friend WithEvents colQuestionNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblScore As System.Windows.Forms.Label
    Friend WithEvents btnShowScripture As System.Windows.Forms.Button
    Friend WithEvents lvwQuestions As System.Windows.Forms.ListView
    Friend WithEvents pnlAnswers As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTestResults))
        Me.btnClose = New System.Windows.Forms.Button
        Me.lvwQuestions = New System.Windows.Forms.ListView
        Me.colAnswerID = New System.Windows.Forms.ColumnHeader
        Me.colQuestionNumber = New System.Windows.Forms.ColumnHeader
        Me.colQuestion = New System.Windows.Forms.ColumnHeader
        Me.pnlAnswers = New System.Windows.Forms.Panel
        Me.lblPointsAwarded = New System.Windows.Forms.Label
        Me.lblPointsAvailable = New System.Windows.Forms.Label
        Me.numPointsAwarded = New System.Windows.Forms.NumericUpDown
        Me.lblTestScore = New System.Windows.Forms.Label
        Me.lblScore = New System.Windows.Forms.Label
        Me.btnShowScripture = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.pnlAnswers.SuspendLayout()
        CType(Me.numPointsAwarded, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(708, 530)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 24)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        '
        'lvwQuestions
        '
        Me.lvwQuestions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwQuestions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colAnswerID, Me.colQuestionNumber, Me.colQuestion})
        Me.lvwQuestions.FullRowSelect = True
        Me.lvwQuestions.HideSelection = False
        Me.lvwQuestions.Location = New System.Drawing.Point(16, 20)
        Me.lvwQuestions.MultiSelect = False
        Me.lvwQuestions.Name = "lvwQuestions"
        Me.lvwQuestions.Size = New System.Drawing.Size(756, 294)
        Me.lvwQuestions.TabIndex = 2
        Me.lvwQuestions.View = System.Windows.Forms.View.Details
        '
        'colAnswerID
        '
        Me.colAnswerID.Text = "AnswerID"
        Me.colAnswerID.Width = 0
        '
        'colQuestionNumber
        '
        Me.colQuestionNumber.Text = "No."
        Me.colQuestionNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colQuestionNumber.Width = 40
        '
        'colQuestion
        '
        Me.colQuestion.Text = "Question"
        Me.colQuestion.Width = 698
        '
        'pnlAnswers
        '
        Me.pnlAnswers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAnswers.AutoScroll = True
        Me.pnlAnswers.BackColor = System.Drawing.SystemColors.Control
        Me.pnlAnswers.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1})
        Me.pnlAnswers.Location = New System.Drawing.Point(4, 348)
        Me.pnlAnswers.Name = "pnlAnswers"
        Me.pnlAnswers.Size = New System.Drawing.Size(768, 170)
        Me.pnlAnswers.TabIndex = 3
        '
        'lblPointsAwarded
        '
        Me.lblPointsAwarded.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPointsAwarded.Location = New System.Drawing.Point(566, 320)
        Me.lblPointsAwarded.Name = "lblPointsAwarded"
        Me.lblPointsAwarded.Size = New System.Drawing.Size(106, 23)
        Me.lblPointsAwarded.TabIndex = 4
        Me.lblPointsAwarded.Text = "Points Awarded:"
        Me.lblPointsAwarded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPointsAvailable
        '
        Me.lblPointsAvailable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPointsAvailable.Location = New System.Drawing.Point(730, 320)
        Me.lblPointsAvailable.Name = "lblPointsAvailable"
        Me.lblPointsAvailable.Size = New System.Drawing.Size(44, 23)
        Me.lblPointsAvailable.TabIndex = 4
        Me.lblPointsAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numPointsAwarded
        '
        Me.numPointsAwarded.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numPointsAwarded.DecimalPlaces = 2
        Me.numPointsAwarded.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.numPointsAwarded.Location = New System.Drawing.Point(670, 320)
        Me.numPointsAwarded.Name = "numPointsAwarded"
        Me.numPointsAwarded.Size = New System.Drawing.Size(56, 23)
        Me.numPointsAwarded.TabIndex = 5
        Me.numPointsAwarded.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTestScore
        '
        Me.lblTestScore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTestScore.Location = New System.Drawing.Point(16, 532)
        Me.lblTestScore.Name = "lblTestScore"
        Me.lblTestScore.Size = New System.Drawing.Size(80, 23)
        Me.lblTestScore.TabIndex = 4
        Me.lblTestScore.Text = "Test Score:"
        Me.lblTestScore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblScore
        '
        Me.lblScore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScore.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblScore.Location = New System.Drawing.Point(88, 532)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(74, 23)
        Me.lblScore.TabIndex = 4
        Me.lblScore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnShowScripture
        '
        Me.btnShowScripture.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnShowScripture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowScripture.Location = New System.Drawing.Point(16, 320)
        Me.btnShowScripture.Name = "btnShowScripture"
        Me.btnShowScripture.Size = New System.Drawing.Size(138, 24)
        Me.btnShowScripture.TabIndex = 6
        Me.btnShowScripture.Text = "Show Student's Answer"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(192, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 136)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "jkj kj ldf fdf d fdf df df df df sdf sdf sdf sdf sf sdf sdf sdf sdf sdf sd fsdf sf " & _
            "sdf sdf sdf sdf dkj kjk jkj lk;jlkj;lkj;j;lk lkj lkj k;lj ;jk ;lkj l;kj;lk j;kl" & _
            "j ;klj ;lkj ;lkj ;lkj;lkj;lkj ;lkj ;lkj;lkj; lkj ;lkj lkj;l kj;lkj ;ljk ;lkjk ;" & _
            "ljk ;klj l;k jjkj kj ldf fdf d fdf df df df df sdf sdf sdf sdf sf sdf sdf sdf sdf" & _
            " sdf sd fsdf sf sdf sdf sdf sdf dkj kjk jkj lk;jlkj;lkj;j;lk lkj lkj k;lj ;jk ;l" & _
            "kj l;kj;lk j;klj ;klj ;lkj ;lkj ;lkj;lkj;lkj ;lkj ;lkj;lkj; lkj ;lkj lkj;l kj;l" & _
            "kj ;ljk ;lkjk ;ljk ;klj l;k j"
        '
        'frmTestResults
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(782, 565)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnShowScripture, Me.lblScore, Me.numPointsAwarded, Me.pnlAnswers, Me.lvwQuestions, Me.btnClose, Me.lblPointsAwarded, Me.lblPointsAvailable, Me.lblTestScore})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmTestResults"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Test Results"
        Me.pnlAnswers.ResumeLayout(False)
        CType(Me.numPointsAwarded, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
