Partial Class frmQuestionSetup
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

    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnRenameSubcategory As System.Windows.Forms.Button
    Friend WithEvents btnNewSubcategory As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstSubcategories As System.Windows.Forms.ListBox
    Friend WithEvents btnDeleteSubcategory As System.Windows.Forms.Button
    Friend WithEvents lblSubcategories As System.Windows.Forms.Label
    Friend WithEvents mnuSendToSubcategory As System.Windows.Forms.MenuItem
    Friend WithEvents btnEditQuestions As System.Windows.Forms.Button
    Friend WithEvents mnuSubcategories As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSendToUnit As System.Windows.Forms.MenuItem
    Friend WithEvents btnNextCategory As TorleDor.NavigationButton
    Friend WithEvents btnPreviousCategory As TorleDor.NavigationButton
    Friend WithEvents mnuTests As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuUnits As System.Windows.Forms.ContextMenu
    Friend WithEvents btnDeleteCategory As System.Windows.Forms.Button
    Friend WithEvents btnRenameCategory As System.Windows.Forms.Button
    Friend WithEvents btnNewCategory As System.Windows.Forms.Button
    Friend WithEvents lblCategories As System.Windows.Forms.Label
    Friend WithEvents cboCategories As System.Windows.Forms.ComboBox
    Friend WithEvents btnTestDown As PinkieControls.ButtonXP
    Friend WithEvents btnTestUp As PinkieControls.ButtonXP
    Friend WithEvents btnNewTest As System.Windows.Forms.Button
    Friend WithEvents mnuSendToCategory As System.Windows.Forms.MenuItem
    Friend WithEvents btnRenameTest As System.Windows.Forms.Button
    Friend WithEvents btnDeleteTest As System.Windows.Forms.Button
    Friend WithEvents btnDeleteUnit As System.Windows.Forms.Button
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents btnRenameUnit As System.Windows.Forms.Button
    Friend WithEvents btnNewUnit As System.Windows.Forms.Button
    Friend WithEvents lstTests As System.Windows.Forms.ListBox
    Friend WithEvents lblTests As System.Windows.Forms.Label
    Friend WithEvents lstUnits As System.Windows.Forms.ListBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblCategories = New System.Windows.Forms.Label
        Me.btnPreviousCategory = New TorleDor.NavigationButton
        Me.cboCategories = New System.Windows.Forms.ComboBox
        Me.btnNextCategory = New TorleDor.NavigationButton
        Me.btnNewCategory = New System.Windows.Forms.Button
        Me.btnRenameCategory = New System.Windows.Forms.Button
        Me.btnDeleteCategory = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblSubcategories = New System.Windows.Forms.Label
        Me.lstSubcategories = New System.Windows.Forms.ListBox
        Me.mnuSubcategories = New System.Windows.Forms.ContextMenu
        Me.mnuSendToCategory = New System.Windows.Forms.MenuItem
        Me.btnNewSubcategory = New System.Windows.Forms.Button
        Me.btnRenameSubcategory = New System.Windows.Forms.Button
        Me.btnDeleteSubcategory = New System.Windows.Forms.Button
        Me.lblUnits = New System.Windows.Forms.Label
        Me.lstUnits = New System.Windows.Forms.ListBox
        Me.mnuUnits = New System.Windows.Forms.ContextMenu
        Me.mnuSendToSubcategory = New System.Windows.Forms.MenuItem
        Me.btnNewUnit = New System.Windows.Forms.Button
        Me.btnRenameUnit = New System.Windows.Forms.Button
        Me.btnDeleteUnit = New System.Windows.Forms.Button
        Me.lblTests = New System.Windows.Forms.Label
        Me.lstTests = New System.Windows.Forms.ListBox
        Me.mnuTests = New System.Windows.Forms.ContextMenu
        Me.mnuSendToUnit = New System.Windows.Forms.MenuItem
        Me.btnTestUp = New PinkieControls.ButtonXP
        Me.btnTestDown = New PinkieControls.ButtonXP
        Me.btnNewTest = New System.Windows.Forms.Button
        Me.btnRenameTest = New System.Windows.Forms.Button
        Me.btnDeleteTest = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnEditQuestions = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblCategories
        '
        Me.lblCategories.Location = New System.Drawing.Point(12, 14)
        Me.lblCategories.Name = "lblCategories"
        Me.lblCategories.Size = New System.Drawing.Size(72, 24)
        Me.lblCategories.TabIndex = 0
        Me.lblCategories.Text = "Category:"
        Me.lblCategories.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPreviousCategory
        '
        Me.btnPreviousCategory.BoundedControl = Me.cboCategories
        Me.btnPreviousCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPreviousCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreviousCategory.Location = New System.Drawing.Point(88, 14)
        Me.btnPreviousCategory.Name = "btnPreviousCategory"
        Me.btnPreviousCategory.Navigation = TorleDor.NavigationButton.Navigate.PreviousItem
        Me.btnPreviousCategory.Size = New System.Drawing.Size(28, 24)
        Me.btnPreviousCategory.TabIndex = 0
        Me.btnPreviousCategory.Text = "<"
        '
        'cboCategories
        '
        Me.cboCategories.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategories.Location = New System.Drawing.Point(120, 14)
        Me.cboCategories.MaxDropDownItems = 12
        Me.cboCategories.Name = "cboCategories"
        Me.cboCategories.Size = New System.Drawing.Size(264, 24)
        Me.cboCategories.TabIndex = 1
        '
        'btnNextCategory
        '
        Me.btnNextCategory.BoundedControl = Me.cboCategories
        Me.btnNextCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNextCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextCategory.Location = New System.Drawing.Point(388, 14)
        Me.btnNextCategory.Name = "btnNextCategory"
        Me.btnNextCategory.Navigation = TorleDor.NavigationButton.Navigate.NextItem
        Me.btnNextCategory.Size = New System.Drawing.Size(28, 24)
        Me.btnNextCategory.TabIndex = 2
        Me.btnNextCategory.Text = ">"
        '
        'btnNewCategory
        '
        Me.btnNewCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewCategory.Location = New System.Drawing.Point(428, 14)
        Me.btnNewCategory.Name = "btnNewCategory"
        Me.btnNewCategory.Size = New System.Drawing.Size(64, 24)
        Me.btnNewCategory.TabIndex = 3
        Me.btnNewCategory.Text = "New"
        '
        'btnRenameCategory
        '
        Me.btnRenameCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRenameCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenameCategory.Location = New System.Drawing.Point(498, 14)
        Me.btnRenameCategory.Name = "btnRenameCategory"
        Me.btnRenameCategory.Size = New System.Drawing.Size(64, 24)
        Me.btnRenameCategory.TabIndex = 4
        Me.btnRenameCategory.Text = "Rename"
        '
        'btnDeleteCategory
        '
        Me.btnDeleteCategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteCategory.Location = New System.Drawing.Point(568, 14)
        Me.btnDeleteCategory.Name = "btnDeleteCategory"
        Me.btnDeleteCategory.Size = New System.Drawing.Size(64, 24)
        Me.btnDeleteCategory.TabIndex = 5
        Me.btnDeleteCategory.Text = "Delete"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(12, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(620, 4)
        Me.Panel1.TabIndex = 0
        '
        'lblSubcategories
        '
        Me.lblSubcategories.Location = New System.Drawing.Point(12, 62)
        Me.lblSubcategories.Name = "lblSubcategories"
        Me.lblSubcategories.Size = New System.Drawing.Size(200, 20)
        Me.lblSubcategories.TabIndex = 0
        Me.lblSubcategories.Text = "Subcategories:"
        Me.lblSubcategories.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstSubcategories
        '
        Me.lstSubcategories.ContextMenu = Me.mnuSubcategories
        Me.lstSubcategories.IntegralHeight = False
        Me.lstSubcategories.ItemHeight = 16
        Me.lstSubcategories.Location = New System.Drawing.Point(12, 84)
        Me.lstSubcategories.Name = "lstSubcategories"
        Me.lstSubcategories.Size = New System.Drawing.Size(200, 244)
        Me.lstSubcategories.TabIndex = 6
        '
        'mnuSubcategories
        '
        Me.mnuSubcategories.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSendToCategory})
        '
        'mnuSendToCategory
        '
        Me.mnuSendToCategory.Index = 0
        Me.mnuSendToCategory.Text = "Send To Category"
        '
        'btnNewSubcategory
        '
        Me.btnNewSubcategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewSubcategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewSubcategory.Location = New System.Drawing.Point(12, 336)
        Me.btnNewSubcategory.Name = "btnNewSubcategory"
        Me.btnNewSubcategory.Size = New System.Drawing.Size(64, 24)
        Me.btnNewSubcategory.TabIndex = 7
        Me.btnNewSubcategory.Text = "New"
        '
        'btnRenameSubcategory
        '
        Me.btnRenameSubcategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRenameSubcategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenameSubcategory.Location = New System.Drawing.Point(80, 336)
        Me.btnRenameSubcategory.Name = "btnRenameSubcategory"
        Me.btnRenameSubcategory.Size = New System.Drawing.Size(64, 24)
        Me.btnRenameSubcategory.TabIndex = 8
        Me.btnRenameSubcategory.Text = "Rename"
        '
        'btnDeleteSubcategory
        '
        Me.btnDeleteSubcategory.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteSubcategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteSubcategory.Location = New System.Drawing.Point(148, 336)
        Me.btnDeleteSubcategory.Name = "btnDeleteSubcategory"
        Me.btnDeleteSubcategory.Size = New System.Drawing.Size(64, 24)
        Me.btnDeleteSubcategory.TabIndex = 9
        Me.btnDeleteSubcategory.Text = "Delete"
        '
        'lblUnits
        '
        Me.lblUnits.Location = New System.Drawing.Point(222, 62)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(200, 20)
        Me.lblUnits.TabIndex = 0
        Me.lblUnits.Text = "Units:"
        Me.lblUnits.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstUnits
        '
        Me.lstUnits.ContextMenu = Me.mnuUnits
        Me.lstUnits.IntegralHeight = False
        Me.lstUnits.ItemHeight = 16
        Me.lstUnits.Location = New System.Drawing.Point(222, 84)
        Me.lstUnits.Name = "lstUnits"
        Me.lstUnits.Size = New System.Drawing.Size(200, 244)
        Me.lstUnits.TabIndex = 10
        '
        'mnuUnits
        '
        Me.mnuUnits.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSendToSubcategory})
        '
        'mnuSendToSubcategory
        '
        Me.mnuSendToSubcategory.Index = 0
        Me.mnuSendToSubcategory.Text = "Send To Subcategory"
        '
        'btnNewUnit
        '
        Me.btnNewUnit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewUnit.Location = New System.Drawing.Point(222, 336)
        Me.btnNewUnit.Name = "btnNewUnit"
        Me.btnNewUnit.Size = New System.Drawing.Size(64, 24)
        Me.btnNewUnit.TabIndex = 11
        Me.btnNewUnit.Text = "New"
        '
        'btnRenameUnit
        '
        Me.btnRenameUnit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRenameUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenameUnit.Location = New System.Drawing.Point(290, 336)
        Me.btnRenameUnit.Name = "btnRenameUnit"
        Me.btnRenameUnit.Size = New System.Drawing.Size(64, 24)
        Me.btnRenameUnit.TabIndex = 12
        Me.btnRenameUnit.Text = "Rename"
        '
        'btnDeleteUnit
        '
        Me.btnDeleteUnit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteUnit.Location = New System.Drawing.Point(358, 336)
        Me.btnDeleteUnit.Name = "btnDeleteUnit"
        Me.btnDeleteUnit.Size = New System.Drawing.Size(64, 24)
        Me.btnDeleteUnit.TabIndex = 13
        Me.btnDeleteUnit.Text = "Delete"
        '
        'lblTests
        '
        Me.lblTests.Location = New System.Drawing.Point(432, 62)
        Me.lblTests.Name = "lblTests"
        Me.lblTests.Size = New System.Drawing.Size(152, 20)
        Me.lblTests.TabIndex = 0
        Me.lblTests.Text = "Tests:"
        Me.lblTests.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstTests
        '
        Me.lstTests.ContextMenu = Me.mnuTests
        Me.lstTests.IntegralHeight = False
        Me.lstTests.ItemHeight = 16
        Me.lstTests.Location = New System.Drawing.Point(432, 84)
        Me.lstTests.Name = "lstTests"
        Me.lstTests.Size = New System.Drawing.Size(152, 244)
        Me.lstTests.TabIndex = 14
        '
        'mnuTests
        '
        Me.mnuTests.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSendToUnit})
        '
        'mnuSendToUnit
        '
        Me.mnuSendToUnit.Index = 0
        Me.mnuSendToUnit.Text = "Send To Unit"
        '
        'btnTestUp
        '
        Me.btnTestUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnTestUp.DefaultScheme = True
        Me.btnTestUp.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnTestUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestUp.Hint = ""
        Me.btnTestUp.Location = New System.Drawing.Point(588, 160)
        Me.btnTestUp.Name = "btnTestUp"
        Me.btnTestUp.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.btnTestUp.Size = New System.Drawing.Size(44, 28)
        Me.btnTestUp.TabIndex = 15
        Me.btnTestUp.Text = "Up"
        '
        'btnTestDown
        '
        Me.btnTestDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnTestDown.DefaultScheme = True
        Me.btnTestDown.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnTestDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestDown.Hint = ""
        Me.btnTestDown.Location = New System.Drawing.Point(588, 192)
        Me.btnTestDown.Name = "btnTestDown"
        Me.btnTestDown.Scheme = PinkieControls.ButtonXP.Schemes.Silver
        Me.btnTestDown.Size = New System.Drawing.Size(44, 28)
        Me.btnTestDown.TabIndex = 16
        Me.btnTestDown.Text = "Down"
        '
        'btnNewTest
        '
        Me.btnNewTest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnNewTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewTest.Location = New System.Drawing.Point(432, 336)
        Me.btnNewTest.Name = "btnNewTest"
        Me.btnNewTest.Size = New System.Drawing.Size(64, 24)
        Me.btnNewTest.TabIndex = 17
        Me.btnNewTest.Text = "New"
        '
        'btnRenameTest
        '
        Me.btnRenameTest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRenameTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenameTest.Location = New System.Drawing.Point(500, 336)
        Me.btnRenameTest.Name = "btnRenameTest"
        Me.btnRenameTest.Size = New System.Drawing.Size(64, 24)
        Me.btnRenameTest.TabIndex = 18
        Me.btnRenameTest.Text = "Rename"
        '
        'btnDeleteTest
        '
        Me.btnDeleteTest.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeleteTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteTest.Location = New System.Drawing.Point(568, 336)
        Me.btnDeleteTest.Name = "btnDeleteTest"
        Me.btnDeleteTest.Size = New System.Drawing.Size(64, 24)
        Me.btnDeleteTest.TabIndex = 19
        Me.btnDeleteTest.Text = "Delete"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Location = New System.Drawing.Point(12, 372)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(620, 4)
        Me.Panel2.TabIndex = 0
        '
        'btnEditQuestions
        '
        Me.btnEditQuestions.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnEditQuestions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEditQuestions.Location = New System.Drawing.Point(500, 386)
        Me.btnEditQuestions.Name = "btnEditQuestions"
        Me.btnEditQuestions.Size = New System.Drawing.Size(132, 28)
        Me.btnEditQuestions.TabIndex = 20
        Me.btnEditQuestions.Text = "Edit Questions..."
        '
        'frmQuestionSetup
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.ClientSize = New System.Drawing.Size(644, 428)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblCategories, Me.btnPreviousCategory, Me.cboCategories, Me.btnNextCategory, Me.btnNewCategory, Me.btnRenameCategory, Me.btnDeleteCategory, Me.Panel1, Me.lblSubcategories, Me.lstSubcategories, Me.btnNewSubcategory, Me.btnRenameSubcategory, Me.btnDeleteSubcategory, Me.lblUnits, Me.lstUnits, Me.btnNewUnit, Me.btnRenameUnit, Me.btnDeleteUnit, Me.lblTests, Me.lstTests, Me.btnTestUp, Me.btnTestDown, Me.btnNewTest, Me.btnRenameTest, Me.btnDeleteTest, Me.Panel2, Me.btnEditQuestions})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmQuestionSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create/Edit Tests"
        Me.ResumeLayout(False)

    End Sub
End Class
