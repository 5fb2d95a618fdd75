' Runs one student's sitting of a test. On load it turns the test's data rows into question
' objects, held in a SortedList keyed by question number, and shows one question at a time on the
' tab page that suits its type. Every way of moving (buttons, mouse wheel, Page Up/Down, the
' status-bar question menu) first saves the on-screen answer into the current question through
' SaveQuestion, then shows the target with LoadQuestion and refreshes the menu ticks. Grading
' scores every question, writes a completed-test row with its answer rows into the shared tables,
' and closes with DialogResult.Yes.
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Drawing
Imports QuizQuestion

Public Class frmTakeTest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The test being taken. Its child rows supply every question, and its parent unit row supplies
    ''' the first half of the displayed name.
    ''' </summary>
    Private CurTestRow As DataRow
    ''' <summary>
    ''' Question objects keyed by question number. Navigation, the menu and the scripture key
    ''' handlers all look questions up by numbers from 1 to Count, so they rely on the keys forming
    ''' that unbroken run.
    ''' </summary>
    Private Questions As SortedList
    ''' <summary>
    ''' Key of the question on screen. It starts at 1, so the form opens on the first question.
    ''' </summary>
    Private CurQuestionNumber As Integer = 1
    ''' <summary>
    ''' Unit name and test name joined by a space. It is shown in the status bar and stored as the
    ''' completed test's name.
    ''' </summary>
    Private CurTestName As String
    ''' <summary>
    ''' Holds the four choice buttons at indexes 1 to 4, with index 0 left empty, so a choice number
    ''' indexes it directly.
    ''' </summary>
    Dim rdoChoice() As WindowsApplication4.CustomColorRadioButton
    ''' <summary>
    ''' Cleared only after a successful grading, so the close that follows skips the quit prompt.
    ''' </summary>
    Dim AskOnClose As Boolean = True

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Only stores the row; the questions are built from it in the Load handler, once the controls
    ''' exist.
    ''' </summary>
    Public Sub New(ByVal CurTestRow As DataRow)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.CurTestRow = CurTestRow

    End Sub

#End Region


#Region "Form Load/Closing/Leaving"
    Private Sub frmTakeTest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Built first because LoadColors reads indexes 1 to 4 of this array. The steps after it
        ' keep an order too: GetQuestions must fill Questions before the menu and the first
        ' question are built from it.
        rdoChoice = New WindowsApplication4.CustomColorRadioButton() {Nothing, Me.rdoChoice1, Me.rdoChoice2, Me.rdoChoice3, Me.rdoChoice4}
        pnlBounds.Height = 543
        ' A unit named "Unit 5" and a test named "Quiz" give "Unit 5 Quiz".
        CurTestName = Me.CurTestRow.GetParentRow(Units_Tests)("UnitName").ToString & " " & CurTestRow("TestName").ToString
        pnlTestName.Text = CurTestName
        pnlStudentName.Text = CurStudentRow("FirstName").ToString & " " & CurStudentRow("LastName").ToString
        LoadColors()
        GetQuestions()
        LoadContextMenu()
        ' Opens on question number 1, with no answers saved yet.
        LoadQuestion(CType(Questions(CurQuestionNumber), TestQuestion))
    End Sub
    ''' <summary>
    ''' Runs for every close, including the one btnGrade_Click makes. AskOnClose is false then, so
    ''' nothing here runs and the Yes result is kept.
    ''' </summary>
    Private Sub frmTakeTest_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.AskOnClose Then
            ' Two ways to confirm a quit: OkToProceed when quitting is protected, or a plain
            ' Yes/No message box otherwise.
            If ProtectQuitTest Then
                ' A True result lets the close go ahead with No; anything else cancels it.
                If OkToProceed(ProtectQuitTest) Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.No
                Else
                    e.Cancel = True
                End If
            Else
                ' Answering No cancels the close and leaves the student on the same question.
                If MessageBox.Show("Are you sure you want to quit this test?  Your answers will not be saved.", "TestMaster", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                    e.Cancel = True
                Else
                    ' No tells the caller the test was abandoned, as against the Yes set after
                    ' grading.
                    Me.DialogResult = System.Windows.Forms.DialogResult.No
                End If
            End If
        Else
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Copies what the current tab page shows back into the question object, so answers survive
    ''' moving away and are in place at grading. Each case reads the controls that the matching Load
    ''' routine filled. It ends with SetProgress so the bar follows any change in answered state.
    ''' </summary>
    Private Sub SaveQuestion(ByVal CurQuestion As TestQuestion)
        With CurQuestion
            ' Fill-in and essay share one text box, and multiple choice and true/false share the
            ' radio buttons, so each pair is read the same way.
            Select Case .GetQuestionType
                Case TestQuestion.TestQuestionType.FillInTheBlank, TestQuestion.TestQuestionType.Essay
                    .SetStudentAnswer(Me.txtFibAnswer.Text)
                Case TestQuestion.TestQuestionType.MultipleChoice, TestQuestion.TestQuestionType.TrueAndFalse
                    Dim i As Integer
                    ' Only the first checked button counts. When none is checked, the stored
                    ' answer stays as it was.
                    For i = 1 To 4
                        If rdoChoice(i).Checked Then
                            .SetStudentAnswer(rdoChoice(i).Text)
                            Exit For
                        End If
                    Next
                Case TestQuestion.TestQuestionType.ChooseFromList
                    ' With nothing selected, the earlier answer is left unchanged.
                    If Me.lstChoose.SelectedIndex <> -1 Then .SetStudentAnswer(lstChoose.SelectedItem.ToString())
                Case TestQuestion.TestQuestionType.ListItems
                    ' Each list item keeps its own typed answer.
                    Dim ListItems As SortedList = CType(CurQuestion, ListQuestion).GetListItems
                    Dim i As Integer
                    ' Relies on LoadListItems having added one box per item in key order, so the
                    ' box at position i belongs to the item stored under key i.
                    For i = 0 To pnlListItems.Controls.Count - 1
                        CType(ListItems(i), ListItem).SetStudentAnswer(pnlListItems.Controls(i).Text)
                    Next
                ' Nothing to copy: the up and down buttons write each item's student position as
                ' soon as it moves.
                Case TestQuestion.TestQuestionType.PutInOrder
                Case TestQuestion.TestQuestionType.CheckOneOrMore
                    Dim HasItemChecked As Boolean = False
                    Dim lvi As ListViewItem
                    For Each lvi In lvwCheckItems.Items
                        ' The row index stands for the list-item key, because LoadCheckOneOrMore
                        ' adds rows in key order from 0.
                        CType(CType(CurQuestion, ListQuestion).GetListItems(lvi.Index), CheckOneOrMoreItem).SetStudentChecked(lvi.Checked)
                        If lvi.Checked Then HasItemChecked = True
                    Next
                    ' A check question counts as answered only while at least one row is ticked;
                    ' clearing every tick marks it unanswered again.
                    If HasItemChecked = False Then
                        CurQuestion.SetQuestionAnswered(False)
                    Else
                        CurQuestion.SetQuestionAnswered(True)
                    End If
                Case TestQuestion.TestQuestionType.Scripture
                    Dim HasAnswer As Boolean = False
                    Dim C As Control
                    ' Labels share the panel, so only text boxes are read.
                    For Each C In pnlBlanks.Controls
                        If C.GetType Is GetType(TextBox) Then
                            ' Each box's TabIndex was set to its box number in LoadScripture, so
                            ' it picks out the matching stored box.
                            Dim CurBox As ScriptureQuestion.ScriptureControl = CType(CurQuestion, ScriptureQuestion).GetTextBox(C.TabIndex)
                            CurBox.StudentAnswer = C.Text
                            If C.Text <> "" Then HasAnswer = True
                        End If
                    Next
                    ' One non-empty box is enough to count the whole passage as answered.
                    If HasAnswer Then CurQuestion.SetQuestionAnswered(True) Else CurQuestion.SetQuestionAnswered(False)
            End Select
        End With
        SetProgress()
    End Sub

    ''' <summary>
    ''' The help file name is relative, so it is looked up against the program's working directory.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Mono starts a document only through the desktop's opener, named here.
        System.Diagnostics.Process.Start("xdg-open", "TestMasterHelp.pps")
    End Sub


