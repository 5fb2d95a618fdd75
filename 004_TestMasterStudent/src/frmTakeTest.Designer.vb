Partial Class frmTakeTest
    Inherits System.Windows.Forms.Form

    'Windows Form Designer generated code
#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents colCheck As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCheckItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents lvwPutInOrder As System.Windows.Forms.ListView
    Friend WithEvents tabFIB As System.Windows.Forms.TabPage
    Friend WithEvents lvwCheckItems As System.Windows.Forms.ListView
    Friend WithEvents txtFibAnswer As System.Windows.Forms.RichTextBox
    Friend WithEvents colListItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents pbarProgress As TorleDor.GradientProgressBar
    Friend WithEvents colListItemID As System.Windows.Forms.ColumnHeader
    Friend WithEvents tabChoose As System.Windows.Forms.TabPage
    Friend WithEvents lblCheckQuestion As System.Windows.Forms.Label
    Friend WithEvents tabScripture As System.Windows.Forms.TabPage
    Friend WithEvents pnlBlanks As System.Windows.Forms.Panel
    Friend WithEvents tabMC As System.Windows.Forms.TabPage
    Friend WithEvents lblPutInOrderQuestion As System.Windows.Forms.Label
    Friend WithEvents Line As System.Windows.Forms.Panel
    Friend WithEvents tabListItems As System.Windows.Forms.TabPage
    Friend WithEvents pnlListItems As System.Windows.Forms.Panel
    Friend WithEvents lblListItemsQuestion As System.Windows.Forms.Label
    Friend WithEvents lstChoose As System.Windows.Forms.ListBox
    Friend WithEvents tabTest As System.Windows.Forms.TabControl
    Friend WithEvents btnListItemDown As PinkieControls.ButtonXP
    Friend WithEvents lblChooseQuestion As System.Windows.Forms.Label
    Friend WithEvents btnListItemUp As PinkieControls.ButtonXP
    Friend WithEvents rdoChoice1 As WindowsApplication4.CustomColorRadioButton
    Friend WithEvents rdoChoice3 As WindowsApplication4.CustomColorRadioButton
    Friend WithEvents rdoChoice4 As WindowsApplication4.CustomColorRadioButton
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents lblInstructions As System.Windows.Forms.Label
    Friend WithEvents rdoChoice2 As WindowsApplication4.CustomColorRadioButton
    Friend WithEvents btnGrade As System.Windows.Forms.Button
    Friend WithEvents lblMCQuestion As System.Windows.Forms.Label
    Friend WithEvents lblFibQuestion As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents stbTakeTest As System.Windows.Forms.StatusBar
    Friend WithEvents pnlStudentName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents pnlTestName As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pnlQuestionNumber As System.Windows.Forms.StatusBarPanel
    Friend WithEvents pnlTab As System.Windows.Forms.Panel
    Friend WithEvents pnlBlank As System.Windows.Forms.StatusBarPanel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    Friend WithEvents tabPutInOrder As System.Windows.Forms.TabPage
    Friend WithEvents tabCheckOneOrMore As System.Windows.Forms.TabPage
    Friend WithEvents pnlBounds As System.Windows.Forms.Panel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTakeTest))
        Me.stbTakeTest = New System.Windows.Forms.StatusBar
        Me.pnlBlank = New System.Windows.Forms.StatusBarPanel
        Me.pnlStudentName = New System.Windows.Forms.StatusBarPanel
        Me.pnlTestName = New System.Windows.Forms.StatusBarPanel
        Me.pnlQuestionNumber = New System.Windows.Forms.StatusBarPanel
        Me.pnlBounds = New System.Windows.Forms.Panel
        Me.btnHelp = New System.Windows.Forms.Button
        Me.pbarProgress = New TorleDor.GradientProgressBar
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.btnGrade = New System.Windows.Forms.Button
        Me.pnlTab = New System.Windows.Forms.Panel
        Me.tabTest = New System.Windows.Forms.TabControl
        Me.tabFIB = New System.Windows.Forms.TabPage
        Me.txtFibAnswer = New System.Windows.Forms.RichTextBox
        Me.lblFibQuestion = New System.Windows.Forms.Label
        Me.Line = New System.Windows.Forms.Panel
        Me.tabMC = New System.Windows.Forms.TabPage
        Me.rdoChoice2 = New WindowsApplication4.CustomColorRadioButton
        Me.rdoChoice4 = New WindowsApplication4.CustomColorRadioButton
        Me.rdoChoice3 = New WindowsApplication4.CustomColorRadioButton
        Me.rdoChoice1 = New WindowsApplication4.CustomColorRadioButton
        Me.lblMCQuestion = New System.Windows.Forms.Label
        Me.tabListItems = New System.Windows.Forms.TabPage
        Me.pnlListItems = New System.Windows.Forms.Panel
        Me.lblListItemsQuestion = New System.Windows.Forms.Label
        Me.tabChoose = New System.Windows.Forms.TabPage
        Me.lstChoose = New System.Windows.Forms.ListBox
        Me.lblChooseQuestion = New System.Windows.Forms.Label
        Me.tabPutInOrder = New System.Windows.Forms.TabPage
        Me.btnListItemUp = New PinkieControls.ButtonXP
        Me.btnListItemDown = New PinkieControls.ButtonXP
        Me.lvwPutInOrder = New System.Windows.Forms.ListView
        Me.colListItemID = New System.Windows.Forms.ColumnHeader
        Me.colListItem = New System.Windows.Forms.ColumnHeader
        Me.lblPutInOrderQuestion = New System.Windows.Forms.Label
        Me.tabCheckOneOrMore = New System.Windows.Forms.TabPage
        Me.lvwCheckItems = New System.Windows.Forms.ListView
        Me.colCheck = New System.Windows.Forms.ColumnHeader
        Me.colCheckItem = New System.Windows.Forms.ColumnHeader
        Me.lblCheckQuestion = New System.Windows.Forms.Label
        Me.tabScripture = New System.Windows.Forms.TabPage
        Me.lblInstructions = New System.Windows.Forms.Label
        Me.pnlBlanks = New System.Windows.Forms.Panel
        CType(Me.pnlBlank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlStudentName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTestName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlQuestionNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBounds.SuspendLayout()
        Me.pnlTab.SuspendLayout()
        Me.tabTest.SuspendLayout()
        Me.tabFIB.SuspendLayout()
        Me.tabMC.SuspendLayout()
        Me.tabListItems.SuspendLayout()
        Me.tabChoose.SuspendLayout()
        Me.tabPutInOrder.SuspendLayout()
        Me.tabCheckOneOrMore.SuspendLayout()
        Me.tabScripture.SuspendLayout()
        Me.SuspendLayout()
        '
        'stbTakeTest
        '
        Me.stbTakeTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stbTakeTest.Location = New System.Drawing.Point(0, 529)
        Me.stbTakeTest.Name = "stbTakeTest"
        Me.stbTakeTest.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.pnlBlank, Me.pnlStudentName, Me.pnlTestName, Me.pnlQuestionNumber})
        Me.stbTakeTest.ShowPanels = True
        Me.stbTakeTest.Size = New System.Drawing.Size(794, 32)
        Me.stbTakeTest.SizingGrip = False
        Me.stbTakeTest.TabIndex = 0
        '
        'pnlBlank
        '
        Me.pnlBlank.Width = 10
        '
        'pnlStudentName
        '
        Me.pnlStudentName.Text = "Sample Student"
        Me.pnlStudentName.Width = 260
        '
        'pnlTestName
        '
        Me.pnlTestName.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.pnlTestName.Text = "Social Studies 1064 PACE Test"
        Me.pnlTestName.Width = 374
        '
        'pnlQuestionNumber
        '
        Me.pnlQuestionNumber.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.pnlQuestionNumber.Text = "Question 10 of 99"
        Me.pnlQuestionNumber.Width = 150
        '
        'pnlBounds
        '
        Me.pnlBounds.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlBounds.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlBounds.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlBounds.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnHelp, Me.pbarProgress, Me.btnNext, Me.btnPrevious, Me.btnGrade, Me.pnlTab})
        Me.pnlBounds.Location = New System.Drawing.Point(-6, -12)
        Me.pnlBounds.Name = "pnlBounds"
        Me.pnlBounds.Size = New System.Drawing.Size(800, 543)
        Me.pnlBounds.TabIndex = 1
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Location = New System.Drawing.Point(574, 496)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(76, 34)
        Me.btnHelp.TabIndex = 3
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "Help"
        '
        'pbarProgress
        '
        Me.pbarProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pbarProgress.BeginColor = System.Drawing.Color.White
        Me.pbarProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbarProgress.EndColor = System.Drawing.Color.Blue
        Me.pbarProgress.Location = New System.Drawing.Point(138, 496)
        Me.pbarProgress.Name = "pbarProgress"
        Me.pbarProgress.ProgressValue = 0
        Me.pbarProgress.Size = New System.Drawing.Size(416, 34)
        Me.pbarProgress.TabIndex = 5
        Me.pbarProgress.TabStop = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.Location = New System.Drawing.Point(728, 496)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(52, 34)
        Me.btnNext.TabIndex = 4
        Me.btnNext.TabStop = False
        Me.btnNext.Text = ">>"
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrevious.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevious.Location = New System.Drawing.Point(668, 496)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(52, 34)
        Me.btnPrevious.TabIndex = 3
        Me.btnPrevious.TabStop = False
        Me.btnPrevious.Text = "<<"
        '
        'btnGrade
        '
        Me.btnGrade.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGrade.BackColor = System.Drawing.SystemColors.Control
        Me.btnGrade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnGrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrade.Location = New System.Drawing.Point(12, 496)
        Me.btnGrade.Name = "btnGrade"
        Me.btnGrade.Size = New System.Drawing.Size(104, 34)
        Me.btnGrade.TabIndex = 2
        Me.btnGrade.TabStop = False
        Me.btnGrade.Text = "Grade"
        '
        'pnlTab
        '
        Me.pnlTab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlTab.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabTest})
        Me.pnlTab.Location = New System.Drawing.Point(0, -12)
        Me.pnlTab.Name = "pnlTab"
        Me.pnlTab.Size = New System.Drawing.Size(794, 500)
        Me.pnlTab.TabIndex = 1
        '
        'tabTest
        '
        Me.tabTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tabTest.Controls.AddRange(New System.Windows.Forms.Control() {Me.tabFIB, Me.tabMC, Me.tabListItems, Me.tabChoose, Me.tabPutInOrder, Me.tabCheckOneOrMore, Me.tabScripture})
        Me.tabTest.Location = New System.Drawing.Point(-6, -12)
        Me.tabTest.Name = "tabTest"
        Me.tabTest.SelectedIndex = 0
        Me.tabTest.Size = New System.Drawing.Size(805, 525)
        Me.tabTest.TabIndex = 0
        '
        'tabFIB
        '
        Me.tabFIB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabFIB.Controls.AddRange(New System.Windows.Forms.Control() {Me.txtFibAnswer, Me.lblFibQuestion, Me.Line})
        Me.tabFIB.Location = New System.Drawing.Point(4, 22)
        Me.tabFIB.Name = "tabFIB"
        Me.tabFIB.Size = New System.Drawing.Size(797, 499)
        Me.tabFIB.TabIndex = 0
        Me.tabFIB.Text = "Fill in the Blank"
        '
        'txtFibAnswer
        '
        Me.txtFibAnswer.AutoWordSelection = True
        Me.txtFibAnswer.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFibAnswer.Location = New System.Drawing.Point(60, 216)
        Me.txtFibAnswer.Multiline = False
        Me.txtFibAnswer.Name = "txtFibAnswer"
        Me.txtFibAnswer.ShowSelectionMargin = True
        Me.txtFibAnswer.Size = New System.Drawing.Size(228, 32)
        Me.txtFibAnswer.TabIndex = 7
        Me.txtFibAnswer.Text = ""
        '
        'lblFibQuestion
        '
        Me.lblFibQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFibQuestion.Location = New System.Drawing.Point(22, 24)
        Me.lblFibQuestion.Name = "lblFibQuestion"
        Me.lblFibQuestion.Size = New System.Drawing.Size(756, 132)
        Me.lblFibQuestion.TabIndex = 6
        Me.lblFibQuestion.Text = "Question"
        '
        'Line
        '
        Me.Line.BackColor = System.Drawing.Color.Black
        Me.Line.Location = New System.Drawing.Point(10, 490)
        Me.Line.Name = "Line"
        Me.Line.Size = New System.Drawing.Size(778, 3)
        Me.Line.TabIndex = 5
        '
        'tabMC
        '
        Me.tabMC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabMC.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoChoice2, Me.rdoChoice4, Me.rdoChoice3, Me.rdoChoice1, Me.lblMCQuestion})
        Me.tabMC.Location = New System.Drawing.Point(4, 22)
        Me.tabMC.Name = "tabMC"
        Me.tabMC.Size = New System.Drawing.Size(797, 499)
        Me.tabMC.TabIndex = 1
        Me.tabMC.Text = "Multiple Choice"
        '
        'rdoChoice2
        '
        Me.rdoChoice2.CheckColor = System.Drawing.Color.Blue
        Me.rdoChoice2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoChoice2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoChoice2.Location = New System.Drawing.Point(60, 270)
        Me.rdoChoice2.Name = "rdoChoice2"
        Me.rdoChoice2.Size = New System.Drawing.Size(718, 52)
        Me.rdoChoice2.TabIndex = 10
        Me.rdoChoice2.Text = "Choice"
        '
        'rdoChoice4
        '
        Me.rdoChoice4.CheckColor = System.Drawing.Color.Blue
        Me.rdoChoice4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoChoice4.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoChoice4.Location = New System.Drawing.Point(60, 394)
        Me.rdoChoice4.Name = "rdoChoice4"
        Me.rdoChoice4.Size = New System.Drawing.Size(718, 52)
        Me.rdoChoice4.TabIndex = 11
        Me.rdoChoice4.Text = "Choice"
        '
        'rdoChoice3
        '
        Me.rdoChoice3.CheckColor = System.Drawing.Color.Blue
        Me.rdoChoice3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoChoice3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoChoice3.Location = New System.Drawing.Point(60, 332)
        Me.rdoChoice3.Name = "rdoChoice3"
        Me.rdoChoice3.Size = New System.Drawing.Size(718, 52)
        Me.rdoChoice3.TabIndex = 8
        Me.rdoChoice3.Text = "Choice"
        '
        'rdoChoice1
        '
        Me.rdoChoice1.CheckColor = System.Drawing.Color.Blue
        Me.rdoChoice1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdoChoice1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoChoice1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoChoice1.Location = New System.Drawing.Point(60, 208)
        Me.rdoChoice1.Name = "rdoChoice1"
        Me.rdoChoice1.Size = New System.Drawing.Size(718, 52)
        Me.rdoChoice1.TabIndex = 9
        Me.rdoChoice1.Text = "Choice"
        '
        'lblMCQuestion
        '
        Me.lblMCQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMCQuestion.Location = New System.Drawing.Point(22, 24)
        Me.lblMCQuestion.Name = "lblMCQuestion"
        Me.lblMCQuestion.Size = New System.Drawing.Size(756, 132)
        Me.lblMCQuestion.TabIndex = 7
        Me.lblMCQuestion.Text = "Question"
        '
        'tabListItems
        '
        Me.tabListItems.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabListItems.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlListItems, Me.lblListItemsQuestion})
        Me.tabListItems.Location = New System.Drawing.Point(4, 22)
        Me.tabListItems.Name = "tabListItems"
        Me.tabListItems.Size = New System.Drawing.Size(797, 499)
        Me.tabListItems.TabIndex = 3
        Me.tabListItems.Text = "List Items"
        '
        'pnlListItems
        '
        Me.pnlListItems.AutoScroll = True
        Me.pnlListItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlListItems.Location = New System.Drawing.Point(60, 198)
        Me.pnlListItems.Name = "pnlListItems"
        Me.pnlListItems.Size = New System.Drawing.Size(730, 272)
        Me.pnlListItems.TabIndex = 11
        '
        'lblListItemsQuestion
        '
        Me.lblListItemsQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListItemsQuestion.Location = New System.Drawing.Point(22, 24)
        Me.lblListItemsQuestion.Name = "lblListItemsQuestion"
        Me.lblListItemsQuestion.Size = New System.Drawing.Size(756, 132)
        Me.lblListItemsQuestion.TabIndex = 9
        Me.lblListItemsQuestion.Text = "Question"
        '
        'tabChoose
        '
        Me.tabChoose.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabChoose.Controls.AddRange(New System.Windows.Forms.Control() {Me.lstChoose, Me.lblChooseQuestion})
        Me.tabChoose.Location = New System.Drawing.Point(4, 22)
        Me.tabChoose.Name = "tabChoose"
        Me.tabChoose.Size = New System.Drawing.Size(797, 499)
        Me.tabChoose.TabIndex = 2
        Me.tabChoose.Text = "Choose From List"
        '
        'lstChoose
        '
        Me.lstChoose.ColumnWidth = 260
        Me.lstChoose.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstChoose.ItemHeight = 24
        Me.lstChoose.Location = New System.Drawing.Point(22, 24)
        Me.lstChoose.MultiColumn = True
        Me.lstChoose.Name = "lstChoose"
        Me.lstChoose.Size = New System.Drawing.Size(756, 292)
        Me.lstChoose.Sorted = True
        Me.lstChoose.TabIndex = 9
        '
        'lblChooseQuestion
        '
        Me.lblChooseQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChooseQuestion.Location = New System.Drawing.Point(22, 326)
        Me.lblChooseQuestion.Name = "lblChooseQuestion"
        Me.lblChooseQuestion.Size = New System.Drawing.Size(756, 132)
        Me.lblChooseQuestion.TabIndex = 8
        Me.lblChooseQuestion.Text = "Question"
        '
        'tabPutInOrder
        '
        Me.tabPutInOrder.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabPutInOrder.Controls.AddRange(New System.Windows.Forms.Control() {Me.btnListItemUp, Me.btnListItemDown, Me.lvwPutInOrder, Me.lblPutInOrderQuestion})
        Me.tabPutInOrder.Location = New System.Drawing.Point(4, 22)
        Me.tabPutInOrder.Name = "tabPutInOrder"
        Me.tabPutInOrder.Size = New System.Drawing.Size(797, 499)
        Me.tabPutInOrder.TabIndex = 4
        Me.tabPutInOrder.Text = "Put in Order"
        '
        'btnListItemUp
        '
        Me.btnListItemUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnListItemUp.DefaultScheme = True
        Me.btnListItemUp.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnListItemUp.Hint = ""
        Me.btnListItemUp.Image = CType(resources.GetObject("btnListItemUp.Image"), System.Drawing.Bitmap)
        Me.btnListItemUp.Location = New System.Drawing.Point(708, 216)
        Me.btnListItemUp.Name = "btnListItemUp"
        Me.btnListItemUp.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.btnListItemUp.Size = New System.Drawing.Size(26, 30)
        Me.btnListItemUp.TabIndex = 12
        Me.btnListItemUp.TabStop = False
        '
        'btnListItemDown
        '
        Me.btnListItemDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnListItemDown.DefaultScheme = True
        Me.btnListItemDown.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnListItemDown.Hint = ""
        Me.btnListItemDown.Image = CType(resources.GetObject("btnListItemDown.Image"), System.Drawing.Bitmap)
        Me.btnListItemDown.Location = New System.Drawing.Point(708, 250)
        Me.btnListItemDown.Name = "btnListItemDown"
        Me.btnListItemDown.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.btnListItemDown.Size = New System.Drawing.Size(26, 30)
        Me.btnListItemDown.TabIndex = 13
        Me.btnListItemDown.TabStop = False
        '
        'lvwPutInOrder
        '
        Me.lvwPutInOrder.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colListItemID, Me.colListItem})
        Me.lvwPutInOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwPutInOrder.FullRowSelect = True
        Me.lvwPutInOrder.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvwPutInOrder.HideSelection = False
        Me.lvwPutInOrder.Location = New System.Drawing.Point(60, 216)
        Me.lvwPutInOrder.MultiSelect = False
        Me.lvwPutInOrder.Name = "lvwPutInOrder"
        Me.lvwPutInOrder.Size = New System.Drawing.Size(642, 256)
        Me.lvwPutInOrder.TabIndex = 11
        Me.lvwPutInOrder.View = System.Windows.Forms.View.Details
        '
        'colListItemID
        '
        Me.colListItemID.Text = "ListItemID"
        Me.colListItemID.Width = 0
        '
        'colListItem
        '
        Me.colListItem.Text = "List Item"
        Me.colListItem.Width = 612
        '
        'lblPutInOrderQuestion
        '
        Me.lblPutInOrderQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPutInOrderQuestion.Location = New System.Drawing.Point(22, 24)
        Me.lblPutInOrderQuestion.Name = "lblPutInOrderQuestion"
        Me.lblPutInOrderQuestion.Size = New System.Drawing.Size(756, 132)
        Me.lblPutInOrderQuestion.TabIndex = 10
        Me.lblPutInOrderQuestion.Text = "Question"
        '
        'tabCheckOneOrMore
        '
        Me.tabCheckOneOrMore.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabCheckOneOrMore.Controls.AddRange(New System.Windows.Forms.Control() {Me.lvwCheckItems, Me.lblCheckQuestion})
        Me.tabCheckOneOrMore.Location = New System.Drawing.Point(4, 22)
        Me.tabCheckOneOrMore.Name = "tabCheckOneOrMore"
        Me.tabCheckOneOrMore.Size = New System.Drawing.Size(797, 499)
        Me.tabCheckOneOrMore.TabIndex = 5
        Me.tabCheckOneOrMore.Text = "Check One or More"
        '
        'lvwCheckItems
        '
        Me.lvwCheckItems.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lvwCheckItems.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwCheckItems.CheckBoxes = True
        Me.lvwCheckItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colCheck, Me.colCheckItem})
        Me.lvwCheckItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwCheckItems.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvwCheckItems.Location = New System.Drawing.Point(60, 216)
        Me.lvwCheckItems.MultiSelect = False
        Me.lvwCheckItems.Name = "lvwCheckItems"
        Me.lvwCheckItems.Size = New System.Drawing.Size(676, 256)
        Me.lvwCheckItems.TabIndex = 12
        Me.lvwCheckItems.View = System.Windows.Forms.View.Details
        '
        'colCheck
        '
        Me.colCheck.Text = ""
        Me.colCheck.Width = 20
        '
        'colCheckItem
        '
        Me.colCheckItem.Text = "Check Item"
        Me.colCheckItem.Width = 615
        '
        'lblCheckQuestion
        '
        Me.lblCheckQuestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCheckQuestion.Location = New System.Drawing.Point(22, 24)
        Me.lblCheckQuestion.Name = "lblCheckQuestion"
        Me.lblCheckQuestion.Size = New System.Drawing.Size(756, 132)
        Me.lblCheckQuestion.TabIndex = 10
        Me.lblCheckQuestion.Text = "Question"
        '
        'tabScripture
        '
        Me.tabScripture.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabScripture.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblInstructions, Me.pnlBlanks})
        Me.tabScripture.Location = New System.Drawing.Point(4, 22)
        Me.tabScripture.Name = "tabScripture"
        Me.tabScripture.Size = New System.Drawing.Size(797, 499)
        Me.tabScripture.TabIndex = 6
        Me.tabScripture.Text = "Scripture"
        '
        'lblInstructions
        '
        Me.lblInstructions.Font = New System.Drawing.Font("Garamond", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructions.Location = New System.Drawing.Point(16, 32)
        Me.lblInstructions.Name = "lblInstructions"
        Me.lblInstructions.Size = New System.Drawing.Size(306, 38)
        Me.lblInstructions.TabIndex = 10
        Me.lblInstructions.Text = "Complete the Scripture."
        '
        'pnlBlanks
        '
        Me.pnlBlanks.Location = New System.Drawing.Point(20, 72)
        Me.pnlBlanks.Name = "pnlBlanks"
        Me.pnlBlanks.Size = New System.Drawing.Size(768, 376)
        Me.pnlBlanks.TabIndex = 0
        '
        'frmTakeTest
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(794, 561)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlBounds, Me.stbTakeTest})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(800, 586)
        Me.Name = "frmTakeTest"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TestMaster"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.pnlBlank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlStudentName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTestName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlQuestionNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBounds.ResumeLayout(False)
        Me.pnlTab.ResumeLayout(False)
        Me.tabTest.ResumeLayout(False)
        Me.tabFIB.ResumeLayout(False)
        Me.tabMC.ResumeLayout(False)
        Me.tabListItems.ResumeLayout(False)
        Me.tabChoose.ResumeLayout(False)
        Me.tabPutInOrder.ResumeLayout(False)
        Me.tabCheckOneOrMore.ResumeLayout(False)
        Me.tabScripture.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
