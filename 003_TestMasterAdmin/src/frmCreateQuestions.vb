' Edits the questions of one test in a Windows form, keeping an in-memory list of question objects
' that wrap their dataset rows. On load, the test's child rows from each question table become
' objects and the list view is filled in question-number order. Selecting a row saves the edits of
' the question shown before and loads the new one into the tab for its type. Most edits go to the
' objects first, and UpdateDataset writes everything back to the rows when the form closes. The
' Startup flag is shared by the load routines and the combo handlers so that values set by code
' are not taken as user changes, and question numbers are expected to run from 1 to the number of
' questions with no gaps.
Imports QuizQuestion
Imports QuizQuestion.TestQuestion
Imports System.IO
Public Class frmCreateQuestions

    ''' <summary>
    ''' Takes the test row whose questions are edited and the text for the window title; the row is
    ''' kept as the parent of every question and set row this form creates.
    ''' </summary>
    Public Sub New(ByVal CurTestRow As DataRow, ByVal value As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Me.CurTestRow = CurTestRow
        Me.Text = value

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private CurTestRow As DataRow
    ''' <summary>
    ''' Every question of the test, in the order the rows were loaded or added rather than by
    ''' number; GetQuestionByNumber is used to find one by its number.
    ''' </summary>
    Private Questions As ArrayList
    ''' <summary>
    ''' The question shown in the editor; it is Nothing until the first row is selected, which is
    ''' why SaveQuestion checks it.
    ''' </summary>
    Private CurrentQuestion As TestQuestion
    ''' <summary>
    ''' Choose-from-list sets in the same order as the entries of cboChooseSet, so a combo index is
    ''' also an index into this list.
    ''' </summary>
    Private ChooseSets As ArrayList
    ''' <summary>
    ''' Next number handed to a new ChooseFromListSet; it starts at 1 and goes up by one for each
    ''' set made, including sets loaded from the dataset.
    ''' </summary>
    Private ChooseSetIndex As Integer = 1
    ''' <summary>
    ''' Type and points for questions made by the New Question button, read from the first settings
    ''' row when the form is constructed and changed by the Defaults dialog.
    ''' </summary>
    Private DefaultQuestionType As TestQuestion.TestQuestionType = tblSettings.Rows(0).Item("DefaultQuestionType")
    Private DefaultPointValue As Double = tblSettings.Rows(0).Item("DefaultPointValue")
    ''' <summary>
    ''' While True, the question-type and set combo handlers exit at once, so values put into those
    ''' controls by code are not taken as user edits; it starts True so nothing is converted before
    ''' the form has loaded.
    ''' </summary>
    Private Startup As Boolean = True

    ''' <summary>
    ''' Order matters: the questions must exist before the list view is filled, and filling it
    ''' selects the first row, which loads that question through lvwQuestions_SelectedIndexChanged.
    ''' </summary>
    Private Sub frmCreateQuestions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetQuestions()
        LoadListView(0)
        CalculateTotalPoints()
        Me.Startup = False
        ' The inner text box of the essay answer control is made multiline so an essay answer can
        ' span several lines.
        txtEssayAnswer.TextBox.Multiline = True
    End Sub

    Private Sub frmCreateQuestions_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The edits on screen are copied into the current question before the blank check, so a
        ' question the user has typed into is not taken for the empty one.
        SaveQuestion(CurrentQuestion)

        ' A single question with no text and no answer is the blank one created for an empty test.
        ' It is dropped from the list and its row deleted, so nothing of it is saved.
        If Questions.Count = 1 Then
            If CType(Questions(0), TestQuestion).GetCorrectAnswer() = "" And CType(Questions(0), TestQuestion).GetQuestion = "" Then
                CType(Questions(0), TestQuestion).GetDatabaseRow.Delete()
                Questions.RemoveAt(0)
            End If
        End If

        UpdateDataset()
    End Sub

#Region " Load Lists and Questions "

    ''' <summary>
    ''' Rebuilds the list view with one row per question, looking each up by number 1 to Count so
    ''' row i shows question i + 1, then selects the row at the given zero-based index. Selecting
    ''' fires lvwQuestions_SelectedIndexChanged, which saves the old question and loads the new one.
    ''' </summary>
    Private Sub LoadListView(ByVal index As Integer)
        'Load the list of questions and answers with those stored in the table
        Dim CurQuestion As TestQuestion
        Dim NewItem, SelectedItem As ListViewItem

        lvwQuestions.Items.Clear()

        Dim i As Integer
        ' A gap in the numbering would make GetQuestionByNumber return Nothing here, so the
        ' numbers must stay contiguous from 1.
        For i = 1 To Questions.Count
            CurQuestion = GetQuestionByNumber(i)

            NewItem = New ListViewItem(CurQuestion.GetQuestionNumber.ToString)
            NewItem.SubItems.Add(CurQuestion.GetQuestion)
            lvwQuestions.Items.Add(NewItem)
        Next

        ' An empty test gets a fresh question of the default type instead of an empty editor; the
        ' New Question click adds it and calls back into this routine.
        If Questions.Count = 0 Then
            btnNewQuestion.PerformClick()
        Else
            SelectedItem = lvwQuestions.Items(index)
            SelectedItem.Selected = True
            SelectedItem.EnsureVisible()
        End If
    End Sub

    ''' <summary>
    ''' Builds the question objects table by table, so Questions holds fill-in-the-blank and essay
    ''' questions first, then multiple-choice and true-or-false, then the questions of each choose
    ''' set, then the list questions.
    ''' </summary>
    Private Sub GetQuestions()
        'Load the questions as well as the question lists and list sets
        Questions = New ArrayList
        ChooseSets = New ArrayList

        Dim CurQuestionRow, CurAnswerRow, CurSetRow, CurIncorrectRow As DataRow
        Dim CurQuestion As TestQuestion
        Dim CurSet As ChooseFromListSet
        'Load the fill in the blank questions
        For Each CurQuestionRow In CurTestRow.GetChildRows(Tests_FillInTheBlank)

            ' Fill-in-the-blank and essay questions share one table; the stored QuestionType tells
            ' them apart.
            CurQuestion = New RegularQuestion(CurQuestionRow, CurQuestionRow.Item("QuestionType"))
            Questions.Add(CurQuestion)
        Next

        'Load the multiple choice questions
        For Each CurQuestionRow In CurTestRow.GetChildRows(Tests_MultipleChoice)
            Dim Qtype As TestQuestion.TestQuestionType = CurQuestionRow.Item("QuestionType")
            ' The three wrong answers are passed as text, so a database null becomes an empty
            ' string through ToString.
            CurQuestion = New MultipleChoiceQuestion(CurQuestionRow, Qtype, CurQuestionRow.Item("Incorrect1").ToString, CurQuestionRow.Item("Incorrect2").ToString, CurQuestionRow.Item("Incorrect3").ToString)
            Questions.Add(CurQuestion)
        Next

        'Load the choose from the list questions
        For Each CurSetRow In CurTestRow.GetChildRows(Tests_ChooseFromList)
            ' Each set row becomes a set object numbered from ChooseSetIndex, and its questions
            ' and incorrect options are attached to it below.
            CurSet = New ChooseFromListSet(CurSetRow, ChooseSetIndex)
            ChooseSetIndex += 1

            'Load the questions
            For Each CurQuestionRow In CurSetRow.GetChildRows(ChooseFromList_Questions)

                CurQuestion = New ChooseFromListQuestion(CurQuestionRow, CurSet)
                Questions.Add(CurQuestion)
            Next

            'Load the incorrect options
            For Each CurIncorrectRow In CurSetRow.GetChildRows(ChooseFromList_Incorrect)
                ' Incorrect options belong to the set, not to a question, so every question in the
                ' set offers the same ones.
                CurSet.AddIncorrect(CurIncorrectRow.Item("Incorrect").ToString)
            Next


            ChooseSets.Add(CurSet)

            'Add the combo box items
            cboChooseSet.Items.Clear()
            Dim i As Integer
            For i = 1 To ChooseSets.Count
                cboChooseSet.Items.Add("Set " & i.ToString)
            Next
        Next

        ' A test with no set gets an empty one here, so ChooseSets(0) exists for the New Question
        ' button and for a change of type to choose-from-list, which both use it. If no question
        ' is put in it, UpdateDataset deletes the row again on close.
        If cboChooseSet.Items.Count = 0 Then
            Dim newrow As DataRow = tblChooseFromList.NewRow
            newrow.SetParentRow(CurTestRow)
            tblChooseFromList.Rows.Add(newrow)
            ChooseSets.Add(New ChooseFromListSet(newrow, ChooseSetIndex))
            ChooseSetIndex += 1
            cboChooseSet.Items.Add("Set 1")
        End If

        'Load the list questions
        For Each CurSetRow In CurTestRow.GetChildRows(Tests_Lists)

            CurQuestion = New ListQuestion(CurSetRow, CurSetRow.Item("QuestionType"))
            Dim CurList As ListQuestion = CurQuestion
            ' A view over all list item rows, filtered to this question and sorted by position so
            ' items are added in their stored order; deleted rows are left out by the row state
            ' filter.
            Dim ListItems As DataView = New DataView(tblQuestionListItems)
            ListItems.RowStateFilter = DataViewRowState.CurrentRows Or DataViewRowState.Unchanged
            ListItems.Sort = "ListItemPosition"
            ' The filter compares QuestionID as quoted text, e.g. QuestionID = '7' for the
            ' question whose ID is 7.
            ListItems.RowFilter = "QuestionID = '" & CurList.GetQuestionID.ToString & "'"
            Dim a As Integer
            For a = 0 To ListItems.Count - 1
                Dim CurItemRow As DataRow = ListItems(a).Row

                ' The item class follows the question type: put-in-order items also keep their row
                ' ID, and check items also keep whether they are marked correct.
                Select Case CType(CurSetRow.Item("QuestionType"), TestQuestion.TestQuestionType)
                    Case TestQuestion.TestQuestionType.PutInOrder
                        CurList.AddItem(New PutInOrderItem(CurList, CurItemRow.Item("ListItemID"), CurItemRow.Item("ListItem").ToString, CurItemRow.Item("ListItemPosition")), True)
                    Case TestQuestion.TestQuestionType.ListItems
                        CurList.AddItem(New ListItem(CurList, CurItemRow.Item("ListItem").ToString, CurItemRow.Item("ListItemPosition")), True)
                    Case TestQuestion.TestQuestionType.CheckOneOrMore
                        CurList.AddItem(New CheckOneOrMoreItem(CurList, CurItemRow.Item("ListItem").ToString, CurItemRow.Item("ListItemPosition"), CurItemRow.Item("Checked")), True)
                End Select
            Next

            Questions.Add(CurQuestion)
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Loads the question named by the selected list row into the editor, the common fields first
    ''' and then the tab for its type. Startup is raised for the whole routine so the type and set
    ''' combo changes made here are not treated as edits.
    ''' </summary>
    Private Sub LoadQuestion()
        'Stops the code in the other events from executing.
        Me.Startup = True

        'Modify this routine according to the type of question selected.
        ' With nothing selected (a click on an empty part of the list clears the selection) the
        ' question on screen keeps its number, so that number is loaded.
        If lvwQuestions.SelectedItems.Count = 0 Then
            CurrentQuestion = GetQuestionByNumber(CurrentQuestion.GetQuestionNumber)
        Else
            ' The row's first column holds the question number as text.
            CurrentQuestion = GetQuestionByNumber(CType(lvwQuestions.SelectedItems.Item(0).Text, Integer))
        End If
        ' The combo items must be in the same order as the question type values, since the type is
        ' used directly as the index.
        cboQuestionType.SelectedIndex = CurrentQuestion.GetQuestionType
        ' CurrentQuestion is assigned before the text box, so txtQuestion_TextChanged writes into
        ' the list row of the question being loaded.
        txtQuestion.Text = CurrentQuestion.GetQuestion
        ' Setting the points fires numPoints_ValueChanged, which stores the same value back on the
        ' new current question and refreshes the total.
        numPoints.Value = CurrentQuestion.GetPointsAvailable

        Select Case CurrentQuestion.GetQuestionType
            Case TestQuestion.TestQuestionType.FillInTheBlank
                LoadFillInTheBlank(CurrentQuestion)
            Case TestQuestion.TestQuestionType.Essay
                LoadEssay(CurrentQuestion)
            Case TestQuestion.TestQuestionType.MultipleChoice
                LoadMultipleChoice(CurrentQuestion)
            Case TestQuestion.TestQuestionType.TrueAndFalse
                LoadTrueAndFalse(CurrentQuestion)
            Case TestQuestion.TestQuestionType.ChooseFromList
                LoadChooseFromList(CurrentQuestion)
            ' Put-in-order and plain list questions share one tab; check-one-or-more has its own
            ' because its items carry a check mark.
            Case TestQuestion.TestQuestionType.PutInOrder, TestQuestion.TestQuestionType.ListItems
                LoadListItems(CurrentQuestion)
            Case TestQuestion.TestQuestionType.CheckOneOrMore
                LoadCheckOneOrMore(CurrentQuestion)
        End Select

        ' The question text is focused and selected so typing replaces it.
        txtQuestion.Focus()
        txtQuestion.SelectAll()

        'Allows the code in the other events to execute.
        Me.Startup = False
    End Sub

#Region " Individual Load Modules "
    Private Sub LoadFillInTheBlank(ByVal CurQuestion As RegularQuestion)
        tabAnswers.SelectedTab = tabFIB
        txtFibAnswer.TextBoxText = CurQuestion.GetCorrectAnswer
    End Sub

    Private Sub LoadEssay(ByVal CurQuestion As RegularQuestion)
        tabAnswers.SelectedTab = tabEssay
        txtEssayAnswer.TextBoxText = CurQuestion.GetCorrectAnswer
    End Sub

    ''' <summary>
    ''' GetIncorrect is indexed from 1 for the three wrong answers.
    ''' </summary>
    Private Sub LoadMultipleChoice(ByVal CurQuestion As MultipleChoiceQuestion)
        tabAnswers.SelectedTab = tabMC
        With CurQuestion
            txtMcAnswer.TextBoxText = .GetCorrectAnswer
            txtIncorrect1.TextBoxText = .GetIncorrect(1)
            txtIncorrect2.TextBoxText = .GetIncorrect(2)
            txtIncorrect3.TextBoxText = .GetIncorrect(3)
        End With
    End Sub

    ''' <summary>
    ''' Any stored answer other than the exact text False shows True as correct; each radio change
    ''' also runs its CheckedChanged handler below.
    ''' </summary>
    Private Sub LoadTrueAndFalse(ByVal CurQuestion As MultipleChoiceQuestion)
        tabAnswers.SelectedTab = tabTF
        rdoTrue.Checked = True

        If CurQuestion.GetCorrectAnswer = "False" Then
            rdoFalse.Checked = True
        Else
            rdoTrue.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Startup is raised so that setting cboChooseSet here does not run its handler, which would
    ''' move the question to a set again; the incorrect list is then filled from the set, whose
    ''' options all its questions share.
    ''' </summary>
    Private Sub LoadChooseFromList(ByVal CurQuestion As ChooseFromListQuestion)
        Me.Startup = True

        tabAnswers.SelectedTab = tabChoose
        txtChooseAnswer.TextBoxText = CurQuestion.GetCorrectAnswer

        Dim i As Integer
        Dim CurSet As ChooseFromListSet = CurQuestion.GetParentSet

        If CurSet Is Nothing Then
            'This is to allow the program to run under the previous version.
        Else
            ' The combo index equals the set's place in ChooseSets, found with IndexOf.
            cboChooseSet.SelectedIndex = ChooseSets.IndexOf(CurSet)
        End If

        lstIncorrect.Items.Clear()
        For i = 0 To CurSet.GetIncorrect.GetUpperBound(0)
            lstIncorrect.Items.Add(CurSet.GetIncorrect.GetValue(i))
        Next

        Me.Startup = False
    End Sub

    ''' <summary>
    ''' Fills the list box in position order, so an item's list box index equals its list position,
    ''' which the remove and move handlers rely on.
    ''' </summary>
    Private Sub LoadListItems(ByVal CurQuestion As ListQuestion)
        'Loads the appropriate tab from the questions and answers form.
        tabAnswers.SelectedTab = tabList

        lstListItems.Items.Clear()

        Dim i As Integer
        For i = 0 To CurQuestion.NumListItems - 1
            lstListItems.Items.Add(GetListItemByPosition(CurQuestion, i).GetListItem)
        Next
    End Sub

    ''' <summary>
    ''' Same position order as the plain list, with each item shown ticked when it is marked
    ''' correct.
    ''' </summary>
    Private Sub LoadCheckOneOrMore(ByVal CurQuestion As ListQuestion)
        'Loads the appropriate tab from the questions and answers form.
        tabAnswers.SelectedTab = tabCheck
        lstCheckItems.Items.Clear()

        Dim i As Integer
        Dim CurItem As CheckOneOrMoreItem
        For i = 0 To CurQuestion.NumListItems - 1
            CurItem = GetListItemByPosition(CurQuestion, i)
            lstCheckItems.Items.Add(CurItem.GetListItem, CurItem.IsCorrectChecked)
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Copies the editor controls into the given question; it is called before another question is
    ''' shown, before a change of type and on close, since until then the controls hold the only
    ''' copy of the edits. List questions take only text and points here, because their items are
    ''' changed on the object as soon as they are added, removed, moved or ticked.
    ''' </summary>
    Private Sub SaveQuestion(ByVal CurQuestion As TestQuestion)
        'This subroutine must be called at certain times or else information will not be saved to the dataset.

        If Not CurrentQuestion Is Nothing Then
            With CurQuestion
                .SetQuestion(txtQuestion.Text)
                .SetPointsAvailable(numPoints.Value)

                Select Case CurrentQuestion.GetQuestionType
                    Case TestQuestion.TestQuestionType.FillInTheBlank
                        SaveFillInTheBlank(CurrentQuestion)
                    Case TestQuestion.TestQuestionType.Essay
                        SaveEssay(CurrentQuestion)
                    Case TestQuestion.TestQuestionType.MultipleChoice
                        SaveMultipleChoice(CurrentQuestion)
                    Case TestQuestion.TestQuestionType.TrueAndFalse
                        SaveTrueAndFalse(CurrentQuestion)
                    Case TestQuestion.TestQuestionType.ChooseFromList
                        SaveChooseFromList(CurrentQuestion)
                End Select
            End With
        End If
    End Sub

#Region " Individual Save Modules "
    Private Sub SaveFillInTheBlank(ByVal CurQuestion As RegularQuestion)
        CurQuestion.SetCorrectAnswer(txtFibAnswer.TextBoxText)
    End Sub

    Private Sub SaveEssay(ByVal CurQuestion As RegularQuestion)
        CurQuestion.SetCorrectAnswer(txtEssayAnswer.TextBoxText)
    End Sub

    Private Sub SaveMultipleChoice(ByVal CurQuestion As MultipleChoiceQuestion)
        With CurQuestion
            .SetCorrectAnswer(txtMcAnswer.TextBoxText)
            .SetIncorrect(txtIncorrect1.TextBoxText, txtIncorrect2.TextBoxText, txtIncorrect3.TextBoxText)
        End With
    End Sub

    ''' <summary>
    ''' The wrong answer is the opposite word with the other two incorrect slots blank, so a
    ''' true-or-false question keeps the multiple-choice shape.
    ''' </summary>
    Private Sub SaveTrueAndFalse(ByVal CurQuestion As MultipleChoiceQuestion)
        With CurQuestion
            If rdoTrue.Checked Then
                .SetCorrectAnswer("True")
                .SetIncorrect("False", "", "")
            Else
                .SetCorrectAnswer("False")
                .SetIncorrect("True", "", "")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Only the answer is copied; the set and its incorrect options are already held on the
    ''' objects.
    ''' </summary>
    Private Sub SaveChooseFromList(ByVal CurQuestion As ChooseFromListQuestion)
        CurQuestion.SetCorrectAnswer(txtChooseAnswer.TextBoxText)
    End Sub
#End Region

    ''' <summary>
    ''' Writes each question object back to the dataset when the form closes. Simple questions call
    ''' their own Update; questions with child rows have those rows deleted and rebuilt from the
    ''' objects, so afterwards the rows match the objects.
    ''' </summary>
    Private Sub UpdateDataset()
        'Store the questions and answers in the dataset.

        Dim i As Integer
        Dim CurRow, CurChooseSetRow, CurIncorrectRow As DataRow
        Dim IncorrectRows() As DataRow
        Dim CurQuestion As TestQuestion
        Dim CurSet As ChooseFromListSet

        For Each CurQuestion In Questions
            Select Case CurQuestion.GetQuestionType
                Case TestQuestion.TestQuestionType.FillInTheBlank, TestQuestion.TestQuestionType.Essay
                    Dim CurRegQuestion As RegularQuestion = CurQuestion
                    CurRegQuestion.Update()
                Case TestQuestion.TestQuestionType.MultipleChoice, TestQuestion.TestQuestionType.TrueAndFalse
                    Dim CurMcQuestion As MultipleChoiceQuestion = CurQuestion
                    CurMcQuestion.Update()
                Case TestQuestion.TestQuestionType.ChooseFromList
                    Dim CurChooseQuestion As ChooseFromListQuestion = CurQuestion

                    ' The set's incorrect rows are wiped and re-added from the set object; with
                    ' three questions in one set this runs three times and leaves the same rows
                    ' each time.
                    CurChooseQuestion.Update()

                    'Delete the incorrect options stored for the set.
                    CurSet = CurChooseQuestion.GetParentSet
                    CurChooseSetRow = CurSet.GetDatabaseRow
                    IncorrectRows = CurChooseSetRow.GetChildRows(ChooseFromList_Incorrect)

                    For i = IncorrectRows.GetUpperBound(0) To 0 Step -1
                        IncorrectRows(i).Delete()
                    Next

                    'Check the parent set in the object not the dataset as the set of the question has been changed.
                    CurSet = CurChooseQuestion.GetParentSet

                    For i = 0 To CurSet.GetIncorrect.GetUpperBound(0)
                        CurIncorrectRow = tblChooseFromListIncorrect.NewRow
                        ' Each new row is tied to its set row so the foreign key is filled before
                        ' the row is added to the table.
                        CurIncorrectRow.SetParentRow(CurSet.GetDatabaseRow)
                        CurIncorrectRow.Item("Incorrect") = CurSet.GetIncorrect.GetValue(i)
                        tblChooseFromListIncorrect.Rows.Add(CurIncorrectRow)
                    Next

                Case TestQuestion.TestQuestionType.ListItems, TestQuestion.TestQuestionType.PutInOrder, TestQuestion.TestQuestionType.CheckOneOrMore
                    Dim CurList As ListQuestion
                    Dim CurItem As ListItem
                    CurList = CurQuestion
                    CurList.Update()

                    'Delete the rows in the questions answers table.
                    For Each CurRow In CurQuestion.GetDatabaseRow.GetChildRows(Lists_Items)
                        CurRow.Delete()
                    Next

                    'Add all the rows back in.
                    For i = 0 To CurList.NumListItems - 1

                        'Cast from the DictionaryEntry class
                        CurItem = CurList.GetListItems.GetByIndex(i)

                        CurRow = tblQuestionListItems.NewRow
                        CurRow.SetParentRow(CurList.GetDatabaseRow)
                        CurRow.Item("ListItem") = CurItem.GetListItem
                        CurRow.Item("ListItemPosition") = CurItem.GetListPosition

                        ' Only check-one-or-more items have a Checked value; other list types
                        ' leave the column unset.
                        If CurList.GetQuestionType = TestQuestionType.CheckOneOrMore Then
                            Dim CurCheckOneOrMoreItem As CheckOneOrMoreItem = CurItem
                            CurRow.Item("Checked") = CurCheckOneOrMoreItem.IsCorrectChecked
                        End If

                        tblQuestionListItems.Rows.Add(CurRow)
                    Next

            End Select
        Next

        ' Sets left without question rows, such as the empty one made by GetQuestions or one whose
        ' questions were all moved or deleted, are removed last, after every question has been
        ' written.
        For Each CurRow In CurTestRow.GetChildRows(Tests_ChooseFromList)
            If CurRow.GetChildRows(ChooseFromList_Questions).Length = 0 Then CurRow.Delete()
        Next
    End Sub

#Region " Question Control Panel "

    ''' <summary>
    ''' Saves the shown question, then creates a row and object of the default type numbered one
    ''' past the last question and selects it. Example: with four questions the new one is number 5
    ''' and is selected at list index 4, which loads it into the editor.
    ''' </summary>
    Private Sub btnNewQuestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewQuestion.Click, mnuNewQuestion.Click
        SaveQuestion(CurrentQuestion)
        Dim CurTable As DataTable
        Dim NewQuestionRow As DataRow
        Select Case DefaultQuestionType
            Case TestQuestion.TestQuestionType.FillInTheBlank, TestQuestion.TestQuestionType.Essay
                CurTable = tblFillInTheBlank
                NewQuestionRow = CurTable.NewRow
                NewQuestionRow.SetParentRow(Me.CurTestRow)
                NewQuestionRow.Item("QuestionType") = DefaultQuestionType
                NewQuestionRow.Item("QuestionNumber") = Questions.Count + 1
                NewQuestionRow.Item("Points") = DefaultPointValue
                Questions.Add(New RegularQuestion(NewQuestionRow, DefaultQuestionType))
            Case TestQuestion.TestQuestionType.ChooseFromList
                CurTable = tblChooseFromListQuestions
                ' New choose-from-list questions go into the first set; the user can pick another
                ' set afterwards.
                Dim CurSet As ChooseFromListSet = ChooseSets.Item(0)
                NewQuestionRow = CurTable.NewRow
                NewQuestionRow.SetParentRow(CurSet.GetDatabaseRow)
                NewQuestionRow.Item("QuestionType") = DefaultQuestionType
                NewQuestionRow.Item("QuestionNumber") = Questions.Count + 1
                NewQuestionRow.Item("Points") = DefaultPointValue
                Questions.Add(New ChooseFromListQuestion(NewQuestionRow, CurSet))
            Case TestQuestion.TestQuestionType.MultipleChoice, TestQuestion.TestQuestionType.TrueAndFalse
                CurTable = tblMultipleChoice
                NewQuestionRow = CurTable.NewRow
                NewQuestionRow.SetParentRow(Me.CurTestRow)
                NewQuestionRow.Item("QuestionType") = DefaultQuestionType
                NewQuestionRow.Item("QuestionNumber") = Questions.Count + 1
                NewQuestionRow.Item("Points") = DefaultPointValue
                Questions.Add(New MultipleChoiceQuestion(NewQuestionRow, DefaultQuestionType))
            Case TestQuestion.TestQuestionType.ListItems, TestQuestion.TestQuestionType.PutInOrder, TestQuestion.TestQuestionType.CheckOneOrMore
                CurTable = tblLists
                NewQuestionRow = CurTable.NewRow
                NewQuestionRow.SetParentRow(CurTestRow)
                NewQuestionRow.Item("QuestionType") = DefaultQuestionType
                NewQuestionRow.Item("QuestionNumber") = Questions.Count + 1
                NewQuestionRow.Item("Points") = DefaultPointValue
                Questions.Add(New ListQuestion(NewQuestionRow, DefaultQuestionType))
        End Select

        ' Each branch sets CurTable and NewQuestionRow, so this one Add puts the row into
        ' whichever table was chosen.
        CurTable.Rows.Add(NewQuestionRow)

        LoadListView(Questions.Count - 1)
        CalculateTotalPoints()
    End Sub

    ''' <summary>
    ''' Empties the answer and entry boxes of every tab, not just the one shown; the question object
    ''' changes only when SaveQuestion next copies the boxes, and the points are kept.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Dim Result As Integer = MessageBox.Show("Are you sure you want to clear all the blanks?", "Clear Blanks", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If Result = DialogResult.Yes Then
            With Me
                .txtChooseAnswer.Clear()
                .txtEssayAnswer.Clear()
                .txtFibAnswer.Clear()
                .txtIncorrect1.Clear()
                .txtIncorrect2.Clear()
                .txtIncorrect3.Clear()
                .txtIncorrectOption.Clear()
                .txtMcAnswer.Clear()
                .txtNewCheckItem.Clear()
                .txtNewListItem.Clear()
                .txtQuestion.Clear()
                .txtQuestion.Focus()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Removes the current question, closes the gap in the numbering and selects the question now
    ''' in its place. Example: with five questions, deleting number 2 selects index 1, which then
    ''' holds the old number 3.
    ''' </summary>
    Private Sub btnDeleteQuestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteQuestion.Click, mnuDeleteQuestion.Click
        Dim Result As Integer = MessageBox.Show("Are you sure you want to delete the current question?", "Delete Question", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If Result = DialogResult.Yes Then
            Dim CurIndex As Integer = CurrentQuestion.GetQuestionNumber - 1 'Get the value before other changes.  Because the indexes are one less than the question numbers
            Dim SelectIndex As Integer

            ' Deleting the last question selects the one before it, e.g. number 5 of 5 selects
            ' index 3; deleting the only question gives -1, which LoadListView never uses because
            ' it then adds a new question.
            If CurIndex = Questions.Count - 1 Then
                SelectIndex = CurIndex - 1
            Else
                SelectIndex = CurIndex
            End If

            ' The question leaves Questions before renumbering, so ChangeQuestionNumbers shifts
            ' only the questions after it down by one.
            Questions.Remove(CurrentQuestion)
            Call ChangeQuestionNumbers(CurrentQuestion.GetQuestionNumber, 1)
            ' With the object gone from Questions, UpdateDataset never writes to this row again.
            CurrentQuestion.GetDatabaseRow.Delete()

            LoadListView(SelectIndex)
            CalculateTotalPoints()
        End If
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Try
            ' The help file is looked up under the current working directory, not the program's
            ' folder, and opened by the desktop's opener, as Mono starts no document itself.
            Process.Start("xdg-open", """" & Directory.GetCurrentDirectory & "/Help Files/Creating Tests.htm""")
        Catch ex As Exception
            ' Any failure to start the opener ends in this message instead of an exception.
            MessageBox.Show("TestMaster encountered an error while attempting to open the help files.  Be sure all the help files have been copied to the directory where the TestMaster database is located.", "Error loading help files", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Ctrl+Space puts a blank of six underscores just after the selection, leaving the selected
    ''' text in place, and moves the caret past it. Example: caret at 10 with 3 characters selected
    ''' puts the blank at 13 and the caret at 19.
    ''' </summary>
    Private Sub txtQuestion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQuestion.KeyDown
        'Insert a blank when Control+Space is hit
        If e.KeyCode = Keys.Space And e.Control Then
            With txtQuestion
                e.Handled = True
                Dim InsertAt As Integer = .SelectionStart + .SelectionLength
                .Text = .Text.Insert(InsertAt, "______")
                .SelectionStart = InsertAt + 6
            End With
        End If

        ' Plain Enter is marked handled and sent on as Tab to move to the next field; Ctrl+Enter
        ' is not intercepted.
        If e.KeyCode = Keys.Enter Then
            If e.Control = False Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same Enter-to-Tab rule for the four answer boxes, with Ctrl+Enter passed through to the box.
    ''' </summary>
    Private Sub txtAnswer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFibAnswer.KeyDown, txtMcAnswer.KeyDown, txtEssayAnswer.KeyDown, txtChooseAnswer.KeyDown
        If e.KeyCode = Keys.Enter Then
            If e.Control = False Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each incorrect-answer box moves on with Enter in the same way.
    ''' </summary>
    Private Sub txtIncorrect1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIncorrect1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If e.Control = False Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    Private Sub txtIncorrect2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIncorrect2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If e.Control = False Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    Private Sub txtIncorrect3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIncorrect3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If e.Control = False Then
                e.Handled = True
                SendKeys.Send("{TAB}")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Converts the current question to the type just picked: the screen edits are saved under the
    ''' old type, a row and object of the new type are made, the shared fields are copied, and the
    ''' old row and object are replaced. The new object keeps the old number, so the list order
    ''' stays the same even though it is appended to Questions.
    ''' </summary>
    Private Sub cboQuestionType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboQuestionType.SelectedIndexChanged
        If Me.Startup Then Exit Sub
        'Change the question from one kind to another.

        'First, declare two variables, the first stores the question currently being worked on, the second will contain the converted question
        Dim CurQuestion, NewQuestion As TestQuestion
        Dim NewRow As DataRow

        'Store the current details in the first variable
        SaveQuestion(CurrentQuestion)

        'Cast the first variable to the specific class required.  For example, if it was originally a true and false question, cast it to a multiple choice question.
        '(This is so when the properties are set, the question does not get converted back into a true and false question.)
        Select Case CurrentQuestion.GetQuestionType
            Case TestQuestion.TestQuestionType.FillInTheBlank, TestQuestion.TestQuestionType.Essay
                CurQuestion = CType(CurrentQuestion, RegularQuestion)
            Case TestQuestion.TestQuestionType.MultipleChoice, TestQuestion.TestQuestionType.TrueAndFalse
                CurQuestion = CType(CurrentQuestion, MultipleChoiceQuestion)
            Case TestQuestion.TestQuestionType.ChooseFromList
                CurQuestion = CType(CurrentQuestion, ChooseFromListQuestion)
            Case TestQuestion.TestQuestionType.ListItems, TestQuestion.TestQuestionType.PutInOrder, TestQuestion.TestQuestionType.CheckOneOrMore
                CurQuestion = CType(CurrentQuestion, ListQuestion)
        End Select

        'Create the table in the dataset
        Select Case cboQuestionType.SelectedIndex
            Case TestQuestionType.Essay, TestQuestionType.FillInTheBlank
                NewRow = tblFillInTheBlank.NewRow
                NewRow.SetParentRow(CurTestRow)
                tblFillInTheBlank.Rows.Add(NewRow)
                NewQuestion = New RegularQuestion(NewRow, cboQuestionType.SelectedIndex)
            Case TestQuestionType.MultipleChoice, TestQuestionType.TrueAndFalse
                NewRow = tblMultipleChoice.NewRow
                NewRow.SetParentRow(CurTestRow)
                tblMultipleChoice.Rows.Add(NewRow)
                NewQuestion = New MultipleChoiceQuestion(NewRow, cboQuestionType.SelectedIndex)

            Case TestQuestionType.ChooseFromList
                ' Startup guards this set change because the set handler casts CurrentQuestion to
                ' a choose-from-list question, and the current one is still of the old type.
                Startup = True
                cboChooseSet.SelectedIndex = 0
                Startup = False
                NewRow = tblChooseFromListQuestions.NewRow
                ' The converted question starts in the first set.
                NewRow.SetParentRow(CType(ChooseSets.Item(cboChooseSet.SelectedIndex), ChooseFromListSet).GetDatabaseRow)
                tblChooseFromListQuestions.Rows.Add(NewRow)
                NewQuestion = New ChooseFromListQuestion(NewRow, CType(ChooseSets.Item(cboChooseSet.SelectedIndex), ChooseFromListSet))

            Case TestQuestionType.ListItems
                NewRow = tblLists.NewRow
                NewRow.SetParentRow(CurTestRow)
                tblLists.Rows.Add(NewRow)
                NewQuestion = New ListQuestion(NewRow, TestQuestionType.ListItems)

            Case TestQuestionType.PutInOrder
                NewRow = tblLists.NewRow
                NewRow.SetParentRow(CurTestRow)
                tblLists.Rows.Add(NewRow)
                NewQuestion = New ListQuestion(NewRow, TestQuestionType.PutInOrder)

            Case TestQuestionType.CheckOneOrMore
                NewRow = tblLists.NewRow
                NewRow.SetParentRow(CurTestRow)
                tblLists.Rows.Add(NewRow)
                NewQuestion = New ListQuestion(NewRow, TestQuestionType.CheckOneOrMore)

        End Select

        'If both the first and second variables are ListQuestions, allow the ListItems to be carried over to the new kind of question.
        If CurQuestion.GetType Is GetType(ListQuestion) And NewQuestion.GetType Is GetType(ListQuestion) Then
            ' GetType above compares exact runtime classes. Carried items keep text and position;
            ' put-in-order items get no ID, and check items all start unticked.
            For Each CurItem As ListItem In CType(CurQuestion, ListQuestion).GetListItems.Values
                Dim NewItem As ListItem

                Select Case NewQuestion.GetQuestionType
                    Case TestQuestion.TestQuestionType.ListItems
                        NewItem = New ListItem(NewQuestion, CurItem.GetListItem, CurItem.GetListPosition)
                    Case TestQuestionType.PutInOrder
                        NewItem = New PutInOrderItem(NewQuestion, Nothing, CurItem.GetListItem, CurItem.GetListPosition)
                    Case TestQuestion.TestQuestionType.CheckOneOrMore
                        NewItem = New CheckOneOrMoreItem(NewQuestion, CurItem.GetListItem, CurItem.GetListPosition, False)
                End Select

                CType(NewQuestion, ListQuestion).AddItem(NewItem, True)
            Next
        End If

        With NewQuestion
            ' Number, text, points and answer come from the saved old question, so nothing typed
            ' before the change is lost.
            .SetQuestionNumber(CurQuestion.GetQuestionNumber)
            .SetQuestion(CurQuestion.GetQuestion)
            .SetPointsAvailable(CurQuestion.GetPointsAvailable)
            .SetCorrectAnswer(CurQuestion.GetCorrectAnswer)
        End With

        'Delete the original dataset row.
        CurQuestion.GetDatabaseRow.Delete()

        'Replace the question and reload it.
        Questions.Remove(CurQuestion)
        Questions.Add(NewQuestion)
        ' LoadQuestion looks up the still-selected row's number, which now finds the new object,
        ' and shows the tab for its type.
        LoadQuestion()
    End Sub

    Private Sub txtQuestion_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuestion.Enter
        'Selects all the blanks.
        With CType(sender, RichTextBox)
            .SelectAll()
        End With
    End Sub

    ''' <summary>
    ''' Example: a list 300 pixels wide gives the question column 232; below 93 pixels the column
    ''' stays at its 25-pixel minimum.
    ''' </summary>
    Private Sub lvwQuestions_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwQuestions.SizeChanged
        'Keeps the question column in the listview a nice size.
        Dim NewWidth As Integer = lvwQuestions.Width - 68

        If NewWidth < 25 Then NewWidth = 25

        colQuestion.Width = NewWidth
    End Sub

    ''' <summary>
    ''' A selection that is only cleared still saves the shown edits but loads nothing, leaving the
    ''' editor on the same question.
    ''' </summary>
    Private Sub lvwQuestions_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwQuestions.SelectedIndexChanged
        'Stores the information that was previously loaded.
        SaveQuestion(CurrentQuestion)

        If Not lvwQuestions.SelectedItems.Count = 0 Then LoadQuestion()
    End Sub

    ''' <summary>
    ''' Swaps numbers with the question above and rebuilds the list with the moved question
    ''' selected, which saves and reloads it. Example: number 3 at index 2 becomes 2, the old number
    ''' 2 becomes 3, and index 1 is selected.
    ''' </summary>
    Private Sub btnQuestionUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuestionUp.Click
        'Moves the question up in the list

        If lvwQuestions.SelectedItems.Count = 0 Then Exit Sub
        If lvwQuestions.SelectedItems.Item(0).Index = 0 Then Exit Sub

        Dim CurQuestionNumber As Integer
        With CurrentQuestion
            CurQuestionNumber = .GetQuestionNumber
            Dim CurIndex As Integer = lvwQuestions.SelectedItems.Item(0).Index
            Dim PrevQuestion As TestQuestion = GetQuestionByNumber(CurQuestionNumber - 1)
            .SetQuestionNumber(CurQuestionNumber - 1)
            PrevQuestion.SetQuestionNumber(CurQuestionNumber)
            LoadListView(CurIndex - 1)
        End With
    End Sub

    ''' <summary>
    ''' Mirror of moving up: number 3 becomes 4, the old number 4 becomes 3, and the row below is
    ''' selected.
    ''' </summary>
    Private Sub btnQuestionDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuestionDown.Click
        'Moves the question down in the list

        If lvwQuestions.SelectedItems.Count = 0 Then Exit Sub
        If lvwQuestions.SelectedItems.Item(0).Index = lvwQuestions.Items.Count - 1 Then Exit Sub

        Dim CurQuestionNumber As Integer
        With CurrentQuestion
            CurQuestionNumber = .GetQuestionNumber
            Dim CurIndex As Integer = lvwQuestions.SelectedItems.Item(0).Index
            Dim NextQuestion As TestQuestion = GetQuestionByNumber(CurQuestionNumber + 1)
            .SetQuestionNumber(CurQuestionNumber + 1)
            NextQuestion.SetQuestionNumber(CurQuestionNumber)
            LoadListView(CurIndex + 1)
        End With
    End Sub

    ''' <summary>
    ''' PageDown and PageUp step through the questions by clicking the navigation buttons; with Ctrl
    ''' held they jump to the last or first question.
    ''' </summary>
    Private Sub frmCreateQuestions_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.PageDown
                e.Handled = True
                If e.Control Then
                    btnLastQuestion.PerformClick()
                Else
                    btnNextQuestion.PerformClick()
                End If

            Case Keys.PageUp
                e.Handled = True
                If e.Control Then
                    btnFirstQuestion.PerformClick()
                Else
                    btnPreviousQuestion.PerformClick()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The edited text is mirrored live into the question column of the current question's row
    ''' (row i shows question number i + 1), whether or not that row is selected.
    ''' </summary>
    Private Sub txtQuestion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuestion.TextChanged
        'Updates the listview if text is added to the question
        lvwQuestions.Items(CurrentQuestion.GetQuestionNumber - 1).SubItems(1).Text = txtQuestion.Text
    End Sub

#End Region

    ''' <summary>
    ''' Opens the defaults dialog with the current values and, on OK, stores the chosen type and
    ''' points both in the settings row and in the fields, so only questions made afterwards use
    ''' them.
    ''' </summary>
    Private Sub btnDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefaults.Click
        Dim DefaultsForm As New frmNewQuestionDefaults(DefaultQuestionType, DefaultPointValue)
        If DefaultsForm.ShowDialog() = DialogResult.OK Then
            With tblSettings.Rows(0)
                .Item("DefaultQuestionType") = DefaultsForm.cboQuestionType.SelectedIndex
                DefaultQuestionType = DefaultsForm.cboQuestionType.SelectedIndex
                .Item("DefaultPointValue") = CDbl(DefaultsForm.numPoints.Value)
                DefaultPointValue = DefaultsForm.numPoints.Value
            End With
        End If
    End Sub

    ''' <summary>
    ''' Points go straight to the current question on each change so the total shown stays current
    ''' without waiting for SaveQuestion.
    ''' </summary>
    Private Sub numPoints_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPoints.ValueChanged
        CurrentQuestion.SetPointsAvailable(numPoints.Value)
        CalculateTotalPoints()
    End Sub

    Private Sub rdoTrue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTrue.CheckedChanged
        txtMcAnswer.Text = "True"
        txtIncorrect1.Text = "False"
        txtIncorrect2.Text = ""
        txtIncorrect3.Text = ""
        ' The checked option is drawn in dark blue and the unchecked one in the normal text
        ' colour.
        If rdoTrue.Checked Then
            rdoTrue.ForeColor = Color.DarkBlue
        Else
            rdoTrue.ForeColor = SystemColors.ControlText
        End If

    End Sub

    Private Sub rdoFalse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFalse.CheckedChanged
        txtMcAnswer.Text = "False"
        txtIncorrect1.Text = "True"
        txtIncorrect2.Text = ""
        txtIncorrect3.Text = ""
        If rdoFalse.Checked Then
            rdoFalse.ForeColor = Color.DarkBlue
        Else
            rdoFalse.ForeColor = SystemColors.ControlText
        End If
    End Sub

    ''' <summary>
    ''' Adds an empty set labelled one past the last and selects it; that selection runs
    ''' cboChooseSet_SelectedIndexChanged, which moves the current question into the new set.
    ''' Example: with two sets the new one is Set 3 at combo index 2.
    ''' </summary>
    Private Sub btnNewChooseFromListSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewChooseFromListSet.Click
        Dim NewSetRow As DataRow = tblChooseFromList.NewRow
        NewSetRow.SetParentRow(CurTestRow)
        tblChooseFromList.Rows.Add(NewSetRow)

        Dim NewSet As New ChooseFromListSet(NewSetRow, ChooseSetIndex)
        ChooseSetIndex += 1
        ChooseSets.Add(NewSet)

        cboChooseSet.Items.Add("Set " & (cboChooseSet.Items.Count + 1).ToString)
        cboChooseSet.SelectedIndex = cboChooseSet.Items.Count - 1

    End Sub

    ''' <summary>
    ''' Deletes every question of the selected set, closing up the numbering after each, then drops
    ''' the set unless it is the only one, so ChooseSets(0) stays available for new questions.
    ''' </summary>
    Private Sub btnDeleteChooseFromListSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteChooseFromListSet.Click
        Dim Result As Integer = MessageBox.Show("Are you sure you want to delete " & cboChooseSet.SelectedItem.ToString & " and all its questions?", "Delete Choose From List Set", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

        If Result = DialogResult.Yes Then
            Dim i As Integer
            Dim CurQuestion As TestQuestion
            Dim CurSet As ChooseFromListSet = ChooseSets.Item(cboChooseSet.SelectedIndex)

            ' The walk runs from the end so a removal never shifts an entry not yet visited. The
            ' order of removal does not matter for numbering: with six questions, taking out 5 and
            ' then 2 leaves 1 to 4.
            For i = Questions.Count - 1 To 0 Step -1
                CurQuestion = CType(Questions.Item(i), TestQuestion)

                If CurQuestion.GetQuestionType = TestQuestion.TestQuestionType.ChooseFromList Then

                    If CType(CurQuestion, ChooseFromListQuestion).GetParentSet Is CurSet Then
                        Questions.Remove(CurQuestion)
                        CurQuestion.GetDatabaseRow.Delete()
                        Call ChangeQuestionNumbers(CurQuestion.GetQuestionNumber, 1)
                    End If

                End If
            Next

            If cboChooseSet.Items.Count > 1 Then
                ChooseSets.RemoveAt(cboChooseSet.SelectedIndex)
                ' Combo labels are positional, Set 1 to Set N, so the last label is dropped to
                ' keep them matching the shortened ChooseSets.
                cboChooseSet.Items.RemoveAt(cboChooseSet.Items.Count - 1)
            End If

            LoadListView(0)
            CalculateTotalPoints()
        End If

    End Sub

    ''' <summary>
    ''' Moves the current choose-from-list question into the picked set, both in its row's
    ''' ChooseFromListID and in the object, and shows that set's incorrect options.
    ''' </summary>
    Private Sub cboChooseSet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboChooseSet.SelectedIndexChanged
        If Startup Then Exit Sub

        Dim CurQuestion As ChooseFromListQuestion = CurrentQuestion

        Dim i As Integer
        Dim CurSet As ChooseFromListSet = ChooseSets.Item(cboChooseSet.SelectedIndex)
        CurQuestion.GetDatabaseRow.Item("ChooseFromListID") = CInt(CurSet.GetDatabaseRow.Item("ChooseFromListID"))
        CurQuestion.SetParentSet(CurSet)

        lstIncorrect.Items.Clear()
        For i = 0 To CurSet.GetIncorrect.GetUpperBound(0)
            lstIncorrect.Items.Add(CurSet.GetIncorrect.GetValue(i).ToString)
        Next
    End Sub

    ''' <summary>
    ''' Empty text is ignored and text already listed is not added twice, though it is still
    ''' selected; new options go on the set, so all its questions share them.
    ''' </summary>
    Private Sub btnAddIncorrectOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddIncorrectOption.Click
        Dim CurOption As String = txtIncorrectOption.TextBoxText

        If Not CurOption = "" Then
            If lstIncorrect.Items.Contains(CurOption) = False Then
                Dim CurSet As ChooseFromListSet = ChooseSets.Item(cboChooseSet.SelectedIndex)
                lstIncorrect.Items.Add(CurOption)
                CurSet.AddIncorrect(CurOption)
            End If
            lstIncorrect.SelectedItem = CurOption
            txtIncorrectOption.Clear()
            txtIncorrectOption.Focus()
        End If
    End Sub

    Private Sub btnRemoveIncorrectOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveIncorrectOption.Click
        If lstIncorrect.SelectedItems.Count = 0 Then Exit Sub

        Dim CurSet As ChooseFromListSet = ChooseSets.Item(cboChooseSet.SelectedIndex)
        ' The option is removed from the set by its text, then from the list box.
        CurSet.RemoveIncorrect(lstIncorrect.SelectedItem.ToString)
        lstIncorrect.Items.Remove(lstIncorrect.SelectedItem)
    End Sub

    Private Sub txtIncorrectOption_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIncorrectOption.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            btnAddIncorrectOption.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Adds an item once per distinct text; it is put on the current list question at once, so no
    ''' save step is needed for it.
    ''' </summary>
    Private Sub btnAddListItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddListItem.Click
        Dim CurOption As String = txtNewListItem.TextBoxText

        If Not CurOption = "" Then
            If lstListItems.Items.Contains(CurOption) = False Then
                Dim CurQuestion As ListQuestion = CurrentQuestion
                lstListItems.Items.Add(CurOption)
                Dim NewListItem As ListItem = New ListItem(CurQuestion, CurOption)
                CurQuestion.AddItem(NewListItem, True)
            End If
            lstListItems.SelectedItem = CurOption
            txtNewListItem.Clear()
            txtNewListItem.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The list box index is the item's position, so the item to remove is found with
    ''' GetListItemByPosition.
    ''' </summary>
    Private Sub btnRemoveListItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveListItem.Click
        If lstListItems.SelectedItems.Count = 0 Then Exit Sub
        Dim CurQuestion As ListQuestion = CType(CurrentQuestion, ListQuestion)
        CurQuestion.Remove(GetListItemByPosition(CurQuestion, lstListItems.SelectedIndex))
        lstListItems.Items.RemoveAt(lstListItems.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Swaps the positions of the selected item and the one above, then redraws and reselects it.
    ''' Example: the item at index 2 gets position 1, the one above gets 2, and index 1 is selected.
    ''' With nothing selected SelectedIndex is -1, but the count test exits first.
    ''' </summary>
    Private Sub btnListItemUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListItemUp.Click
        Dim CurQuestion As ListQuestion = CType(CurrentQuestion, ListQuestion)
        Dim CurIndex As Integer = lstListItems.SelectedIndex

        If lstListItems.SelectedItems.Count = 0 Then
            Exit Sub
        ElseIf CurIndex = 0 Then
            Exit Sub
        Else
            Dim ThisItem As ListItem = GetListItemByPosition(CurQuestion, CurIndex)
            Dim PrevItem As ListItem = GetListItemByPosition(CurQuestion, CurIndex - 1)
            ThisItem.SetListPosition(CurIndex - 1)
            PrevItem.SetListPosition(CurIndex)
            LoadListItems(CurQuestion)
            lstListItems.SelectedIndex = CurIndex - 1
        End If
    End Sub

    ''' <summary>
    ''' Mirror of moving up: the item at index 2 gets position 3, the one below gets 2, and index 3
    ''' is selected.
    ''' </summary>
    Private Sub btnListItemDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListItemDown.Click
        Dim CurQuestion As ListQuestion = CType(CurrentQuestion, ListQuestion)
        Dim CurIndex As Integer = lstListItems.SelectedIndex

        If lstListItems.SelectedItems.Count = 0 Then
            Exit Sub
        ElseIf CurIndex = lstListItems.Items.Count - 1 Then
            Exit Sub
        Else
            Dim ThisItem As ListItem = GetListItemByPosition(CurQuestion, CurIndex)
            Dim NextItem As ListItem = GetListItemByPosition(CurQuestion, CurIndex + 1)
            ThisItem.SetListPosition(CurIndex + 1)
            NextItem.SetListPosition(CurIndex)
            LoadListItems(CurQuestion)
            lstListItems.SelectedIndex = CurIndex + 1
        End If
    End Sub

    Private Sub txtNewListItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNewListItem.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            btnAddListItem.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' New check items start unticked; the same no-empty, no-duplicate rule as the other lists
    ''' applies.
    ''' </summary>
    Private Sub btnAddCheckItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCheckItem.Click
        Dim CurOption As String = txtNewCheckItem.TextBoxText

        If Not CurOption = "" Then
            If lstCheckItems.Items.Contains(CurOption) = False Then
                Dim CurQuestion As ListQuestion = CurrentQuestion
                lstCheckItems.Items.Add(CurOption)
                Dim NewCheckItem As CheckOneOrMoreItem = New CheckOneOrMoreItem(CurQuestion, CurOption, False)
                CurQuestion.AddItem(NewCheckItem, True)
            End If
            lstCheckItems.SelectedItem = CurOption
            txtNewCheckItem.Clear()
            txtNewCheckItem.Focus()
        End If
    End Sub

    Private Sub btnRemoveCheckItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveCheckItem.Click
        If lstCheckItems.SelectedItems.Count = 0 Then Exit Sub
        Dim CurQuestion As ListQuestion = CurrentQuestion
        CurQuestion.Remove(GetListItemByPosition(CurQuestion, lstCheckItems.SelectedIndex))
        lstCheckItems.Items.RemoveAt(lstCheckItems.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Same position swap as the plain list items, redrawn through LoadCheckOneOrMore so the tick
    ''' marks come back with the items.
    ''' </summary>
    Private Sub btnCheckItemUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckItemUp.Click
        Dim CurQuestion As ListQuestion = CType(CurrentQuestion, ListQuestion)
        Dim CurIndex As Integer = lstCheckItems.SelectedIndex

        If lstCheckItems.SelectedItems.Count = 0 Then
            Exit Sub
        ElseIf CurIndex = 0 Then
            Exit Sub
        Else
            Dim ThisItem As ListItem = GetListItemByPosition(CurQuestion, CurIndex)
            Dim PrevItem As ListItem = GetListItemByPosition(CurQuestion, CurIndex - 1)
            ThisItem.SetListPosition(CurIndex - 1)
            PrevItem.SetListPosition(CurIndex)
            LoadCheckOneOrMore(CurQuestion)
            lstCheckItems.SelectedIndex = CurIndex - 1
        End If
    End Sub

    Private Sub btnCheckItemDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckItemDown.Click
        Dim CurQuestion As ListQuestion = CType(CurrentQuestion, ListQuestion)
        Dim CurIndex As Integer = lstCheckItems.SelectedIndex

        If lstCheckItems.SelectedItems.Count = 0 Then
            Exit Sub
        ElseIf CurIndex = lstCheckItems.Items.Count - 1 Then
            Exit Sub
        Else
            Dim ThisItem As ListItem = GetListItemByPosition(CurQuestion, CurIndex)
            Dim NextItem As ListItem = GetListItemByPosition(CurQuestion, CurIndex + 1)
            ThisItem.SetListPosition(CurIndex + 1)
            NextItem.SetListPosition(CurIndex)
            LoadCheckOneOrMore(CurQuestion)
            lstCheckItems.SelectedIndex = CurIndex + 1
        End If
    End Sub

    ''' <summary>
    ''' ItemCheck is raised before the box changes, so NewValue carries the state being set; the
    ''' item at that list index is the one at the same position.
    ''' </summary>
    Private Sub lstCheckItems_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstCheckItems.ItemCheck
        Dim CurQuestion As ListQuestion = CType(CurrentQuestion, ListQuestion)
        Dim CurItem As CheckOneOrMoreItem = GetListItemByPosition(CurQuestion, e.Index)
        CurItem.SetCorrect(e.NewValue)
    End Sub

    Private Sub txtNewCheckItem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNewCheckItem.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            btnAddCheckItem.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Adds the points of every question and shows the sum, e.g. 1, 2.5 and 2 give 5.5.
    ''' </summary>
    Private Sub CalculateTotalPoints()
        Dim CurQuestion As TestQuestion
        Dim TotalPoints As Double = 0

        For Each CurQuestion In Questions
            TotalPoints += CurQuestion.GetPointsAvailable
        Next

        lblTotalPoints.Text = TotalPoints.ToString
    End Sub

    ''' <summary>
    ''' Linear search by number; returns Nothing when no question has it.
    ''' </summary>
    Private Function GetQuestionByNumber(ByVal value As Integer) As TestQuestion
        Dim CurQuestion As TestQuestion

        For Each CurQuestion In Questions
            If CurQuestion.GetQuestionNumber = value Then Return CurQuestion
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Linear search through the question's items for the one at the given position; returns
    ''' Nothing when none matches.
    ''' </summary>
    Private Function GetListItemByPosition(ByVal CurQuestion As ListQuestion, ByVal position As Integer) As ListItem
        Dim i As Integer
        Dim CurItem As ListItem

        For i = 0 To CurQuestion.NumListItems - 1
            'Cast from the DictionaryEntry class
            CurItem = CurQuestion.GetListItems.GetByIndex(i)

            If CurItem.GetListPosition = position Then Return CurItem
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Lowers by reduce the number of each question at or above startnumber. Example: startnumber 3
    ''' and reduce 1 turn 3, 4 and 5 into 2, 3 and 4; because a question at startnumber is lowered
    ''' too, callers take the deleted question out of Questions first.
    ''' </summary>
    Public Sub ChangeQuestionNumbers(ByVal startnumber As Integer, ByVal reduce As Integer)
        'Change all the questions in the array list with a number equal or higher to startnumber with reduce ammount
        Dim CurQuestion As TestQuestion

        For Each CurQuestion In Questions
            If CurQuestion.GetQuestionNumber >= startnumber Then
                CurQuestion.SetQuestionNumber(CurQuestion.GetQuestionNumber - reduce)
            End If
        Next
    End Sub

End Class