#Region "ContextMenu"
    'the menu
    Private mnuQuestions As New System.Windows.Forms.ContextMenu
    'set up the context menu
    Private Sub LoadContextMenu()
        ' Adds one entry per question in key order, so menu entry i stands for question i + 1;
        ' ChangeMenuItemChecked depends on that match.
        Dim q As TestQuestion
        For Each q In Questions.Values
            Dim mnuText As String
            If q.GetQuestionType = TestQuestion.TestQuestionType.Scripture Then
                mnuText = "Scripture"
            Else
                ' The number is padded to two characters, so numbers below 10 line up with
                ' two-digit ones.
                mnuText = q.GetQuestionNumber.ToString.PadLeft(2) & " - " & q.GetQuestion
                ' Texts over 45 characters are cut to 39 and given " . . ", which is six
                ' characters. A 60-character entry therefore ends up 39 + 6 = 45 long.
                If mnuText.Length > 45 Then mnuText = mnuText.Substring(0, 39) & " . . ."
            End If
            Dim mnu As New TaggedMenuItem()
            mnu.Text = mnuText
            ' The tag carries the question number that mnuQuestion_Click jumps to.
            mnu.Tag = q.GetQuestionNumber
            AddHandler mnu.Click, AddressOf mnuQuestion_Click
            ' Every entry shares one click handler, which tells them apart by tag.
            mnuQuestions.MenuItems.Add(mnu)
        Next
    End Sub

    ''' <summary>
    ''' Marks the current question's entry as the default item and ticks the entries of answered
    ''' questions, then returns how many are answered. NumQuestionsRemaining uses that count, so
    ''' grading refreshes the menu as a side effect.
    ''' </summary>
    Private Function ChangeMenuItemChecked() As Integer

        Dim numChecked As Integer = 0
        Dim i As Integer

        For i = 0 To mnuQuestions.MenuItems.Count - 1
            ' Entry i stands for question i + 1, so the current question's entry sits at i =
            ' CurQuestionNumber - 1.
            If i + 1 = CurQuestionNumber Then
                mnuQuestions.MenuItems(i).DefaultItem = True
            Else
                mnuQuestions.MenuItems(i).DefaultItem = False
            End If
            ' Reads the answered flag that SaveQuestion and the order buttons keep up to date.
            If CType(Questions(i + 1), TestQuestion).IsAnswered Then
                numChecked = numChecked + 1
                mnuQuestions.MenuItems(i).Checked = True
            Else
                mnuQuestions.MenuItems(i).Checked = False
            End If
        Next
        ' With 10 questions of which 7 are ticked, this returns 7.
        Return numChecked
    End Function

#End Region

#Region "Color Theme"


    'gets the scheme and sets the form's colors
    Private Sub LoadColors()
        ' Applies the shared colour settings. Backgrounds and plain text take the back and fore
        ' colours, typed answers take the answer colour, and selection marks take the selected
        ' colour. It reads rdoChoice, so it must run after the Load handler builds that array.
        For Each TP As TabPage In Me.tabTest.TabPages
            TP.BackColor = clrBackColor
            TP.ForeColor = clrForeColor
        Next
        pnlBounds.BackColor = clrBackColor
        pbarProgress.BackColor = clrBackColor
        pbarProgress.EndColor = clrSelected
        lvwCheckItems.BackColor = clrBackColor
        lvwCheckItems.ForeColor = clrForeColor
        txtFibAnswer.ForeColor = clrAnswerText
        Dim i As Integer
        For i = 1 To 4
            rdoChoice(i).CheckColor = clrSelected
            rdoChoice(i).ForeColor = clrForeColor
        Next
        lstChoose.ForeColor = clrAnswerText
    End Sub

#End Region


    'gets the questions
    Private Sub GetQuestions()
        'Build the question objects and add them to the questions array
        Questions = New SortedList
        ' Builds every question from the test row's child rows, group by group: fill-in and essay,
        ' multiple choice and true/false, choose-from-list sets, list questions, and last the
        ' scripture passage. Each question's key is its own number, and SortedList.Add throws when
        ' a number is already present, so the numbers in the data must be distinct.
        With CurTestRow
            ' Counts choose-from-list sets from 1 in the order their rows arrive; each new set
            ' takes the next number.
            Dim numSet As Integer = 1
            For Each fillInTheBlankRow As DataRow In .GetChildRows(Tests_FillInTheBlank)
                ' One class covers both fill-in-the-blank and essay rows; the row's QuestionType
                ' column tells them apart.
                Dim NewQuestion As New RegularQuestion(fillInTheBlankRow, CType(fillInTheBlankRow("QuestionType"), TestQuestion.TestQuestionType))
                Questions.Add(NewQuestion.GetQuestionNumber, NewQuestion)
            Next
            ' True/false rows come through this same table, told apart by QuestionType.
            For Each MultiChoiceRow As DataRow In .GetChildRows(Tests_MultipleChoice)
                Dim NewQuestion As MultipleChoiceQuestion
                Dim QuestionType As TestQuestion.TestQuestionType = CType(MultiChoiceRow("QuestionType"), TestQuestion.TestQuestionType)
                ' The constructor overload follows the wrong-answer columns. An empty Incorrect3
                ' and Incorrect2 give one wrong answer, an empty Incorrect3 alone gives two, and a
                ' filled Incorrect3 gives three.
                If MultiChoiceRow("Incorrect3").ToString = "" Then
                    If MultiChoiceRow("Incorrect2").ToString = "" Then
                        NewQuestion = New MultipleChoiceQuestion(MultiChoiceRow, QuestionType, MultiChoiceRow("Incorrect1").ToString())
                    Else
                        NewQuestion = New MultipleChoiceQuestion(MultiChoiceRow, QuestionType, MultiChoiceRow("Incorrect1").ToString(), MultiChoiceRow("Incorrect2").ToString())
                    End If
                Else
                    NewQuestion = New MultipleChoiceQuestion(MultiChoiceRow, QuestionType, MultiChoiceRow("Incorrect1").ToString(), MultiChoiceRow("Incorrect2").ToString(), MultiChoiceRow("Incorrect3").ToString())
                End If
                Questions.Add(NewQuestion.GetQuestionNumber, NewQuestion)
            Next
            ' Each row here is a set that groups several questions around one shared list of
            ' answers.
            For Each ChooseFromListRow As DataRow In .GetChildRows(Tests_ChooseFromList)
                Dim NewSet As New ChooseFromListSet(ChooseFromListRow, numSet)
                numSet = numSet + 1
                ' The set's questions are keyed by their own numbers and share the one set object;
                ' its wrong answers are added after them.
                For Each QuestionRow As DataRow In ChooseFromListRow.GetChildRows(ChooseFromList_Questions)
                    Dim NewQuestion As New ChooseFromListQuestion(QuestionRow, NewSet)
                    Questions.Add(NewQuestion.GetQuestionNumber, NewQuestion)
                Next
                For Each IncorrectRow As DataRow In ChooseFromListRow.GetChildRows(ChooseFromList_Incorrect)
                    ' The choose tab later lists these wrong answers together with the correct
                    ' answers of every question in the set.
                    NewSet.AddIncorrect(IncorrectRow("Incorrect").ToString())
                Next
            Next
            ' One table holds three list types: typed lists, put-in-order and check-one-or-more.
            For Each ListsRow As DataRow In .GetChildRows(Tests_Lists)
                Dim NewQuestion As ListQuestion, QuestionType As TestQuestion.TestQuestionType = CType(ListsRow("QuestionType"), TestQuestion.TestQuestionType)
                NewQuestion = New ListQuestion(ListsRow, QuestionType)
                ' A fresh view per question keeps this question's filter and sort apart from the
                ' others.
                Dim LIView As New DataView(tblQuestionListItems)
                With LIView
                    ' Only current rows are used, so rows marked deleted are left out. The sort
                    ' makes items arrive in list-position order, and the filter compares the
                    ' question ID as quoted text.
                    .RowStateFilter = DataViewRowState.CurrentRows
                    .Sort = "ListItemPosition"

                    'creates and gets only the rows for that question
                    .RowFilter = "QuestionID = '" & NewQuestion.GetQuestionID().ToString() & "'"

                    Dim ListItemCount As Integer
                    For ListItemCount = 0 To .Count - 1
                        Dim ListItemRow As DataRow = .Item(ListItemCount).Row
                        ' The item class follows the question type. A list question of any other
                        ' type gets no items.
                        Select Case QuestionType
                            Case TestQuestion.TestQuestionType.ListItems
                                NewQuestion.AddItem(New ListItem(NewQuestion, ListItemRow("ListItem").ToString, CType(ListItemRow("ListItemPosition"), Integer)))
                            Case TestQuestion.TestQuestionType.PutInOrder
                                NewQuestion.AddItem(New PutInOrderItem(NewQuestion, CType(ListItemRow("ListItemID"), Integer), ListItemRow("ListItem").ToString, CType(ListItemRow("ListItemPosition"), Integer)))
                            Case TestQuestion.TestQuestionType.CheckOneOrMore
                                NewQuestion.AddItem(New CheckOneOrMoreItem(NewQuestion, ListItemRow("ListItem").ToString, CType(ListItemRow("ListItemPosition"), Integer), CType(ListItemRow("Checked"), Boolean)))
                        End Select
                    Next
                    ' Order questions start shuffled: each item takes a starting student position
                    ' from the random cycle over 0 to n - 1. LoadPutInOrder shows only items whose
                    ' position is one of 0 to n - 1, and shows them in that order.
                    If NewQuestion.GetQuestionType = TestQuestion.TestQuestionType.PutInOrder Then
                        Dim NewRandom As New TorleDor.RandomCycle(0, NewQuestion.NumListItems - 1)
                        For ListItemCount = 0 To NewQuestion.NumListItems - 1
                            CType(NewQuestion.GetListItems(ListItemCount), PutInOrderItem).SetStudentPosition(NewRandom.GetNext)
                        Next
                    End If
                End With
                Questions.Add(NewQuestion.GetQuestionNumber, NewQuestion)
            Next
            ' A null or zero Scripture column means the test has no passage.
            If Not .IsNull("Scripture") Then
                If CType(.Item("Scripture"), Integer) <> 0 Then
                    ' Finds the passage whose PaceNumber equals the test's Scripture value. With
                    ' no match, the (0) index is out of range and throws.
                    Dim dr As DataRow = tblScriptures.Select("PaceNumber = " & .Item("Scripture").ToString)(0)
                    ' Numbered Count + 1, so the passage is the last key when the other numbers
                    ' run from 1 to Count. The scripture key handlers find it through
                    ' Questions(Questions.Count).
                    Dim NewQuestion As New ScriptureQuestion(dr, Me.Questions.Count + 1)
                    Questions.Add(NewQuestion.GetQuestionNumber, NewQuestion)
                End If
            End If
        End With
        ' Shrinks the list's capacity to its count, since no more questions are added.
        Me.Questions.TrimToSize()
    End Sub


#Region "Questions and Classes"
    ''' <summary>
    ''' Shows the number and total in the status bar, then hands the question to the loader for its
    ''' type. Each loader selects its own tab page and restores the answer saved in the object.
    ''' </summary>
    Private Sub LoadQuestion(ByVal CurQuestion As TestQuestion)
        Me.pnlQuestionNumber.Text = "Question " & CurQuestion.GetQuestionNumber().ToString & " of " & Questions.Count.ToString
        With CurQuestion
            Select Case .GetQuestionType
                Case TestQuestion.TestQuestionType.FillInTheBlank
                    LoadFillInTheBlank(CType(CurQuestion, RegularQuestion))
                Case TestQuestion.TestQuestionType.Essay
                    LoadEssay(CType(CurQuestion, RegularQuestion))
                Case TestQuestion.TestQuestionType.MultipleChoice
                    LoadMultipleChoice(CType(CurQuestion, MultipleChoiceQuestion))
                Case TestQuestion.TestQuestionType.TrueAndFalse
                    LoadTrueAndFalse(CType(CurQuestion, MultipleChoiceQuestion))
                Case TestQuestion.TestQuestionType.ChooseFromList
                    LoadChooseFromList(CType(CurQuestion, ChooseFromListQuestion))
                Case TestQuestion.TestQuestionType.ListItems
                    LoadListItems(CType(CurQuestion, ListQuestion))
                Case TestQuestion.TestQuestionType.PutInOrder
                    LoadPutInOrder(CType(CurQuestion, ListQuestion))
                Case TestQuestion.TestQuestionType.CheckOneOrMore
                    LoadCheckOneOrMore(CType(CurQuestion, ListQuestion))
                Case TestQuestion.TestQuestionType.Scripture
                    LoadScripture(CType(CurQuestion, ScriptureQuestion))
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Sizes the single-line answer box from the measured width of the correct answer, in the box's
    ''' own font.
    ''' </summary>
    Private Sub LoadFillInTheBlank(ByVal CurQuestion As RegularQuestion)
        Dim gr As System.Drawing.Graphics = Me.CreateGraphics

        With CurQuestion
            ' Shares the tab page with essays; this loader switches the box back to a single line.
            tabTest.SelectedTab = tabFIB
            lblFibQuestion.Text = .GetQuestion
            'set up the answer box
            txtFibAnswer.Multiline = False
            Dim TextSize As SizeF = gr.MeasureString(.GetCorrectAnswer, txtFibAnswer.Font)
            gr.Dispose()
            With txtFibAnswer
                ' Adds 15 percent extra room: an answer measured at 200 pixels gives 200 + 30 =
                ' 230. Anything past 676 is held at 676.
                .Width = CType(TextSize.Width + TextSize.Width * 0.15, Integer)
                If .Width > 676 Then .Width = 676
                .Height = 32
                ' Restores the saved answer and selects it, so typing replaces it.
                .Text = CurQuestion.GetStudentAnswer
                .SelectAll()
                .Focus()
            End With
        End With
    End Sub

    ''' <summary>
    ''' Essays use the fill-in tab and box, switched to a fixed-size multiline box.
    ''' LoadFillInTheBlank turns Multiline off again for the next fill-in question.
    ''' </summary>
    Private Sub LoadEssay(ByVal CurQuestion As RegularQuestion)
        'set up the controls
        With CurQuestion
            'set up the textbox
            tabTest.SelectedTab = tabFIB
            Me.lblFibQuestion.Text = .GetQuestion()
            With txtFibAnswer
                .Multiline = True
                .Width = 676
                .Height = 250
                .Text = CurQuestion.GetStudentAnswer
                .SelectAll()
                .Focus()
            End With
        End With
    End Sub
    ''' <summary>
    ''' Clears and hides all four buttons first so nothing carries over from the previous question,
    ''' then shows only the first NumChoices. The button whose text equals the saved answer is
    ''' checked; since SaveQuestion stores the button text, this restores the earlier pick.
    ''' </summary>
    Private Sub LoadMultipleChoice(ByVal CurQuestion As MultipleChoiceQuestion)
        With CurQuestion
            Me.tabTest.SelectedTab = Me.tabMC
            'work on answer set up
            Me.lblMCQuestion.Text = .GetQuestion
            Dim i As Integer
            For i = 1 To 4
                Me.rdoChoice(i).Checked = False
                Me.rdoChoice(i).Hide()
            Next
            ' A question with two choices shows buttons 1 and 2 and leaves 3 and 4 hidden.
            For i = 1 To CurQuestion.NumChoices
                With Me.rdoChoice(i)
                    .Show()
                    .Text = CurQuestion.GetChoice(i)
                    If .Text = CurQuestion.GetStudentAnswer Then .Checked = True
                End With
            Next
        End With
    End Sub

    ''' <summary>
    ''' True/false reuses the first two choice buttons with the fixed texts "True" and "False", so
    ''' those words are what SaveQuestion stores as the answer.
    ''' </summary>
    Private Sub LoadTrueAndFalse(ByVal CurQuestion As MultipleChoiceQuestion)
        With CurQuestion
            'general questiony stuff
            Me.tabTest.SelectedTab = Me.tabMC
            Me.lblMCQuestion.Text = .GetQuestion
            'setting up the boxes
            rdoChoice1.Show()
            rdoChoice2.Show()
            rdoChoice3.Hide()
            rdoChoice4.Hide()
            rdoChoice3.Checked = False
            rdoChoice4.Checked = False
            rdoChoice1.Text = "True"
            rdoChoice2.Text = "False"
            'answer set up
            Dim i As Integer
            For i = 1 To 2
                ' With no saved answer both buttons are cleared; otherwise only the button whose
                ' text matches is checked.
                If CurQuestion.GetStudentAnswer = "" Then
                    rdoChoice(i).Checked = False
                Else
                    rdoChoice(i).Checked = (rdoChoice(i).Text = CurQuestion.GetStudentAnswer)
                End If
            Next
        End With

    End Sub
    ''' <summary>
    ''' Fills the list with the correct answers of every question in the same set plus the set's
    ''' wrong answers, then sizes the columns and height to fit them.
    ''' </summary>
    Private Sub LoadChooseFromList(ByVal CurQuestion As ChooseFromListQuestion)
        Dim gr As System.Drawing.Graphics = Me.CreateGraphics
        tabTest.SelectedTab = tabChoose
        lblChooseQuestion.Text = CurQuestion.GetQuestion
        With CurQuestion
            ' Emptied first so entries from a previous set do not remain.
            lstChoose.Items.Clear()
            'get all the items in the list
            Dim NewItems() As DataRow = .GetParentSet.GetDatabaseRow().GetChildRows(ChooseFromList_Questions)
            Dim MaxColumnWidth As Integer
            Dim r As DataRow
            For Each r In NewItems
                Dim NewItem As String = r("CorrectAnswer").ToString
                ' Questions in a set can share an answer. Contains keeps each text only once,
                ' though its width is still measured.
                If Not lstChoose.Items.Contains(NewItem) Then lstChoose.Items.Add(NewItem)
                Dim CheckSize As SizeF = gr.MeasureString(NewItem, lstChoose.Font)
                If CheckSize.Width > MaxColumnWidth Then
                    MaxColumnWidth = CType(CheckSize.Width, Integer)
                End If
            Next
            ' The wrong answers are appended after the correct ones and follow the same duplicate
            ' and width rules.
            Dim IncorrectItems() As DataRow = .GetParentSet.GetDatabaseRow.GetChildRows(ChooseFromList_Incorrect)
            For Each r In IncorrectItems
                Dim NewItem As String = r("Incorrect").ToString
                If Not lstChoose.Items.Contains(NewItem) Then lstChoose.Items.Add(NewItem)
                Dim CheckSize As SizeF
                CheckSize = gr.MeasureString(NewItem, lstChoose.Font)
                If CheckSize.Width > MaxColumnWidth Then
                    MaxColumnWidth = CType(CheckSize.Width, Integer)
                End If
            Next
            gr.Dispose()
            With lstChoose
                ' Every column is 20 pixels wider than the widest entry.
                .ColumnWidth = MaxColumnWidth + 20
                'count how many columns there can be
                Dim MaxColumns As Integer
                ' A 600-pixel list with 150-pixel columns fits Floor(4) = 4 columns; ten items
                ' then need Ceiling(10 / 4) = 3 rows.
                MaxColumns = CType(Math.Floor(CDbl(.Width) / .ColumnWidth), Integer)

                'how many rows will there be?
                Dim NumRows As Integer = CType(Math.Ceiling(CDbl(.Items.Count) / MaxColumns), Integer)
                'set the CheckListBox size
                Select Case NumRows
                    ' Heights rise by 24 from 28, so height = 28 + 24 × (rows - 1); 3 rows give
                    ' 76. More than 12 rows leave the height as it was.
                    Case 1
                        .Height = 28
                    Case 2
                        .Height = 52
                    Case 3
                        .Height = 76
                    Case 4
                        .Height = 100
                    Case 5
                        .Height = 124
                    Case 6
                        .Height = 148
                    Case 7
                        .Height = 172
                    Case 8
                        .Height = 196
                    Case 9
                        .Height = 220
                    Case 10
                        .Height = 244
                    Case 11
                        .Height = 268
                    Case 12
                        .Height = 292
                End Select

                ' Reselects the saved answer, so returning to the question shows the earlier pick.
                .SelectedItem = CurQuestion.GetStudentAnswer()
            End With
        End With

    End Sub
    ''' <summary>
    ''' Builds one text box per list item. All boxes are as wide as the longest item's measured text
    ''' plus 20, capped at 676, and are stacked 38 pixels apart, so the 32-pixel boxes keep a
    ''' 6-pixel gap.
    ''' </summary>
    Private Sub LoadListItems(ByVal CurQuestion As ListQuestion)
        Dim i As Integer
        Dim gr As System.Drawing.Graphics = Me.CreateGraphics
        tabTest.SelectedTab = tabListItems
        lblListItemsQuestion.Text = CurQuestion.GetQuestion
        ' The boxes of the last list question are released, not only removed.
        Do While pnlListItems.Controls.Count > 0
            ' Disposing a control takes it out of its parent's collection, so Count falls and the
            ' loop ends.
            pnlListItems.Controls(0).Dispose()
        Loop
        pnlListItems.Controls.Clear()
        Dim ListItems As SortedList = CurQuestion.GetListItems
        '1. find the longest list item!
        Dim TextBoxSize As SizeF
        Dim MaxTextBoxWidth As Integer = 0
        ' Widths are measured in the fill-in box's font.
        For i = 0 To ListItems.Count - 1
            Dim ListItem As ListItem = CType(ListItems(i), ListItem)
            TextBoxSize = gr.MeasureString(ListItem.GetListItem(), txtFibAnswer.Font)
            If TextBoxSize.Width > MaxTextBoxWidth Then
                MaxTextBoxWidth = CType(TextBoxSize.Width, Integer)
            End If
        Next
        gr.Dispose()
        ' The widest item measured at 300 pixels gives boxes 320 wide.
        MaxTextBoxWidth = MaxTextBoxWidth + 20
        If MaxTextBoxWidth > 676 Then MaxTextBoxWidth = 676
        'create as many boxes as you need
        Dim TextBoxes(CurQuestion.NumListItems - 1) As TextBox
        ' SaveQuestion later walks these boxes in this same order, matching box i to the item
        ' under key i.
        For i = 0 To TextBoxes.GetUpperBound(0)
            TextBoxes(i) = New TextBox()
            With TextBoxes(i)
                .Size = New Size(MaxTextBoxWidth, 32)
                ' The third box (i = 2) sits at y = 76.
                .Location = New Point(0, i * 38)
                .AutoSize = False
                .ForeColor = clrAnswerText
                ' Each box shows the saved answer of the item stored under key i.
                .Text = CType(ListItems(i), ListItem).GetStudentAnswer
            End With
            Me.pnlListItems.Controls.Add(TextBoxes(i))
        Next
        TextBoxes(0).Focus()
    End Sub

    ''' <summary>
    ''' Lists the items in student-position order: for each position from 0 up, it scans every item
    ''' for the one at that position. Column one holds the item's ID as text, which the up and down
    ''' buttons parse to find the item again.
    ''' </summary>
    Private Sub LoadPutInOrder(ByVal CurQuestion As ListQuestion)
        tabTest.SelectedTab = tabPutInOrder
        lblPutInOrderQuestion.Text = CurQuestion.GetQuestion
        lvwPutInOrder.Items.Clear()
        Dim i As Integer
        Dim ListItems As SortedList = CurQuestion.GetListItems
        For i = 0 To ListItems.Count - 1
            'go through EACH answer
            Dim ListItem As PutInOrderItem
            For Each ListItem In ListItems.Values
                ' An item whose position is outside 0 to n - 1 never matches and is not listed.
                If ListItem.GetStudentPosition = i Then
                    Dim ID As Integer = ListItem.GetID
                    Dim NewItem As New ListViewItem(ID.ToString())
                    NewItem.SubItems.Add(ListItem.GetListItem)
                    lvwPutInOrder.Items.Add(NewItem)
                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Adds one row per item in key order, ticked where the student ticked it before. The item text
    ''' goes into the second column and the first stays empty; the row index stands for the key when
    ''' SaveQuestion reads the ticks back.
    ''' </summary>
    Private Sub LoadCheckOneOrMore(ByVal CurQuestion As ListQuestion)
        tabTest.SelectedTab = tabCheckOneOrMore
        lblCheckQuestion.Text = CurQuestion.GetQuestion
        lvwCheckItems.Items.Clear()
        Dim i As Integer
        Dim ListItems As SortedList = CurQuestion.GetListItems
        For i = 0 To ListItems.Count - 1
            Dim NewItem As New ListViewItem
            Dim CurListItem As CheckOneOrMoreItem = CType(ListItems(i), CheckOneOrMoreItem)
            NewItem.SubItems.Add(CurListItem.GetListItem)
            If CurListItem.IsStudentChecked Then NewItem.Checked = True
            lvwCheckItems.Items.Add(NewItem)
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the passage from its stored labels and boxes, each at its stored location and size,
    ''' in a newly made 20-point Garamond font.
    ''' </summary>
    Private Sub LoadScripture(ByVal CurQuestion As ScriptureQuestion)
        Dim i As Integer
        With CurQuestion
            tabTest.SelectedTab = tabScripture
            ' The labels and boxes of the last visit are released, with the fonts made for them.
            Do While pnlBlanks.Controls.Count > 0
                Dim OldFont As Font = pnlBlanks.Controls(0).Font
                pnlBlanks.Controls(0).Dispose()
                OldFont.Dispose()
            Loop
            pnlBlanks.Controls.Clear()
            'label loop
            For i = 0 To .GetNumLabels - 1
                Dim ScriptureLabel As ScriptureQuestion.ScriptureControl = .GetLabel(i)
                Dim ScriptureText As New System.Windows.Forms.Label
                ScriptureText.Text = ScriptureLabel.Text
                ScriptureText.Location = ScriptureLabel.Location
                ScriptureText.Size = ScriptureLabel.Size
                ScriptureText.TextAlign = ScriptureLabel.LabelAlignment
                ' Each label gets a font of its own, which the clearing loop above releases on the
                ' next visit.
                ScriptureText.Font = New System.Drawing.Font("Garamond", 20.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                ScriptureText.ForeColor = clrForeColor
                pnlBlanks.Controls.Add(ScriptureText)
            Next
            ' Boxes are added after the labels, so in the panel they follow every label.
            For i = 0 To .GetNumTextBoxes - 1
                Dim CurBox As ScriptureQuestion.ScriptureControl = .GetTextBox(i)
                Dim ScriptureTextBox As New System.Windows.Forms.TextBox
                ScriptureTextBox.Tag = CurBox.Text
                ScriptureTextBox.Location = CurBox.Location
                ScriptureTextBox.Size = CurBox.Size
                ScriptureTextBox.TextAlign = CurBox.TextAlignment
                ' TabIndex is the box number. SaveQuestion, the key handlers and
                ' SelectScriptureBox all use it to find the matching stored box.
                ScriptureTextBox.TabIndex = i
                ScriptureTextBox.AutoSize = False
                ScriptureTextBox.Font = New System.Drawing.Font("Garamond", 20.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
                ' Restores the saved answer for this blank.
                ScriptureTextBox.Text = CurBox.StudentAnswer
                ScriptureTextBox.ForeColor = clrAnswerText
                ' A box stored with a height of exactly 202 is made multiline.
                If CurBox.Size.Height = 202 Then ScriptureTextBox.Multiline = True
                ' In single-letter passages each box takes one character, and every key press
                ' moves on to the next box.
                If .IsSingleLetter Then ScriptureTextBox.MaxLength = 1
                pnlBlanks.Controls.Add(ScriptureTextBox)
                ' Brought to the front so a box stays above any label placed over the same spot.
                ScriptureTextBox.BringToFront()
                If .IsSingleLetter Then
                    AddHandler ScriptureTextBox.KeyPress, AddressOf ScriptureKeyPressSingle
                Else
                    ' A box whose expected text is one word gets the space-bar handler, so a space
                    ' jumps to the next box. Boxes expecting several words keep spaces as typed
                    ' text.
                    If CurBox.Text.IndexOf(" "c) = -1 Then ' There is only one word in the string
                        AddHandler ScriptureTextBox.KeyPress, AddressOf ScriptureKeyPressMultiple
                    End If
                End If
                ' Entering a box selects its text so typing replaces it.
                AddHandler ScriptureTextBox.Enter, AddressOf ScriptureEnter
            Next
            ' Starts the student in box 0.
            SelectScriptureBox(0)
        End With
    End Sub
#End Region

#Region "QuestionandAnswerButtons"
    'next question

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click, lstChoose.DoubleClick
        ' Saves the question being left before moving on. Double-clicking a choose-from-list entry
        ' also runs this, so that entry is saved and the test advances.
        SaveQuestion(CType(Questions(CurQuestionNumber), TestQuestion))
        'if you are at the end, restart
        If CurQuestionNumber = Questions.Count Then
            ' From the last question it wraps to 1: with 8 questions, Next on question 8 shows
            ' question 1.
            CurQuestionNumber = 1
        Else
            CurQuestionNumber = CurQuestionNumber + 1
        End If
        LoadQuestion(CType(Questions(CurQuestionNumber), TestQuestion))
        ' Runs after the load, so the default entry follows the new current number.
        ChangeMenuItemChecked()
    End Sub

    ''' <summary>
    ''' Mirror of Next: from question 1 it wraps to Questions.Count.
    ''' </summary>
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        SaveQuestion(CType(Questions(CurQuestionNumber), TestQuestion))
        If CurQuestionNumber = 1 Then
            CurQuestionNumber = Questions.Count
        Else
            CurQuestionNumber = CurQuestionNumber - 1
        End If
        LoadQuestion(CType(Questions(CurQuestionNumber), TestQuestion))
        ChangeMenuItemChecked()
    End Sub

    ''' <summary>
    ''' Wheel up (positive Delta) goes back and wheel down goes forward. Both go through the
    ''' buttons, so the save-then-load steps stay the same.
    ''' </summary>
    Private Sub RollWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseWheel, lvwPutInOrder.MouseWheel, txtFibAnswer.MouseWheel, lstChoose.MouseWheel, lvwCheckItems.MouseWheel
        If e.Delta > 0 Then
            Me.btnPrevious.PerformClick()
        Else
            Me.btnNext.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' PerformClick reuses the button handlers. Handled is set only for the two paging keys, so
    ''' other keys go on as usual.
    ''' </summary>
    Private Sub PageUp_and_PageDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.PageUp
                e.Handled = True
                Me.btnPrevious.PerformClick()
            Case Keys.PageDown
                e.Handled = True
                Me.btnNext.PerformClick()
            Case Else
                e.Handled = False
        End Select
    End Sub
    Private Sub stbTakeTest_PanelClick(ByVal sender As Object, ByVal e As System.Windows.Forms.StatusBarPanelClickEventArgs) Handles stbTakeTest.PanelClick
        ' Only the question-number panel opens the menu. It is placed at the status bar's bottom
        ' edge, 150 pixels in from the form's width.
        If e.StatusBarPanel Is Me.pnlQuestionNumber Then
            mnuQuestions.Show(stbTakeTest, New Point(Me.Width - 150, stbTakeTest.Height))
        End If

    End Sub

    ''' <summary>
    ''' Saves before CurQuestionNumber is reassigned, since the save must go to the question being
    ''' left.
    ''' </summary>
    Private Sub mnuQuestion_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'everytime you go to a question you have to save it!
        SaveQuestion(CType(Questions(CurQuestionNumber), TestQuestion))
        'load the new question
        CurQuestionNumber = CType(DirectCast(sender, TaggedMenuItem).Tag, Integer)
        ' The new number comes from the clicked entry's tag, set in LoadContextMenu.
        LoadQuestion(CType(Questions(CurQuestionNumber), TestQuestion))
        ChangeMenuItemChecked()
    End Sub

    'used to grade the test
    Private Sub btnGrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrade.Click
        ' Saves the question on screen first, so an answer typed but not yet saved counts toward
        ' the remaining total.
        SaveQuestion(CType(Questions(CurQuestionNumber), TestQuestion))
        ' The count comes from ChangeMenuItemChecked, which also refreshes the menu ticks, so the
        ' menu then shows which questions are left.
        Dim RemainingQuestions As Integer = NumQuestionsRemaining()
        Select Case RemainingQuestions
            Case 0
                If MessageBox.Show("Are you sure you want to submit this test for grading?", "TestMaster", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    'make the completed test record
                    Dim NewCompletedTestRow As DataRow = tblCompletedTests.NewRow
                    ' The single-argument SetParentRow links the row through the relation between
                    ' the two tables.
                    NewCompletedTestRow.SetParentRow(CurStudentRow)
                    NewCompletedTestRow("TestName") = CurTestName
                    ' Today holds the date with no time part.
                    NewCompletedTestRow("DateCompleted") = Today
                    NewCompletedTestRow("ShowToStudent") = False
                    NewCompletedTestRow("New") = True
                    tblCompletedTests.Rows.Add(NewCompletedTestRow)
                    'parse through each question
                    For Each Q As TestQuestion In Questions.Values
                        With Q
                            'create the new question row
                            Dim NewAnswerRow As DataRow = tblAnswers.NewRow
                            ' The answer row is added before scoring. Its question, answer and
                            ' points columns are filled after the Select, once scripture scoring
                            ' has rewritten them.
                            NewAnswerRow.SetParentRow(NewCompletedTestRow, CompletedTests_Answers)
                            NewAnswerRow("QuestionNumber") = .GetQuestionNumber
                            NewAnswerRow("QuestionType") = .GetQuestionType
                            NewAnswerRow("CorrectAnswer") = .GetCorrectAnswer
                            NewAnswerRow("PointsAvailable") = .GetPointsAvailable
                            tblAnswers.Rows.Add(NewAnswerRow)
                            Dim CorrectCount As Integer 'counts the number of questions correct
                            'determine how to compare it
                            Select Case .GetQuestionType
                                ' These types score all or nothing: full points when the stored
                                ' answer equals the correct answer as a string, else 0. Essays are
                                ' scored the same way.
                                Case TestQuestion.TestQuestionType.FillInTheBlank, TestQuestion.TestQuestionType.ChooseFromList, TestQuestion.TestQuestionType.MultipleChoice, TestQuestion.TestQuestionType.TrueAndFalse, TestQuestion.TestQuestionType.Essay
                                    'just add together
                                    If .GetCorrectAnswer() = .GetStudentAnswer Then
                                        'correct
                                        .SetPointsAwarded(.GetPointsAvailable)
                                    Else
                                        'incorrect
                                        .SetPointsAwarded(0)
                                    End If
                                Case TestQuestion.TestQuestionType.ListItems
                                    CorrectCount = 0
                                    Dim LI As ListItem
                                    For Each LI In CType(Q, ListQuestion).GetListItems.Values
                                        Dim NewListItemRow As DataRow = tblAnswerListItems.NewRow
                                        NewListItemRow.SetParentRow(NewAnswerRow)
                                        NewListItemRow("ListItem") = LI.GetListItem
                                        NewListItemRow("StudentAnswer") = LI.GetStudentAnswer
                                        NewListItemRow("ListItemPosition") = LI.GetListPosition()
                                        ' An item counts when the typed text equals the item text
                                        ' exactly.
                                        If LI.GetStudentAnswer = LI.GetListItem Then CorrectCount = CorrectCount + 1
                                        ' Rewritten on every pass, so after the last item it holds
                                        ' the full share. "/" yields a Double: 3 of 4 correct on a
                                        ' 10-point question gives 3 / 4 * 10 = 7.5.
                                        Q.SetPointsAwarded(CorrectCount / CType(Q, ListQuestion).GetListItems.Count * Q.GetPointsAvailable)
                                        tblAnswerListItems.Rows.Add(NewListItemRow)
                                    Next
                                Case TestQuestion.TestQuestionType.PutInOrder
                                    CorrectCount = 0
                                    Dim LI As PutInOrderItem
                                    For Each LI In CType(Q, ListQuestion).GetListItems.Values
                                        Dim NewListItemRow As DataRow = tblAnswerListItems.NewRow
                                        NewListItemRow.SetParentRow(NewAnswerRow)
                                        NewListItemRow("ListItem") = LI.GetListItem
                                        NewListItemRow("ListItemPosition") = LI.GetListPosition
                                        NewListItemRow("StudentPosition") = LI.GetStudentPosition()
                                        ' An item counts when its student position equals its true
                                        ' list position, so a list put back in the right order
                                        ' scores full points.
                                        If LI.GetListPosition = LI.GetStudentPosition Then CorrectCount = CorrectCount + 1
                                        Q.SetPointsAwarded(CorrectCount / CType(Q, ListQuestion).GetListItems.Count * Q.GetPointsAvailable)
                                        tblAnswerListItems.Rows.Add(NewListItemRow)
                                    Next
                                Case TestQuestion.TestQuestionType.CheckOneOrMore
                                    Dim LI As CheckOneOrMoreItem
                                    CorrectCount = 0
                                    For Each LI In CType(Q, ListQuestion).GetListItems.Values
                                        Dim NewListItemRow As DataRow = tblAnswerListItems.NewRow
                                        NewListItemRow.SetParentRow(NewAnswerRow)
                                        NewListItemRow("ListItem") = LI.GetListItem
                                        NewListItemRow("ListItemPosition") = LI.GetListPosition
                                        NewListItemRow("CorrectChecked") = LI.IsCorrectChecked
                                        NewListItemRow("StudentChecked") = LI.IsStudentChecked
                                        ' Counts items the student got right either way: ticked
                                        ' when they should be, or left clear when they should be.
                                        ' 3 of 5 matching on a 10-point question gives 6.
                                        If LI.IsCorrectChecked = LI.IsStudentChecked Then CorrectCount = CorrectCount + 1
                                        Q.SetPointsAwarded(CorrectCount / CType(Q, ListQuestion).GetListItems.Count * Q.GetPointsAvailable)
                                        tblAnswerListItems.Rows.Add(NewListItemRow)
                                    Next
                                ' All or nothing: every box must match its expected text. The
                                ' boxes are joined into one stored string, where an empty box adds
                                ' a space and a filled box is preceded by "*" once anything is
                                ' already there. Boxes "In", "" and "the" give "In", then "In ",
                                ' then "In *the".
                                Case TestQuestion.TestQuestionType.Scripture
                                    'for each one
                                    Dim CorrectAnswer As Boolean = True
                                    Dim i As Integer
                                    Dim StudentAnswer As String = ""
                                    For i = 0 To CType(Q, ScriptureQuestion).GetNumTextBoxes - 1
                                        Dim CurBox As ScriptureQuestion.ScriptureControl = CType(Q, ScriptureQuestion).GetTextBox(i)
                                        If CurBox.StudentAnswer = "" Then
                                            StudentAnswer = StudentAnswer & " "
                                        Else
                                            If StudentAnswer <> "" Then StudentAnswer = StudentAnswer & "*"
                                            StudentAnswer = StudentAnswer & CurBox.StudentAnswer
                                        End If
                                        ' One mismatched box is enough to lose the whole passage's
                                        ' points.
                                        If CurBox.StudentAnswer <> CurBox.Text Then CorrectAnswer = False
                                    Next
                                    ' The stored question text becomes the passage's pace number.
                                    Q.SetQuestion(CType(Q, ScriptureQuestion).GetPaceNumber.ToString)
                                    Q.SetStudentAnswer(StudentAnswer)
                                    If CorrectAnswer Then
                                        Q.SetPointsAwarded(Q.GetPointsAvailable)
                                    Else
                                        Q.SetPointsAwarded(0)
                                    End If
                            End Select
                            NewAnswerRow("Question") = .GetQuestion
                            NewAnswerRow("StudentAnswer") = .GetStudentAnswer
                            NewAnswerRow("PointsAwarded") = .GetPointsAwarded()
                        End With
                    Next
                    'enter the percent score
                    NewCompletedTestRow("TestScore") = CalculateTestScore(NewCompletedTestRow)
                    ' CalculateTestScore has run on the finished rows just above. AskOnClose is
                    ' turned off so the Closing handler skips its prompt and the Yes result
                    ' reaches the caller.
                    Me.AskOnClose = False
                    Me.DialogResult = DialogResult.Yes
                    Me.Close()
                End If
            ' Nothing is written while any question is still unanswered; the message tells the
            ' student how many remain.
            Case 1
                MessageBox.Show("There is still one question that needs to be answered.", "TestMaster", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Case Else
                MessageBox.Show("There are still " & RemainingQuestions.ToString & " questions that need to be answered.", "TestMaster", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select
    End Sub

#End Region

#Region "Scripture KeyPressEvents"

    ''' <summary>
    ''' Fires on every key press in a single-letter box, whatever the key, and moves focus to the
    ''' next box, wrapping from the last box back to box 0.
    ''' </summary>
    Private Sub ScriptureKeyPressSingle(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) 'handles one letter per box
        Dim tbActive As TextBox = CType(sender, TextBox)
        ' The passage is the last question, numbered Questions.Count.
        Dim CurQuestion As ScriptureQuestion = CType(Questions(Questions.Count), ScriptureQuestion)
        If tbActive.TabIndex = CurQuestion.GetNumTextBoxes - 1 Then
            SelectScriptureBox(0)
        Else
            SelectScriptureBox(tbActive.TabIndex + 1)
        End If
    End Sub
    Private Sub ScriptureKeyPressMultiple(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) 'handles spacebar.. moves to the next one
        Dim tbActive As TextBox = CType(sender, TextBox)
        Dim CurQuestion As ScriptureQuestion = CType(Questions(Questions.Count), ScriptureQuestion)
        ' Only the space bar is acted on. Handled stops the space from being typed, and focus
        ' moves on with the same wrap-around as the single-letter handler.
        If e.KeyChar = " " Then
            e.Handled = True
            If tbActive.TabIndex = CurQuestion.GetNumTextBoxes - 1 Then
                SelectScriptureBox(0)
            Else
                SelectScriptureBox(tbActive.TabIndex + 1)
            End If
        End If
    End Sub
    Private Sub ScriptureEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, TextBox).SelectAll()
    End Sub
    ''' <summary>
    ''' Focuses the text box whose TabIndex equals index. Labels are skipped, and an index with no
    ''' box focuses nothing.
    ''' </summary>
    Private Sub SelectScriptureBox(ByVal index As Integer)
        Dim C As Control
        For Each C In pnlBlanks.Controls
            If C.GetType Is GetType(TextBox) Then
                If C.TabIndex = index Then
                    C.Focus() : Exit For
                End If
            End If
        Next
    End Sub

#End Region

    'sets progess bar value
    Private Sub SetProgress()
        ' Percent of questions answered, rounded to an integer: 3 of 8 gives 37.5, which CType
        ' rounds to the even 38.
        Dim NumAnsweredQuestions As Integer
        Dim TotalNumQuestions As Integer = Questions.Count
        Dim CurQuestion As TestQuestion
        For Each CurQuestion In Questions.Values
            If CurQuestion.IsAnswered Then NumAnsweredQuestions = NumAnsweredQuestions + 1
        Next
        pbarProgress.ProgressValue = CType(NumAnsweredQuestions / TotalNumQuestions * 100, Integer)
    End Sub

    ''' <summary>
    ''' Colours a checked choice with the selected colour and the rest with the normal colour. It
    ''' fires both for the button being checked and for the one being cleared.
    ''' </summary>
    Private Sub rdoChoice_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoChoice1.CheckedChanged, rdoChoice2.CheckedChanged, rdoChoice3.CheckedChanged, rdoChoice4.CheckedChanged
        With CType(sender, RadioButton)
            If .Checked Then
                .ForeColor = clrSelected
            Else
                .ForeColor = clrForeColor
            End If
        End With
    End Sub
    ''' <summary>
    ''' Swaps the selected item with the row above it. The rows hold IDs, so the loop finds both
    ''' items by ID and exchanges their student positions; the question is then reloaded and the
    ''' moved item reselected one row up. Moving the row at index 2 gives it position 1 and the
    ''' former row 1 position 2.
    ''' </summary>
    Private Sub btnListItemUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListItemUp.Click
        If lvwPutInOrder.SelectedItems.Count = 0 Then Exit Sub
        With lvwPutInOrder.SelectedItems(0)
            If Not .Index = 0 Then
                Dim itmListItems As ListViewItem
                itmListItems = lvwPutInOrder.Items(.Index - 1)
                ' Kept because LoadQuestion clears and rebuilds the rows, so the moved item must
                ' be found again by index afterwards.
                Dim OldPosition As Integer = .Index
                'get the selected Items
                Dim CurQuestion As ListQuestion = CType(Questions(CurQuestionNumber), ListQuestion)
                Dim CurrentItem As PutInOrderItem
                Dim SwitchItem As PutInOrderItem
                Dim CheckItem As PutInOrderItem
                Dim i As Integer
                For i = 0 To CurQuestion.GetListItems.Count - 1
                    CheckItem = CType(CurQuestion.GetListItems(i), PutInOrderItem)
                    ' The first column's text is the item ID written by LoadPutInOrder.
                    If CheckItem.GetID = CType(.Text, Integer) Then
                        'change the position of this object
                        CurrentItem = CheckItem
                    ElseIf CheckItem.GetID = CType(itmListItems.Text, Integer) Then
                        SwitchItem = CheckItem
                    End If
                Next
                'change position 1
                CurrentItem.SetStudentPosition(itmListItems.Index)
                'change position 2
                SwitchItem.SetStudentPosition(.Index)
                'reload
                LoadQuestion(CurQuestion)
                'force the question as answered
                CurQuestion.SetQuestionAnswered(True)
                'change the selected item
                Dim NewSelectedItem As ListViewItem = lvwPutInOrder.Items(OldPosition - 1)
                NewSelectedItem.Selected = True
                NewSelectedItem.EnsureVisible()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Mirror of the up button: the last row cannot move down, and the moved item is reselected one
    ''' row lower.
    ''' </summary>
    Private Sub btnListItemDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListItemDown.Click
        If lvwPutInOrder.SelectedItems.Count = 0 Then Exit Sub
        With lvwPutInOrder.SelectedItems(0)
            ' The last row has nowhere to go, so the click does nothing.
            If Not .Index = lvwPutInOrder.Items.Count - 1 Then
                Dim itmListItems As ListViewItem
                itmListItems = lvwPutInOrder.Items(.Index + 1)
                Dim OldPosition As Integer = .Index
                'get the selected Items
                Dim CurQuestion As ListQuestion = CType(Questions(CurQuestionNumber), ListQuestion)
                Dim CurrentItem As PutInOrderItem
                Dim SwitchItem As PutInOrderItem
                Dim CheckItem As PutInOrderItem
                Dim i As Integer
                For i = 0 To CurQuestion.GetListItems.Count - 1
                    CheckItem = CType(CurQuestion.GetListItems(i), PutInOrderItem)
                    If CheckItem.GetID = CType(.Text, Integer) Then
                        'change the position of this object
                        CurrentItem = CheckItem
                    ElseIf CheckItem.GetID = CType(itmListItems.Text, Integer) Then
                        SwitchItem = CheckItem
                    End If
                Next
                'change position 1
                CurrentItem.SetStudentPosition(itmListItems.Index)
                'change position 2
                SwitchItem.SetStudentPosition(.Index)
                'reload
                LoadQuestion(CType(Questions(CurQuestionNumber), TestQuestion))
                'force the question as answered
                CurQuestion.SetQuestionAnswered(True)
                'change the selected item
                Dim NewSelectedItem As ListViewItem = lvwPutInOrder.Items(OldPosition + 1)
                NewSelectedItem.Selected = True
                NewSelectedItem.EnsureVisible()
            End If
        End With

    End Sub

#Region "Current Status"
    'how may questions are left to answer?
    Private Function NumQuestionsRemaining() As Integer
        'finds out which ones are complete
        Return Questions.Count - ChangeMenuItemChecked()

    End Function


#End Region

End Class
