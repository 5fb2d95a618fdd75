Partial Class frmCreateQuestions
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

    Friend WithEvents btnNextQuestion As TorleDor.NavigationButton
    Friend WithEvents btnPreviousQuestion As TorleDor.NavigationButton
    Friend WithEvents tabCheck As System.Windows.Forms.TabPage
    Friend WithEvents tabList As System.Windows.Forms.TabPage
    Friend WithEvents lblEssayAnswer As System.Windows.Forms.Label
    Friend WithEvents txtEssayAnswer As TorleDor.IndentedTextBox
    Friend WithEvents tabEssay As System.Windows.Forms.TabPage
    Friend WithEvents lblTfAnswer As System.Windows.Forms.Label
    Friend WithEvents rdoTrue As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFalse As System.Windows.Forms.RadioButton
    Friend WithEvents tabTF As System.Windows.Forms.TabPage
    Friend WithEvents lblIncorrect2 As System.Windows.Forms.Label
    Friend WithEvents lblIncorrect1 As System.Windows.Forms.Label
    Friend WithEvents mnuCreateQuestions As System.Windows.Forms.MainMenu
    Friend WithEvents mnuNewQuestion As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteQuestion As System.Windows.Forms.MenuItem
    Friend WithEvents lblIncorrect3 As System.Windows.Forms.Label
    Friend WithEvents lvwQuestions As System.Windows.Forms.ListView
    Friend WithEvents colQuestionNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents colQuestion As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnQuestionUp As PinkieControls.ButtonXP
    Friend WithEvents lblMcAnswer As System.Windows.Forms.Label
    Friend WithEvents pnlQuestionList As System.Windows.Forms.Panel
    Friend WithEvents splQuestions As System.Windows.Forms.Splitter
    Friend WithEvents txtIncorrect3 As TorleDor.IndentedTextBox
    Friend WithEvents pnlIndividualQuestion As System.Windows.Forms.Panel
    Friend WithEvents cboQuestionType As System.Windows.Forms.ComboBox
    Friend WithEvents btnLastQuestion As TorleDor.NavigationButton
    Friend WithEvents txtIncorrect2 As TorleDor.IndentedTextBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents lblQuestionType As System.Windows.Forms.Label
    Friend WithEvents btnFirstQuestion As TorleDor.NavigationButton
    Friend WithEvents btnNewQuestion As System.Windows.Forms.Button
    Friend WithEvents txtIncorrect1 As TorleDor.IndentedTextBox
    Friend WithEvents txtQuestion As System.Windows.Forms.RichTextBox
    Friend WithEvents lblQuestion As System.Windows.Forms.Label
    Friend WithEvents pnlAnswers As System.Windows.Forms.Panel
    Friend WithEvents txtMcAnswer As TorleDor.IndentedTextBox
    Friend WithEvents tabAnswers As System.Windows.Forms.TabControl
    Friend WithEvents tabFIB As System.Windows.Forms.TabPage
    Friend WithEvents txtFibAnswer As TorleDor.IndentedTextBox
    Friend WithEvents tabMC As System.Windows.Forms.TabPage
    Friend WithEvents lblFibAnswer As System.Windows.Forms.Label
    Friend WithEvents tabChoose As System.Windows.Forms.TabPage
    Friend WithEvents txtChooseAnswer As TorleDor.IndentedTextBox
    Friend WithEvents lblChooseAnswer As System.Windows.Forms.Label
    Friend WithEvents btnDeleteQuestion As System.Windows.Forms.Button
    Friend WithEvents ttpQuestions As System.Windows.Forms.ToolTip
    Friend WithEvents btnQuestionDown As PinkieControls.ButtonXP
    Friend WithEvents lblIncorrectOptions As System.Windows.Forms.Label
    Friend WithEvents lstIncorrect As System.Windows.Forms.ListBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblChooseFromListSet As System.Windows.Forms.Label
    Friend WithEvents txtIncorrectOption As TorleDor.IndentedTextBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents lblTotalPoints As System.Windows.Forms.Label
    Friend WithEvents lblTotalPointLabel As System.Windows.Forms.Label
    Friend WithEvents btnDefaults As System.Windows.Forms.Button
    Friend WithEvents numPoints As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblPoints As System.Windows.Forms.Label
    Friend WithEvents lstCheckItems As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnCheckItemUp As PinkieControls.ButtonXP
    Friend WithEvents btnCheckItemDown As PinkieControls.ButtonXP
    Friend WithEvents lblNewCheckItem As System.Windows.Forms.Label
    Friend WithEvents txtNewCheckItem As TorleDor.IndentedTextBox
    Friend WithEvents btnRemoveCheckItem As System.Windows.Forms.Button
    Friend WithEvents btnAddCheckItem As System.Windows.Forms.Button
    Friend WithEvents txtNewListItem As TorleDor.IndentedTextBox
    Friend WithEvents btnListItemUp As PinkieControls.ButtonXP
    Friend WithEvents btnAddIncorrectOption As System.Windows.Forms.Button
    Friend WithEvents btnListItemDown As PinkieControls.ButtonXP
    Friend WithEvents lstListItems As System.Windows.Forms.ListBox
    Friend WithEvents btnRemoveListItem As System.Windows.Forms.Button
    Friend WithEvents mnuMain As System.Windows.Forms.MenuItem
    Friend WithEvents btnRemoveIncorrectOption As System.Windows.Forms.Button
    Friend WithEvents btnAddListItem As System.Windows.Forms.Button
    Friend WithEvents lblNewListItem As System.Windows.Forms.Label
    Friend WithEvents cboChooseSet As System.Windows.Forms.ComboBox
    Friend WithEvents btnNewChooseFromListSet As System.Windows.Forms.Button
    Friend WithEvents btnDeleteChooseFromListSet As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.mnuCreateQuestions = New System.Windows.Forms.MainMenu
        Me.mnuMain = New System.Windows.Forms.MenuItem
        Me.mnuNewQuestion = New System.Windows.Forms.MenuItem
        Me.mnuDeleteQuestion = New System.Windows.Forms.MenuItem
        Me.pnlQuestionList = New System.Windows.Forms.Panel
        Me.lvwQuestions = New System.Windows.Forms.ListView
        Me.colQuestionNumber = New System.Windows.Forms.ColumnHeader
        Me.colQuestion = New System.Windows.Forms.ColumnHeader
        Me.btnFirstQuestion = New TorleDor.NavigationButton
        Me.btnPreviousQuestion = New TorleDor.NavigationButton
        Me.btnNextQuestion = New TorleDor.NavigationButton
        Me.btnLastQuestion = New TorleDor.NavigationButton
        Me.btnQuestionUp = New PinkieControls.ButtonXP
        Me.btnQuestionDown = New PinkieControls.ButtonXP
        Me.splQuestions = New System.Windows.Forms.Splitter
        Me.pnlIndividualQuestion = New System.Windows.Forms.Panel
        Me.lblQuestion = New System.Windows.Forms.Label
        Me.txtQuestion = New System.Windows.Forms.RichTextBox
        Me.lblQuestionType = New System.Windows.Forms.Label
        Me.cboQuestionType = New System.Windows.Forms.ComboBox
        Me.lblPoints = New System.Windows.Forms.Label
        Me.numPoints = New System.Windows.Forms.NumericUpDown
        Me.lblTotalPointLabel = New System.Windows.Forms.Label
        Me.lblTotalPoints = New System.Windows.Forms.Label
        Me.pnlAnswers = New System.Windows.Forms.Panel
        Me.tabAnswers = New System.Windows.Forms.TabControl
        Me.btnNewQuestion = New System.Windows.Forms.Button
        Me.btnDeleteQuestion = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnDefaults = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.tabFIB = New System.Windows.Forms.TabPage
        Me.lblFibAnswer = New System.Windows.Forms.Label
        Me.txtFibAnswer = New TorleDor.IndentedTextBox
        Me.tabMC = New System.Windows.Forms.TabPage
        Me.lblMcAnswer = New System.Windows.Forms.Label
        Me.txtMcAnswer = New TorleDor.IndentedTextBox
        Me.lblIncorrect1 = New System.Windows.Forms.Label
        Me.txtIncorrect1 = New TorleDor.IndentedTextBox
        Me.lblIncorrect2 = New System.Windows.Forms.Label
        Me.txtIncorrect2 = New TorleDor.IndentedTextBox
        Me.lblIncorrect3 = New System.Windows.Forms.Label
        Me.txtIncorrect3 = New TorleDor.IndentedTextBox
        Me.tabTF = New System.Windows.Forms.TabPage
        Me.lblTfAnswer = New System.Windows.Forms.Label
        Me.rdoTrue = New System.Windows.Forms.RadioButton
        Me.rdoFalse = New System.Windows.Forms.RadioButton
        Me.tabChoose = New System.Windows.Forms.TabPage
        Me.lblChooseAnswer = New System.Windows.Forms.Label
        Me.txtChooseAnswer = New TorleDor.IndentedTextBox
        Me.lblChooseFromListSet = New System.Windows.Forms.Label
        Me.cboChooseSet = New System.Windows.Forms.ComboBox
        Me.btnNewChooseFromListSet = New System.Windows.Forms.Button
        Me.btnDeleteChooseFromListSet = New System.Windows.Forms.Button
        Me.lblIncorrectOptions = New System.Windows.Forms.Label
        Me.txtIncorrectOption = New TorleDor.IndentedTextBox
        Me.btnAddIncorrectOption = New System.Windows.Forms.Button
        Me.lstIncorrect = New System.Windows.Forms.ListBox
        Me.btnRemoveIncorrectOption = New System.Windows.Forms.Button
        Me.tabEssay = New System.Windows.Forms.TabPage
        Me.lblEssayAnswer = New System.Windows.Forms.Label
        Me.txtEssayAnswer = New TorleDor.IndentedTextBox
        Me.tabList = New System.Windows.Forms.TabPage
        Me.lblNewListItem = New System.Windows.Forms.Label
        Me.txtNewListItem = New TorleDor.IndentedTextBox
        Me.btnAddListItem = New System.Windows.Forms.Button
        Me.lstListItems = New System.Windows.Forms.ListBox
        Me.btnListItemUp = New PinkieControls.ButtonXP
        Me.btnListItemDown = New PinkieControls.ButtonXP
        Me.btnRemoveListItem = New System.Windows.Forms.Button
        Me.tabCheck = New System.Windows.Forms.TabPage
        Me.lblNewCheckItem = New System.Windows.Forms.Label
        Me.txtNewCheckItem = New TorleDor.IndentedTextBox
        Me.btnAddCheckItem = New System.Windows.Forms.Button
        Me.lstCheckItems = New System.Windows.Forms.CheckedListBox
        Me.btnCheckItemUp = New PinkieControls.ButtonXP
        Me.btnCheckItemDown = New PinkieControls.ButtonXP
        Me.btnRemoveCheckItem = New System.Windows.Forms.Button
        Me.ttpQuestions = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlQuestionList.SuspendLayout()
        Me.pnlIndividualQuestion.SuspendLayout()
        Me.pnlAnswers.SuspendLayout()
        Me.tabAnswers.SuspendLayout()
        Me.tabFIB.SuspendLayout()
        Me.tabMC.SuspendLayout()
        Me.tabTF.SuspendLayout()
        Me.tabChoose.SuspendLayout()
        Me.tabEssay.SuspendLayout()
        Me.tabList.SuspendLayout()
        Me.tabCheck.SuspendLayout()
        CType(Me.numPoints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuCreateQuestions
        '
        Me.mnuCreateQuestions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain})
        '
        'mnuMain
        '
        Me.mnuMain.Index = 0
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNewQuestion, Me.mnuDeleteQuestion})
        Me.mnuMain.Text = "&Question"
        '
        'mnuNewQuestion
        '
        Me.mnuNewQuestion.Index = 0
        Me.mnuNewQuestion.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.mnuNewQuestion.Text = "&New Question"
        '
        'mnuDeleteQuestion
        '
        Me.mnuDeleteQuestion.Index = 1
        Me.mnuDeleteQuestion.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.mnuDeleteQuestion.Text = "&Delete Question"
        '
        'pnlQuestionList
        '
        Me.pnlQuestionList.Controls.AddRange(New System.Windows.Forms.Control() {Me.lvwQuestions, Me.btnFirstQuestion, Me.btnPreviousQuestion, Me.btnNextQuestion, Me.btnLastQuestion, Me.btnQuestionUp, Me.btnQuestionDown})
        Me.pnlQuestionList.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlQuestionList.Location = New System.Drawing.Point(0, 0)
        Me.pnlQuestionList.Name = "pnlQuestionList"
        Me.pnlQuestionList.Size = New System.Drawing.Size(264, 500)
        Me.pnlQuestionList.TabIndex = 0
        '
        'lvwQuestions
        '
        Me.lvwQuestions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwQuestions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colQuestionNumber, Me.colQuestion})
        Me.lvwQuestions.FullRowSelect = True
        Me.lvwQuestions.HideSelection = False
        Me.lvwQuestions.Location = New System.Drawing.Point(6, 6)
        Me.lvwQuestions.MultiSelect = False
        Me.lvwQuestions.Name = "lvwQuestions"
        Me.lvwQuestions.Size = New System.Drawing.Size(252, 452)
        Me.lvwQuestions.TabIndex = 0
        Me.lvwQuestions.View = System.Windows.Forms.View.Details
        '
        'colQuestionNumber
        '
        Me.colQuestionNumber.Text = "No."
        Me.colQuestionNumber.Width = 40
        '
        'colQuestion
        '
        Me.colQuestion.Text = "Question"
        Me.colQuestion.Width = 184
        '
        'btnFirstQuestion
        '
        Me.btnFirstQuestion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFirstQuestion.BoundedControl = Me.lvwQuestions
        Me.btnFirstQuestion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnFirstQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFirstQuestion.Location = New System.Drawing.Point(6, 464)
        Me.btnFirstQuestion.Name = "btnFirstQuestion"
        Me.btnFirstQuestion.Navigation = TorleDor.NavigationButton.Navigate.FirstItem
        Me.btnFirstQuestion.Size = New System.Drawing.Size(30, 26)
        Me.btnFirstQuestion.TabIndex = 1
        Me.btnFirstQuestion.Text = "|<"
        Me.ttpQuestions.SetToolTip(Me.btnFirstQuestion, "First question (Ctrl+PageUp)")
        '
        'btnPreviousQuestion
        '
        Me.btnPreviousQuestion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPreviousQuestion.BoundedControl = Me.lvwQuestions
        Me.btnPreviousQuestion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPreviousQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviousQuestion.Location = New System.Drawing.Point(38, 464)
        Me.btnPreviousQuestion.Name = "btnPreviousQuestion"
        Me.btnPreviousQuestion.Navigation = TorleDor.NavigationButton.Navigate.PreviousItem
        Me.btnPreviousQuestion.Size = New System.Drawing.Size(30, 26)
        Me.btnPreviousQuestion.TabIndex = 2
        Me.btnPreviousQuestion.Text = "<"
        Me.ttpQuestions.SetToolTip(Me.btnPreviousQuestion, "Previous question (PageUp)")
        '
        'btnNextQuestion
        '
        Me.btnNextQuestion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNextQuestion.BoundedControl = Me.lvwQuestions
        Me.btnNextQuestion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNextQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextQuestion.Location = New System.Drawing.Point(70, 464)
        Me.btnNextQuestion.Name = "btnNextQuestion"
        Me.btnNextQuestion.Navigation = TorleDor.NavigationButton.Navigate.NextItem
        Me.btnNextQuestion.Size = New System.Drawing.Size(30, 26)
        Me.btnNextQuestion.TabIndex = 3
        Me.btnNextQuestion.Text = ">"
        Me.ttpQuestions.SetToolTip(Me.btnNextQuestion, "Next question (PageDown)")
        '
        'btnLastQuestion
        '
        Me.btnLastQuestion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLastQuestion.BoundedControl = Me.lvwQuestions
        Me.btnLastQuestion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLastQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLastQuestion.Location = New System.Drawing.Point(102, 464)
        Me.btnLastQuestion.Name = "btnLastQuestion"
        Me.btnLastQuestion.Navigation = TorleDor.NavigationButton.Navigate.LastItem
        Me.btnLastQuestion.Size = New System.Drawing.Size(30, 26)
        Me.btnLastQuestion.TabIndex = 4
        Me.btnLastQuestion.Text = ">|"
        Me.ttpQuestions.SetToolTip(Me.btnLastQuestion, "Last question (Ctrl+PageDown)")
        '
        'btnQuestionUp
        '
        Me.btnQuestionUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnQuestionUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnQuestionUp.DefaultScheme = True
        Me.btnQuestionUp.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnQuestionUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuestionUp.Hint = ""
        Me.btnQuestionUp.Location = New System.Drawing.Point(166, 464)
        Me.btnQuestionUp.Name = "btnQuestionUp"
        Me.btnQuestionUp.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.btnQuestionUp.Size = New System.Drawing.Size(44, 26)
        Me.btnQuestionUp.TabIndex = 5
        Me.btnQuestionUp.Text = "Up"
        Me.ttpQuestions.SetToolTip(Me.btnQuestionUp, "Move the question up")
        '
        'btnQuestionDown
        '
        Me.btnQuestionDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnQuestionDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnQuestionDown.DefaultScheme = True
        Me.btnQuestionDown.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnQuestionDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuestionDown.Hint = ""
        Me.btnQuestionDown.Location = New System.Drawing.Point(214, 464)
        Me.btnQuestionDown.Name = "btnQuestionDown"
        Me.btnQuestionDown.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.btnQuestionDown.Size = New System.Drawing.Size(44, 26)
        Me.btnQuestionDown.TabIndex = 6
        Me.btnQuestionDown.Text = "Down"
        Me.ttpQuestions.SetToolTip(Me.btnQuestionDown, "Move the question down")
        '
        'splQuestions
        '
        Me.splQuestions.Location = New System.Drawing.Point(264, 0)
        Me.splQuestions.Name = "splQuestions"
        Me.splQuestions.Size = New System.Drawing.Size(4, 500)
        Me.splQuestions.TabIndex = 1
        Me.splQuestions.TabStop = False
        '
        'pnlIndividualQuestion
        '
        Me.pnlIndividualQuestion.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblQuestion, Me.txtQuestion, Me.lblQuestionType, Me.cboQuestionType, Me.lblPoints, Me.numPoints, Me.lblTotalPointLabel, Me.lblTotalPoints, Me.pnlAnswers, Me.btnNewQuestion, Me.btnDeleteQuestion, Me.btnClear, Me.btnDefaults, Me.btnHelp, Me.btnClose})
        Me.pnlIndividualQuestion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlIndividualQuestion.Location = New System.Drawing.Point(268, 0)
        Me.pnlIndividualQuestion.Name = "pnlIndividualQuestion"
        Me.pnlIndividualQuestion.Size = New System.Drawing.Size(524, 500)
        Me.pnlIndividualQuestion.TabIndex = 2
        '
        'lblQuestion
        '
        Me.lblQuestion.Location = New System.Drawing.Point(8, 6)
        Me.lblQuestion.Name = "lblQuestion"
        Me.lblQuestion.Size = New System.Drawing.Size(100, 20)
        Me.lblQuestion.TabIndex = 0
        Me.lblQuestion.Text = "Question:"
        Me.lblQuestion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtQuestion
        '
        Me.txtQuestion.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtQuestion.Location = New System.Drawing.Point(8, 28)
        Me.txtQuestion.Name = "txtQuestion"
        Me.txtQuestion.Size = New System.Drawing.Size(508, 100)
        Me.txtQuestion.TabIndex = 1
        Me.ttpQuestions.SetToolTip(Me.txtQuestion, "Ctrl+Space inserts a blank; Ctrl+Enter starts a new line")
        '
        'lblQuestionType
        '
        Me.lblQuestionType.Location = New System.Drawing.Point(8, 138)
        Me.lblQuestionType.Name = "lblQuestionType"
        Me.lblQuestionType.Size = New System.Drawing.Size(44, 24)
        Me.lblQuestionType.TabIndex = 2
        Me.lblQuestionType.Text = "Type:"
        Me.lblQuestionType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboQuestionType
        '
        Me.cboQuestionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboQuestionType.Items.AddRange(New Object() {"Fill in the Blank", "Multiple Choice", "True and False", "Choose From List", "Essay", "Put In Order", "List items", "Check One or More"})
        Me.cboQuestionType.Location = New System.Drawing.Point(54, 138)
        Me.cboQuestionType.MaxDropDownItems = 8
        Me.cboQuestionType.Name = "cboQuestionType"
        Me.cboQuestionType.Size = New System.Drawing.Size(164, 24)
        Me.cboQuestionType.TabIndex = 3
        '
        'lblPoints
        '
        Me.lblPoints.Location = New System.Drawing.Point(228, 138)
        Me.lblPoints.Name = "lblPoints"
        Me.lblPoints.Size = New System.Drawing.Size(52, 24)
        Me.lblPoints.TabIndex = 4
        Me.lblPoints.Text = "Points:"
        Me.lblPoints.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numPoints
        '
        Me.numPoints.DecimalPlaces = 2
        Me.numPoints.Location = New System.Drawing.Point(282, 138)
        Me.numPoints.Name = "numPoints"
        Me.numPoints.Size = New System.Drawing.Size(70, 23)
        Me.numPoints.TabIndex = 5
        Me.numPoints.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTotalPointLabel
        '
        Me.lblTotalPointLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalPointLabel.Location = New System.Drawing.Point(378, 138)
        Me.lblTotalPointLabel.Name = "lblTotalPointLabel"
        Me.lblTotalPointLabel.Size = New System.Drawing.Size(90, 24)
        Me.lblTotalPointLabel.TabIndex = 6
        Me.lblTotalPointLabel.Text = "Total points:"
        Me.lblTotalPointLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalPoints
        '
        Me.lblTotalPoints.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalPoints.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPoints.Location = New System.Drawing.Point(468, 138)
        Me.lblTotalPoints.Name = "lblTotalPoints"
        Me.lblTotalPoints.Size = New System.Drawing.Size(48, 24)
        Me.lblTotalPoints.TabIndex = 7
        Me.lblTotalPoints.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAnswers
        '
        Me.pnlAnswers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAnswers.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabAnswers})
        Me.pnlAnswers.Location = New System.Drawing.Point(8, 172)
        Me.pnlAnswers.Name = "pnlAnswers"
        Me.pnlAnswers.Size = New System.Drawing.Size(508, 282)
        Me.pnlAnswers.TabIndex = 8
        '
        'tabAnswers
        '
        Me.tabAnswers.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabFIB, Me.tabMC, Me.tabTF, Me.tabChoose, Me.tabEssay, Me.tabList, Me.tabCheck})
        Me.tabAnswers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabAnswers.Location = New System.Drawing.Point(0, 0)
        Me.tabAnswers.Name = "tabAnswers"
        Me.tabAnswers.SelectedIndex = 0
        Me.tabAnswers.Size = New System.Drawing.Size(508, 282)
        Me.tabAnswers.TabIndex = 0
        '
        'btnNewQuestion
        '
        Me.btnNewQuestion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNewQuestion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewQuestion.Location = New System.Drawing.Point(8, 464)
        Me.btnNewQuestion.Name = "btnNewQuestion"
        Me.btnNewQuestion.Size = New System.Drawing.Size(72, 26)
        Me.btnNewQuestion.TabIndex = 9
        Me.btnNewQuestion.Text = "New"
        Me.ttpQuestions.SetToolTip(Me.btnNewQuestion, "Add a question at the end of the test (Ctrl+N)")
        '
        'btnDeleteQuestion
        '
        Me.btnDeleteQuestion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteQuestion.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteQuestion.Location = New System.Drawing.Point(84, 464)
        Me.btnDeleteQuestion.Name = "btnDeleteQuestion"
        Me.btnDeleteQuestion.Size = New System.Drawing.Size(72, 26)
        Me.btnDeleteQuestion.TabIndex = 10
        Me.btnDeleteQuestion.Text = "Delete"
        Me.ttpQuestions.SetToolTip(Me.btnDeleteQuestion, "Delete the current question")
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClear.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear.Location = New System.Drawing.Point(160, 464)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(72, 26)
        Me.btnClear.TabIndex = 11
        Me.btnClear.Text = "Clear"
        Me.ttpQuestions.SetToolTip(Me.btnClear, "Clear the question and the answer boxes")
        '
        'btnDefaults
        '
        Me.btnDefaults.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDefaults.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDefaults.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefaults.Location = New System.Drawing.Point(236, 464)
        Me.btnDefaults.Name = "btnDefaults"
        Me.btnDefaults.Size = New System.Drawing.Size(80, 26)
        Me.btnDefaults.TabIndex = 12
        Me.btnDefaults.Text = "Defaults..."
        Me.ttpQuestions.SetToolTip(Me.btnDefaults, "Type and points of new questions")
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Location = New System.Drawing.Point(368, 464)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(70, 26)
        Me.btnHelp.TabIndex = 13
        Me.btnHelp.Text = "Help"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(446, 464)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(70, 26)
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = "Close"
        '
        'tabFIB
        '
        Me.tabFIB.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblFibAnswer, Me.txtFibAnswer})
        Me.tabFIB.Location = New System.Drawing.Point(4, 25)
        Me.tabFIB.Name = "tabFIB"
        Me.tabFIB.Size = New System.Drawing.Size(500, 253)
        Me.tabFIB.TabIndex = 0
        Me.tabFIB.Text = "Blank"
        '
        'lblFibAnswer
        '
        Me.lblFibAnswer.Location = New System.Drawing.Point(12, 12)
        Me.lblFibAnswer.Name = "lblFibAnswer"
        Me.lblFibAnswer.Size = New System.Drawing.Size(200, 20)
        Me.lblFibAnswer.TabIndex = 0
        Me.lblFibAnswer.Text = "Correct answer:"
        Me.lblFibAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFibAnswer
        '
        Me.txtFibAnswer.Location = New System.Drawing.Point(12, 36)
        Me.txtFibAnswer.Name = "txtFibAnswer"
        Me.txtFibAnswer.Size = New System.Drawing.Size(472, 28)
        Me.txtFibAnswer.TabIndex = 1
        Me.txtFibAnswer.TextBoxText = ""
        '
        'tabMC
        '
        Me.tabMC.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblMcAnswer, Me.txtMcAnswer, Me.lblIncorrect1, Me.txtIncorrect1, Me.lblIncorrect2, Me.txtIncorrect2, Me.lblIncorrect3, Me.txtIncorrect3})
        Me.tabMC.Location = New System.Drawing.Point(4, 25)
        Me.tabMC.Name = "tabMC"
        Me.tabMC.Size = New System.Drawing.Size(500, 253)
        Me.tabMC.TabIndex = 1
        Me.tabMC.Text = "Multiple Choice"
        '
        'lblMcAnswer
        '
        Me.lblMcAnswer.Location = New System.Drawing.Point(12, 18)
        Me.lblMcAnswer.Name = "lblMcAnswer"
        Me.lblMcAnswer.Size = New System.Drawing.Size(132, 20)
        Me.lblMcAnswer.TabIndex = 0
        Me.lblMcAnswer.Text = "Correct answer:"
        Me.lblMcAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMcAnswer
        '
        Me.txtMcAnswer.Location = New System.Drawing.Point(146, 14)
        Me.txtMcAnswer.Name = "txtMcAnswer"
        Me.txtMcAnswer.Size = New System.Drawing.Size(338, 28)
        Me.txtMcAnswer.TabIndex = 1
        Me.txtMcAnswer.TextBoxText = ""
        '
        'lblIncorrect1
        '
        Me.lblIncorrect1.Location = New System.Drawing.Point(12, 54)
        Me.lblIncorrect1.Name = "lblIncorrect1"
        Me.lblIncorrect1.Size = New System.Drawing.Size(132, 20)
        Me.lblIncorrect1.TabIndex = 2
        Me.lblIncorrect1.Text = "Incorrect answer 1:"
        Me.lblIncorrect1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIncorrect1
        '
        Me.txtIncorrect1.Location = New System.Drawing.Point(146, 50)
        Me.txtIncorrect1.Name = "txtIncorrect1"
        Me.txtIncorrect1.Size = New System.Drawing.Size(338, 28)
        Me.txtIncorrect1.TabIndex = 3
        Me.txtIncorrect1.TextBoxText = ""
        '
        'lblIncorrect2
        '
        Me.lblIncorrect2.Location = New System.Drawing.Point(12, 90)
        Me.lblIncorrect2.Name = "lblIncorrect2"
        Me.lblIncorrect2.Size = New System.Drawing.Size(132, 20)
        Me.lblIncorrect2.TabIndex = 4
        Me.lblIncorrect2.Text = "Incorrect answer 2:"
        Me.lblIncorrect2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIncorrect2
        '
        Me.txtIncorrect2.Location = New System.Drawing.Point(146, 86)
        Me.txtIncorrect2.Name = "txtIncorrect2"
        Me.txtIncorrect2.Size = New System.Drawing.Size(338, 28)
        Me.txtIncorrect2.TabIndex = 5
        Me.txtIncorrect2.TextBoxText = ""
        '
        'lblIncorrect3
        '
        Me.lblIncorrect3.Location = New System.Drawing.Point(12, 126)
        Me.lblIncorrect3.Name = "lblIncorrect3"
        Me.lblIncorrect3.Size = New System.Drawing.Size(132, 20)
        Me.lblIncorrect3.TabIndex = 6
        Me.lblIncorrect3.Text = "Incorrect answer 3:"
        Me.lblIncorrect3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIncorrect3
        '
        Me.txtIncorrect3.Location = New System.Drawing.Point(146, 122)
        Me.txtIncorrect3.Name = "txtIncorrect3"
        Me.txtIncorrect3.Size = New System.Drawing.Size(338, 28)
        Me.txtIncorrect3.TabIndex = 7
        Me.txtIncorrect3.TextBoxText = ""
        '
        'tabTF
        '
        Me.tabTF.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTfAnswer, Me.rdoTrue, Me.rdoFalse})
        Me.tabTF.Location = New System.Drawing.Point(4, 25)
        Me.tabTF.Name = "tabTF"
        Me.tabTF.Size = New System.Drawing.Size(500, 253)
        Me.tabTF.TabIndex = 2
        Me.tabTF.Text = "True/False"
        '
        'lblTfAnswer
        '
        Me.lblTfAnswer.Location = New System.Drawing.Point(12, 12)
        Me.lblTfAnswer.Name = "lblTfAnswer"
        Me.lblTfAnswer.Size = New System.Drawing.Size(200, 20)
        Me.lblTfAnswer.TabIndex = 0
        Me.lblTfAnswer.Text = "Correct answer:"
        Me.lblTfAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoTrue
        '
        Me.rdoTrue.Location = New System.Drawing.Point(28, 38)
        Me.rdoTrue.Name = "rdoTrue"
        Me.rdoTrue.Size = New System.Drawing.Size(120, 24)
        Me.rdoTrue.TabIndex = 1
        Me.rdoTrue.Text = "True"
        '
        'rdoFalse
        '
        Me.rdoFalse.Location = New System.Drawing.Point(28, 66)
        Me.rdoFalse.Name = "rdoFalse"
        Me.rdoFalse.Size = New System.Drawing.Size(120, 24)
        Me.rdoFalse.TabIndex = 2
        Me.rdoFalse.Text = "False"
        '
        'tabChoose
        '
        Me.tabChoose.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblChooseAnswer, Me.txtChooseAnswer, Me.lblChooseFromListSet, Me.cboChooseSet, Me.btnNewChooseFromListSet, Me.btnDeleteChooseFromListSet, Me.lblIncorrectOptions, Me.txtIncorrectOption, Me.btnAddIncorrectOption, Me.lstIncorrect, Me.btnRemoveIncorrectOption})
        Me.tabChoose.Location = New System.Drawing.Point(4, 25)
        Me.tabChoose.Name = "tabChoose"
        Me.tabChoose.Size = New System.Drawing.Size(500, 253)
        Me.tabChoose.TabIndex = 3
        Me.tabChoose.Text = "Choose"
        '
        'lblChooseAnswer
        '
        Me.lblChooseAnswer.Location = New System.Drawing.Point(12, 18)
        Me.lblChooseAnswer.Name = "lblChooseAnswer"
        Me.lblChooseAnswer.Size = New System.Drawing.Size(132, 20)
        Me.lblChooseAnswer.TabIndex = 0
        Me.lblChooseAnswer.Text = "Correct answer:"
        Me.lblChooseAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtChooseAnswer
        '
        Me.txtChooseAnswer.Location = New System.Drawing.Point(146, 14)
        Me.txtChooseAnswer.Name = "txtChooseAnswer"
        Me.txtChooseAnswer.Size = New System.Drawing.Size(338, 28)
        Me.txtChooseAnswer.TabIndex = 1
        Me.txtChooseAnswer.TextBoxText = ""
        '
        'lblChooseFromListSet
        '
        Me.lblChooseFromListSet.Location = New System.Drawing.Point(12, 54)
        Me.lblChooseFromListSet.Name = "lblChooseFromListSet"
        Me.lblChooseFromListSet.Size = New System.Drawing.Size(132, 20)
        Me.lblChooseFromListSet.TabIndex = 2
        Me.lblChooseFromListSet.Text = "List set:"
        Me.lblChooseFromListSet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboChooseSet
        '
        Me.cboChooseSet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChooseSet.Location = New System.Drawing.Point(146, 52)
        Me.cboChooseSet.Name = "cboChooseSet"
        Me.cboChooseSet.Size = New System.Drawing.Size(100, 24)
        Me.cboChooseSet.TabIndex = 3
        Me.ttpQuestions.SetToolTip(Me.cboChooseSet, "The set of the current question; its incorrect options are shared by the questions of the set")
        '
        'btnNewChooseFromListSet
        '
        Me.btnNewChooseFromListSet.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewChooseFromListSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewChooseFromListSet.Location = New System.Drawing.Point(254, 52)
        Me.btnNewChooseFromListSet.Name = "btnNewChooseFromListSet"
        Me.btnNewChooseFromListSet.Size = New System.Drawing.Size(84, 24)
        Me.btnNewChooseFromListSet.TabIndex = 4
        Me.btnNewChooseFromListSet.Text = "New Set"
        Me.ttpQuestions.SetToolTip(Me.btnNewChooseFromListSet, "Make a new set and move the current question into it")
        '
        'btnDeleteChooseFromListSet
        '
        Me.btnDeleteChooseFromListSet.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteChooseFromListSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteChooseFromListSet.Location = New System.Drawing.Point(344, 52)
        Me.btnDeleteChooseFromListSet.Name = "btnDeleteChooseFromListSet"
        Me.btnDeleteChooseFromListSet.Size = New System.Drawing.Size(84, 24)
        Me.btnDeleteChooseFromListSet.TabIndex = 5
        Me.btnDeleteChooseFromListSet.Text = "Delete Set"
        '
        'lblIncorrectOptions
        '
        Me.lblIncorrectOptions.Location = New System.Drawing.Point(12, 86)
        Me.lblIncorrectOptions.Name = "lblIncorrectOptions"
        Me.lblIncorrectOptions.Size = New System.Drawing.Size(300, 20)
        Me.lblIncorrectOptions.TabIndex = 6
        Me.lblIncorrectOptions.Text = "Incorrect options of this set:"
        Me.lblIncorrectOptions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIncorrectOption
        '
        Me.txtIncorrectOption.Location = New System.Drawing.Point(12, 108)
        Me.txtIncorrectOption.Name = "txtIncorrectOption"
        Me.txtIncorrectOption.Size = New System.Drawing.Size(300, 28)
        Me.txtIncorrectOption.TabIndex = 7
        Me.txtIncorrectOption.TextBoxText = ""
        '
        'btnAddIncorrectOption
        '
        Me.btnAddIncorrectOption.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddIncorrectOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddIncorrectOption.Location = New System.Drawing.Point(320, 108)
        Me.btnAddIncorrectOption.Name = "btnAddIncorrectOption"
        Me.btnAddIncorrectOption.Size = New System.Drawing.Size(76, 26)
        Me.btnAddIncorrectOption.TabIndex = 8
        Me.btnAddIncorrectOption.Text = "Add"
        '
        'lstIncorrect
        '
        Me.lstIncorrect.IntegralHeight = False
        Me.lstIncorrect.ItemHeight = 16
        Me.lstIncorrect.Location = New System.Drawing.Point(12, 142)
        Me.lstIncorrect.Name = "lstIncorrect"
        Me.lstIncorrect.Size = New System.Drawing.Size(300, 100)
        Me.lstIncorrect.TabIndex = 9
        '
        'btnRemoveIncorrectOption
        '
        Me.btnRemoveIncorrectOption.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemoveIncorrectOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveIncorrectOption.Location = New System.Drawing.Point(320, 142)
        Me.btnRemoveIncorrectOption.Name = "btnRemoveIncorrectOption"
        Me.btnRemoveIncorrectOption.Size = New System.Drawing.Size(76, 26)
        Me.btnRemoveIncorrectOption.TabIndex = 10
        Me.btnRemoveIncorrectOption.Text = "Remove"
        '
        'tabEssay
        '
        Me.tabEssay.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblEssayAnswer, Me.txtEssayAnswer})
        Me.tabEssay.Location = New System.Drawing.Point(4, 25)
        Me.tabEssay.Name = "tabEssay"
        Me.tabEssay.Size = New System.Drawing.Size(500, 253)
        Me.tabEssay.TabIndex = 4
        Me.tabEssay.Text = "Essay"
        '
        'lblEssayAnswer
        '
        Me.lblEssayAnswer.Location = New System.Drawing.Point(12, 12)
        Me.lblEssayAnswer.Name = "lblEssayAnswer"
        Me.lblEssayAnswer.Size = New System.Drawing.Size(200, 20)
        Me.lblEssayAnswer.TabIndex = 0
        Me.lblEssayAnswer.Text = "Answer:"
        Me.lblEssayAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEssayAnswer
        '
        Me.txtEssayAnswer.Location = New System.Drawing.Point(12, 36)
        Me.txtEssayAnswer.Name = "txtEssayAnswer"
        Me.txtEssayAnswer.Size = New System.Drawing.Size(472, 204)
        Me.txtEssayAnswer.TabIndex = 1
        Me.txtEssayAnswer.TextBoxText = ""
        '
        'tabList
        '
        Me.tabList.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblNewListItem, Me.txtNewListItem, Me.btnAddListItem, Me.lstListItems, Me.btnListItemUp, Me.btnListItemDown, Me.btnRemoveListItem})
        Me.tabList.Location = New System.Drawing.Point(4, 25)
        Me.tabList.Name = "tabList"
        Me.tabList.Size = New System.Drawing.Size(500, 253)
        Me.tabList.TabIndex = 5
        Me.tabList.Text = "List"
        '
        'lblNewListItem
        '
        Me.lblNewListItem.Location = New System.Drawing.Point(12, 18)
        Me.lblNewListItem.Name = "lblNewListItem"
        Me.lblNewListItem.Size = New System.Drawing.Size(76, 20)
        Me.lblNewListItem.TabIndex = 0
        Me.lblNewListItem.Text = "New item:"
        Me.lblNewListItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNewListItem
        '
        Me.txtNewListItem.Location = New System.Drawing.Point(90, 14)
        Me.txtNewListItem.Name = "txtNewListItem"
        Me.txtNewListItem.Size = New System.Drawing.Size(304, 28)
        Me.txtNewListItem.TabIndex = 1
        Me.txtNewListItem.TextBoxText = ""
        '
        'btnAddListItem
        '
        Me.btnAddListItem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddListItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddListItem.Location = New System.Drawing.Point(404, 14)
        Me.btnAddListItem.Name = "btnAddListItem"
        Me.btnAddListItem.Size = New System.Drawing.Size(80, 26)
        Me.btnAddListItem.TabIndex = 2
        Me.btnAddListItem.Text = "Add"
        '
        'lstListItems
        '
        Me.lstListItems.IntegralHeight = False
        Me.lstListItems.ItemHeight = 16
        Me.lstListItems.Location = New System.Drawing.Point(12, 48)
        Me.lstListItems.Name = "lstListItems"
        Me.lstListItems.Size = New System.Drawing.Size(382, 194)
        Me.lstListItems.TabIndex = 3
        '
        'btnListItemUp
        '
        Me.btnListItemUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnListItemUp.DefaultScheme = True
        Me.btnListItemUp.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnListItemUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListItemUp.Hint = ""
        Me.btnListItemUp.Location = New System.Drawing.Point(404, 48)
        Me.btnListItemUp.Name = "btnListItemUp"
        Me.btnListItemUp.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.btnListItemUp.Size = New System.Drawing.Size(80, 26)
        Me.btnListItemUp.TabIndex = 4
        Me.btnListItemUp.Text = "Up"
        '
        'btnListItemDown
        '
        Me.btnListItemDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnListItemDown.DefaultScheme = True
        Me.btnListItemDown.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnListItemDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListItemDown.Hint = ""
        Me.btnListItemDown.Location = New System.Drawing.Point(404, 78)
        Me.btnListItemDown.Name = "btnListItemDown"
        Me.btnListItemDown.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.btnListItemDown.Size = New System.Drawing.Size(80, 26)
        Me.btnListItemDown.TabIndex = 5
        Me.btnListItemDown.Text = "Down"
        '
        'btnRemoveListItem
        '
        Me.btnRemoveListItem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemoveListItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveListItem.Location = New System.Drawing.Point(404, 116)
        Me.btnRemoveListItem.Name = "btnRemoveListItem"
        Me.btnRemoveListItem.Size = New System.Drawing.Size(80, 26)
        Me.btnRemoveListItem.TabIndex = 6
        Me.btnRemoveListItem.Text = "Remove"
        '
        'tabCheck
        '
        Me.tabCheck.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblNewCheckItem, Me.txtNewCheckItem, Me.btnAddCheckItem, Me.lstCheckItems, Me.btnCheckItemUp, Me.btnCheckItemDown, Me.btnRemoveCheckItem})
        Me.tabCheck.Location = New System.Drawing.Point(4, 25)
        Me.tabCheck.Name = "tabCheck"
        Me.tabCheck.Size = New System.Drawing.Size(500, 253)
        Me.tabCheck.TabIndex = 6
        Me.tabCheck.Text = "Check"
        '
        'lblNewCheckItem
        '
        Me.lblNewCheckItem.Location = New System.Drawing.Point(12, 18)
        Me.lblNewCheckItem.Name = "lblNewCheckItem"
        Me.lblNewCheckItem.Size = New System.Drawing.Size(76, 20)
        Me.lblNewCheckItem.TabIndex = 0
        Me.lblNewCheckItem.Text = "New item:"
        Me.lblNewCheckItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNewCheckItem
        '
        Me.txtNewCheckItem.Location = New System.Drawing.Point(90, 14)
        Me.txtNewCheckItem.Name = "txtNewCheckItem"
        Me.txtNewCheckItem.Size = New System.Drawing.Size(304, 28)
        Me.txtNewCheckItem.TabIndex = 1
        Me.txtNewCheckItem.TextBoxText = ""
        '
        'btnAddCheckItem
        '
        Me.btnAddCheckItem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnAddCheckItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCheckItem.Location = New System.Drawing.Point(404, 14)
        Me.btnAddCheckItem.Name = "btnAddCheckItem"
        Me.btnAddCheckItem.Size = New System.Drawing.Size(80, 26)
        Me.btnAddCheckItem.TabIndex = 2
        Me.btnAddCheckItem.Text = "Add"
        '
        'lstCheckItems
        '
        Me.lstCheckItems.CheckOnClick = True
        Me.lstCheckItems.IntegralHeight = False
        Me.lstCheckItems.ItemHeight = 16
        Me.lstCheckItems.Location = New System.Drawing.Point(12, 48)
        Me.lstCheckItems.Name = "lstCheckItems"
        Me.lstCheckItems.Size = New System.Drawing.Size(382, 194)
        Me.lstCheckItems.TabIndex = 3
        Me.ttpQuestions.SetToolTip(Me.lstCheckItems, "Check the items that are correct")
        '
        'btnCheckItemUp
        '
        Me.btnCheckItemUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnCheckItemUp.DefaultScheme = True
        Me.btnCheckItemUp.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCheckItemUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCheckItemUp.Hint = ""
        Me.btnCheckItemUp.Location = New System.Drawing.Point(404, 48)
        Me.btnCheckItemUp.Name = "btnCheckItemUp"
        Me.btnCheckItemUp.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.btnCheckItemUp.Size = New System.Drawing.Size(80, 26)
        Me.btnCheckItemUp.TabIndex = 4
        Me.btnCheckItemUp.Text = "Up"
        '
        'btnCheckItemDown
        '
        Me.btnCheckItemDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnCheckItemDown.DefaultScheme = True
        Me.btnCheckItemDown.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCheckItemDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCheckItemDown.Hint = ""
        Me.btnCheckItemDown.Location = New System.Drawing.Point(404, 78)
        Me.btnCheckItemDown.Name = "btnCheckItemDown"
        Me.btnCheckItemDown.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.btnCheckItemDown.Size = New System.Drawing.Size(80, 26)
        Me.btnCheckItemDown.TabIndex = 5
        Me.btnCheckItemDown.Text = "Down"
        '
        'btnRemoveCheckItem
        '
        Me.btnRemoveCheckItem.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRemoveCheckItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveCheckItem.Location = New System.Drawing.Point(404, 116)
        Me.btnRemoveCheckItem.Name = "btnRemoveCheckItem"
        Me.btnRemoveCheckItem.Size = New System.Drawing.Size(80, 26)
        Me.btnRemoveCheckItem.TabIndex = 6
        Me.btnRemoveCheckItem.Text = "Remove"
        '
        'frmCreateQuestions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(792, 500)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlIndividualQuestion, Me.splQuestions, Me.pnlQuestionList})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Menu = Me.mnuCreateQuestions
        Me.MinimumSize = New System.Drawing.Size(760, 520)
        Me.Name = "frmCreateQuestions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create Questions"
        Me.pnlQuestionList.ResumeLayout(False)
        Me.pnlIndividualQuestion.ResumeLayout(False)
        Me.pnlAnswers.ResumeLayout(False)
        Me.tabAnswers.ResumeLayout(False)
        Me.tabFIB.ResumeLayout(False)
        Me.tabMC.ResumeLayout(False)
        Me.tabTF.ResumeLayout(False)
        Me.tabChoose.ResumeLayout(False)
        Me.tabEssay.ResumeLayout(False)
        Me.tabList.ResumeLayout(False)
        Me.tabCheck.ResumeLayout(False)
        CType(Me.numPoints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
