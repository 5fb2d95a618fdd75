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

End Class
