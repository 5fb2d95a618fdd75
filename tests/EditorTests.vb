Imports System.Runtime.ExceptionServices
Imports QuizQuestion.TestQuestion
Imports TestMasterAdmin

''' <summary>
''' The question bank editor as the teacher reaches it: File > Create/Edit Tests in the Admin's
''' frmMain opens frmQuestionSetup, whose Edit Questions opens frmCreateQuestions. Each test drives
''' the open dialogs through their own handlers, closes them, and reads what the Admin saved to
''' Database.tmd.
''' </summary>
Public Class EditorTests

#Region " Helpers "

    ''' <summary>
    ''' A fresh data folder holding two categories (Math, Science), Math's subcategories Algebra and
    ''' Geometry, Algebra's units Unit 1 (tests A, B, C, TestIDs 1-3) and Unit 2 (test D).
    ''' </summary>
    Private Shared Sub Seed()
        ' The hard-coded parent IDs below (1 for Math, Algebra and Unit 1, and 2 for Unit 2)
        ' assume the fresh tables number their rows from 1 in insert order.
        NewDataFolder()
        For Each sql As String In {"INSERT INTO Categories (CategoryName) VALUES ('Math'), ('Science')",
            "INSERT INTO Subcategories (CategoryID, SubcategoryName) VALUES (1, 'Algebra'), (1, 'Geometry')",
            "INSERT INTO Units (SubcategoryID, UnitName) VALUES (1, 'Unit 1'), (1, 'Unit 2')",
            "INSERT INTO Tests (Scripture, TestName, TestPosition, UnitID) VALUES (0, 'Test A', 0, 1), (0, 'Test B', 1, 1), (0, 'Test C', 2, 1), (0, 'Test D', 0, 2)"}
            ' Parents are inserted before children so each child row can name its parent's ID.
            ' TestPosition counts from 0 within each unit, so Unit 1 holds 0..2 and Unit 2 holds
            ' 0.
            Query("Database.tmd", sql)
        Next
    End Sub

    ''' <summary>Adds a fill-in-the-blank question (or another type of that table) to Test A.</summary>
    Private Shared Sub Fib(ByVal number As Integer, ByVal text As String, Optional ByVal answer As String = "", Optional ByVal type As TestQuestionType = TestQuestionType.FillInTheBlank)
        ' The ? parameters bind in column order: answer, text, number, then the type as its
        ' integer. Points is fixed at 1 and TestID at 1 (Test A). Essay questions share this
        ' table, as EssayAnswerTakesSeveralLines shows.
        Query("Database.tmd", "INSERT INTO FillInTheBlank (CorrectAnswer, Points, Question, QuestionNumber, QuestionType, TestID) VALUES (?, 1, ?, ?, ?, 1)", answer, text, number, CInt(type))
    End Sub

    ''' <summary>Adds a list question of the given type to Test A with its items at positions 0..n-1.</summary>
    Private Shared Sub List(ByVal number As Integer, ByVal type As TestQuestionType, ParamArray items() As String)
        ' Every list question gets the text "List" and 1 point, which is why Listed later shows
        ' entries like "2:List".
        Query("Database.tmd", "INSERT INTO Lists (Points, Question, QuestionNumber, QuestionType, TestID) VALUES (1, 'List', ?, ?, 1)", number, CInt(type))
        For i As Integer = 0 To items.Length - 1
            ' MAX(QuestionID) ties each item to the Lists row inserted just above. Every item
            ' starts unchecked (0).
            Query("Database.tmd", "INSERT INTO ListItems (Checked, ListItem, ListItemPosition, QuestionID) VALUES (0, ?, ?, (SELECT MAX(QuestionID) FROM Lists))", items(i), i)
        Next
    End Sub

    ''' <summary>Runs one SQL query on Database.tmd and gives its first value as text.</summary>
    Private Shared Function Db(ByVal sql As String, ParamArray values() As Object) As String
        ' Assertions compare text, so counts come back as strings such as "0". Convert.ToString
        ' turns a null result, for example group_concat over no rows, into an empty string.
        Return Convert.ToString(Query("Database.tmd", sql, values))
    End Function

    ''' <summary>
    ''' Queues drive for the next modal form of type T, then runs open, which shows it. The form is
    ''' closed after drive; a failure inside drive is thrown again here.
    ''' </summary>
    Private Shared Sub Modal(Of T As Form)(ByVal open As Action, ByVal drive As Action(Of T))
        ' The lambda stores its failure in this local, so the failure is rethrown only after open
        ' has returned and the modal form is gone.
        Dim failure As Exception = Nothing
        Answer(GetType(T).Name, Sub(f)
                                    Try
                                        drive(CType(f, T))
                                        ' Close lets the form end its modal run along its normal
                                        ' closing path. The saved checks read the database only
                                        ' after this.
                                        f.Close()
                                    Catch ex As Exception
                                        failure = ex
                                        ' On a failure the form is disposed, so open still returns
                                        ' and the failure can be rethrown below.
                                        f.Dispose()
                                    End Try
                                End Sub)
        open()
        ' ExceptionDispatchInfo keeps the original stack trace, so an assertion that fails inside
        ' drive reports its own line rather than this one.
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Starts the Admin with its password, runs File > Create/Edit Tests with drive on the open
    ''' frmQuestionSetup, then saved (after the editor's UpdateDatabase), then quits.
    ''' </summary>
    Private Shared Sub Edit(ByVal drive As Action(Of frmQuestionSetup), Optional ByVal saved As Action = Nothing)
        ' Answered is called once here with its result ignored, before any answer is queued, and
        ' again at the end under Assert.True.
        Answered()
        ' The password answer is queued before frmMain is created, so it is already waiting when
        ' the Admin asks for the password.
        Answer("frmEnterPassword", "txtPassword", "password", "btnOK")
        Dim main As New frmMain
        main.Show()
        Try
            ' The menu handler is invoked by name. It shows frmQuestionSetup modally, and Modal
            ' drives it and then closes it.
            Modal(Of frmQuestionSetup)(Sub() Click(main, "mnuCreateEditTests_Click"), drive)
            ' The main window must still be showing after the setup dialog has closed.
            Assert.True(main.Visible)
            ' saved runs only after frmQuestionSetup (and any editor opened from it) has closed,
            ' so its queries see what closing wrote.
            If saved IsNot Nothing Then saved()
        Finally
            ' This runs in Finally so the Admin is shut down even when drive or saved fails. The
            ' exit prompt that closing raises is answered with No.
            Answer("frmExitMenu", DialogResult.No)
            main.Close()
        End Try
        ' This is checked after main has closed, so it also covers the exit-prompt answer queued
        ' in the Finally block.
        Assert.True(Answered())
    End Sub

    ''' <summary>Opens the question editor on the selected test (Test A unless drive chose another).</summary>
    Private Shared Sub Questions(ByVal setup As frmQuestionSetup, ByVal drive As Action(Of frmCreateQuestions))
        ' This nests a second Modal inside the setup dialog's drive, so the editor runs while
        ' frmQuestionSetup is still open and closes before it.
        Modal(Of frmCreateQuestions)(Sub() Click(setup, "btnEditQuestions_Click"), drive)
    End Sub

    Private Shared Sub EditQuestions(ByVal drive As Action(Of frmCreateQuestions), Optional ByVal saved As Action = Nothing)
        ' The editor is opened from within the setup dialog's drive, so both dialogs close in
        ' order before saved runs.
        Edit(Sub(s) Questions(s, drive), saved)
    End Sub

    ''' <summary>Answers the next name prompt (frmTestName) with text and OK, then clicks handler.</summary>
    Private Shared Sub Named(ByVal form As Form, ByVal handler As String, ByVal text As String)
        ' The answer must be queued before the click, because the handler shows frmTestName
        ' modally and only returns after OK.
        Answer("frmTestName", "txtName", text, "btnOK")
        Click(form, handler)
    End Sub

    ''' <summary>Answers the next message box with Yes, then clicks handler.</summary>
    Private Shared Sub Confirmed(ByVal form As Form, ByVal handler As String)
        ' Delete and clear handlers ask for confirmation. Yes lets the action go ahead.
        Answer("MessageBoxForm", DialogResult.Yes)
        Click(form, handler)
    End Sub

    Private Shared Function Items(ByVal list As ListBox) As String
        ' Each item's ToString is joined with commas. None of the names used in these tests
        ' contains a comma.
        Return String.Join(",", list.Items.Cast(Of Object).Select(Function(o) o.ToString))
    End Function

    ''' <summary>The question list as "number:text" pairs.</summary>
    Private Shared Function Listed(ByVal q As frmCreateQuestions) As String
        ' SubItems(1) is the question text column, so a question with no text shows as "2:".
        Return String.Join(",", q.lvwQuestions.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & ":" & i.SubItems(1).Text))
    End Function

    Private Shared Sub Pick(ByVal q As frmCreateQuestions, ByVal index As Integer)
        ' Selecting an item makes the editor show that question, which the tests then read through
        ' txtQuestion and the answer tabs.
        q.lvwQuestions.Items(index).Selected = True
    End Sub

#End Region

#Region " Categories, subcategories, units, tests "

    <Fact>
    Public Sub CategoryIsAddedRenamedAndDeletedWithAllItHolds()
        ' Q1 sits in Test A under Math, so deleting Math must also remove the question along with
        ' its subcategories, units and tests.
        Seed()
        Fib(1, "Q1")
        Edit(Sub(s)
                 Named(s, "btnNewCategory_Click", "History")
                 ' A new category is selected as soon as it is created, so the rename below
                 ' applies to it.
                 Assert.Equal("History", s.cboCategories.Text)
                 Named(s, "btnRenameCategory_Click", "Zoology")
                 ' The combo keeps its items sorted by name, so Zoology lands after Science.
                 Assert.Equal("Math,Science,Zoology", String.Join(",", s.cboCategories.Items.Cast(Of String)))
                 Assert.Equal("Zoology", s.cboCategories.Text)
                 s.cboCategories.SelectedIndex = 0
                 Confirmed(s, "btnDeleteCategory_Click")
                 ' After Math (index 0) is deleted, the selection moves to the next category,
                 ' Science.
                 Assert.Equal("Science", s.cboCategories.Text)
             End Sub,
             Sub()
                 Assert.Equal("Science,Zoology", Db("SELECT group_concat(CategoryName) FROM (SELECT CategoryName FROM Categories ORDER BY 1)"))
                 ' The four counts are summed, so the result is "0" only if every table is empty.
                 ' Science held nothing in the seed.
                 Assert.Equal("0", Db("SELECT (SELECT COUNT(*) FROM Subcategories) + (SELECT COUNT(*) FROM Units) + (SELECT COUNT(*) FROM Tests) + (SELECT COUNT(*) FROM FillInTheBlank)"))
             End Sub)
    End Sub

    <Fact>
    Public Sub SubcategoryIsAddedRenamedAndDeletedWithAllItHolds()
        Seed()
        Fib(1, "Q1")
        Edit(Sub(s)
                 Named(s, "btnNewSubcategory_Click", "Calculus")
                 ' A new subcategory is created under the selected category, Math, and is selected
                 ' at once.
                 Assert.Equal("Calculus", s.lstSubcategories.Text)
                 Named(s, "btnRenameSubcategory_Click", "Trig")
                 Assert.Equal("Algebra,Geometry,Trig", Items(s.lstSubcategories))
                 Assert.Equal("Trig", s.lstSubcategories.Text)
                 s.lstSubcategories.SelectedIndex = 0
                 Confirmed(s, "btnDeleteSubcategory_Click")
                 Assert.Equal("Geometry", s.lstSubcategories.Text)
             End Sub,
             Sub()
                 ' ORDER BY 1 sorts by SubcategoryID, so Geometry (2) comes before Trig (3).
                 ' CategoryID 1 on both shows the new one was attached to Math.
                 Assert.Equal("Geometry:1,Trig:1", Db("SELECT group_concat(SubcategoryName || ':' || CategoryID) FROM (SELECT * FROM Subcategories ORDER BY 1)"))
                 ' All seeded units, tests and Q1 hang under Algebra, so deleting Algebra must
                 ' leave all three tables empty.
                 Assert.Equal("0", Db("SELECT (SELECT COUNT(*) FROM Units) + (SELECT COUNT(*) FROM Tests) + (SELECT COUNT(*) FROM FillInTheBlank)"))
             End Sub)
    End Sub

    <Fact>
    Public Sub UnitIsAddedRenamedAndDeletedWithAllItHolds()
        Seed()
        Fib(1, "Q1")
        Edit(Sub(s)
                 Named(s, "btnNewUnit_Click", "Unit 3")
                 Assert.Equal("Unit 3", s.lstUnits.Text)
                 Named(s, "btnRenameUnit_Click", "Unit 0")
                 ' The unit list is sorted by name, so the renamed Unit 0 moves ahead of Unit 1.
                 Assert.Equal("Unit 0,Unit 1,Unit 2", Items(s.lstUnits))
                 Assert.Equal("Unit 0", s.lstUnits.Text)
                 ' Index 1 is Unit 1, which holds Tests A–C and Q1. After the delete the selection
                 ' moves to Unit 2, whose only test is Test D.
                 s.lstUnits.SelectedIndex = 1
                 Confirmed(s, "btnDeleteUnit_Click")
                 Assert.Equal("Unit 2", s.lstUnits.Text)
                 Assert.Equal("Test D", Items(s.lstTests))
             End Sub,
             Sub()
                 ' Both remaining units still belong to Algebra (SubcategoryID 1).
                 Assert.Equal("Unit 0:1,Unit 2:1", Db("SELECT group_concat(UnitName || ':' || SubcategoryID) FROM (SELECT * FROM Units ORDER BY UnitName)"))
                 Assert.Equal("Test D", Db("SELECT group_concat(TestName) FROM Tests"))
                 Assert.Equal("0", Db("SELECT COUNT(*) FROM FillInTheBlank"))
             End Sub)
    End Sub

    <Fact>
    Public Sub TestIsAddedLastRenamedAndDeletedWithItsQuestions()
        Seed()
        Fib(1, "Q1")
        Edit(Sub(s)
                 Named(s, "btnNewTest_Click", "Test E")
                 ' New tests are appended after the existing ones in position order rather than
                 ' sorted by name, and are selected at index 3.
                 Assert.Equal("Test A,Test B,Test C,Test E", Items(s.lstTests))
                 Assert.Equal(3, s.lstTests.SelectedIndex)
                 Named(s, "btnRenameTest_Click", "Test F")
                 Assert.Equal("Test F", s.lstTests.Text)
                 s.lstTests.SelectedIndex = 0
                 Confirmed(s, "btnDeleteTest_Click")
                 ' Deleting Test A removes its question Q1, and the selection moves to the next
                 ' test, Test B.
                 Assert.Equal("Test B,Test C,Test F", Items(s.lstTests))
                 Assert.Equal("Test B", s.lstTests.Text)
             End Sub,
             Sub()
                 ' Positions are renumbered without a gap: B 0, C 1, F 2.
                 Assert.Equal("Test B,Test C,Test F", Db("SELECT group_concat(TestName) FROM (SELECT * FROM Tests WHERE UnitID = 1 ORDER BY TestPosition)"))
                 Assert.Equal("0", Db("SELECT COUNT(*) FROM FillInTheBlank"))
             End Sub)
    End Sub

    <Fact>
    Public Sub PreviousAndNextCategoryStepAndWrapAround()
        Seed()
        Edit(Sub(s)
                 ' Science has no subcategories, so the list empties. Next from the last category
                 ' wraps to Math, and Previous from Math wraps to Science.
                 s.btnNextCategory.PerformClick()
                 Assert.Equal("Science", s.cboCategories.Text)
                 Assert.Equal(0, s.lstSubcategories.Items.Count)
                 s.btnNextCategory.PerformClick()
                 Assert.Equal("Math", s.cboCategories.Text)
                 Assert.Equal("Algebra,Geometry", Items(s.lstSubcategories))
                 s.btnPreviousCategory.PerformClick()
                 Assert.Equal("Science", s.cboCategories.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub TestMovesUpAndDownInItsUnit()
        Seed()
        Edit(Sub(s)
                 ' Test B at index 1 moves up to index 0, and the selection follows it.
                 s.lstTests.SelectedIndex = 1
                 s.btnTestUp.PerformClick()
                 Assert.Equal("Test B,Test A,Test C", Items(s.lstTests))
                 Assert.Equal(0, s.lstTests.SelectedIndex)
                 s.btnTestDown.PerformClick()
                 ' Two Downs carry Test B from index 0 to index 2, past Test A and Test C.
                 s.btnTestDown.PerformClick()
                 Assert.Equal("Test A,Test C,Test B", Items(s.lstTests))
                 Assert.Equal(2, s.lstTests.SelectedIndex)
                 ' A subcategory without units shows no tests, and Down then moves none.
                 s.lstSubcategories.SelectedIndex = 1
                 ' Only the saved order A 0, C 1, B 2 is checked, so this Down must leave Unit 1
                 ' unchanged.
                 s.btnTestDown.PerformClick()
             End Sub,
             Sub() Assert.Equal("Test A:0,Test C:1,Test B:2", Db("SELECT group_concat(TestName || ':' || TestPosition) FROM (SELECT * FROM Tests WHERE UnitID = 1 ORDER BY TestPosition)")))
    End Sub

    ''' <summary>Opens a context menu's popup and clicks its Send To entry at index 1 (index 0, which holds the entry now, is disabled).</summary>
    Private Shared Sub SendTo(ByVal s As frmQuestionSetup, ByVal menu As String, ByVal sendTo As MenuItem)
        ' The popup handler is called by its private name, built from the menu field name (for
        ' example mnuTests_Popup), with the form as sender.
        CallPrivate(s, menu & "_Popup", s, EventArgs.Empty)
        Assert.False(sendTo.MenuItems(0).Enabled)
        ' In the seed, index 1 is the only other target: Unit 2, Geometry or Science.
        sendTo.MenuItems(1).PerformClick()
    End Sub

    <Fact>
    Public Sub SendToMovesEntriesFromTheContextMenus()
        Seed()
        Edit(Sub(s)
                 ' A right-click two pixels inside the third item's rectangle must select Test C
                 ' before the menu acts on it.
                 Dim r As Rectangle = s.lstTests.GetItemRectangle(2)
                 CallPrivate(s, "lstTests_MouseDown", s.lstTests, New MouseEventArgs(MouseButtons.Right, 1, r.X + 2, r.Y + 2, 0))
                 Assert.Equal("Test C", s.lstTests.Text)
                 ' Test C goes to Unit 2, leaving Test A and Test B in Unit 1.
                 SendTo(s, "mnuTests", s.mnuSendToUnit)
                 Assert.Equal("Test A,Test B", Items(s.lstTests))
                 s.lstUnits.SelectedIndex = 1
                 ' Unit 2 is sent to Geometry, and then Geometry is sent to Science.
                 SendTo(s, "mnuUnits", s.mnuSendToSubcategory)
                 Assert.Equal("Unit 1", Items(s.lstUnits))
                 s.lstSubcategories.SelectedIndex = 1
                 SendTo(s, "mnuSubcategories", s.mnuSendToCategory)
                 Assert.Equal("Algebra", Items(s.lstSubcategories))
                 ' From an empty list nothing is sent.
                 Named(s, "btnNewUnit_Click", "Unit 0")
                 SendTo(s, "mnuTests", s.mnuSendToUnit)
                 Named(s, "btnNewSubcategory_Click", "Aardvark")
                 SendTo(s, "mnuUnits", s.mnuSendToSubcategory)
                 Named(s, "btnNewCategory_Click", "Art")
                 SendTo(s, "mnuSubcategories", s.mnuSendToCategory)
                 ' Art sorts first among the categories, so index 1 is Math. Aardvark is still
                 ' listed there, which shows it was not sent to Art.
                 s.cboCategories.SelectedIndex = 1
                 Assert.Equal("Aardvark,Algebra", Items(s.lstSubcategories))
             End Sub,
             Sub()
                 ' Each moved entry now points at the other seeded parent: Unit 2, Geometry and
                 ' Science all have ID 2.
                 Assert.Equal("2", Db("SELECT UnitID FROM Tests WHERE TestName = 'Test C'"))
                 Assert.Equal("2", Db("SELECT SubcategoryID FROM Units WHERE UnitName = 'Unit 2'"))
                 Assert.Equal("2", Db("SELECT CategoryID FROM Subcategories WHERE SubcategoryName = 'Geometry'"))
             End Sub)
    End Sub

#End Region

#Region " Questions "

    ''' <summary>The stored questions of one table as "number:question" pairs in number order.</summary>
    Private Shared Function Stored(Optional ByVal table As String = "FillInTheBlank") As String
        ' The table name is concatenated into the SQL, while the rows are ordered by
        ' QuestionNumber before group_concat joins them.
        Return Db("SELECT group_concat(QuestionNumber || ':' || Question) FROM (SELECT * FROM " & table & " ORDER BY QuestionNumber)")
    End Function

    ''' <summary>The stored list items as "item:position:checked" in position order.</summary>
    Private Shared Function StoredItems() As String
        ' coalesce writes '-' for a NULL Checked, so a missing value is told apart from 0. A NULL
        ' would otherwise drop the whole entry from the concatenation.
        Return Db("SELECT group_concat(ListItem || ':' || ListItemPosition || ':' || coalesce(Checked, '-')) FROM (SELECT * FROM ListItems ORDER BY QuestionID, ListItemPosition)")
    End Function

    ''' <summary>Adds question 1 of Test A to the MultipleChoice table.</summary>
    Private Shared Sub Mc(ByVal text As String, ByVal type As TestQuestionType, ByVal answer As String, ByVal wrong1 As String, ByVal wrong2 As String, ByVal wrong3 As String)
        ' QuestionNumber and TestID are fixed at 1. A test that needs this question at another
        ' number updates it afterwards, as QuestionNumbersRunFromOneAcrossTablesAfterDeletes does.
        Query("Database.tmd", "INSERT INTO MultipleChoice (CorrectAnswer, Incorrect1, Incorrect2, Incorrect3, Points, Question, QuestionNumber, QuestionType, TestID) VALUES (?, ?, ?, ?, 1, ?, 1, ?, 1)", answer, wrong1, wrong2, wrong3, text, CInt(type))
    End Sub

    <Fact>
    Public Sub NewQuestionComesLastAndIsSaved()
        Seed()
        Fib(1, "Q1")
        EditQuestions(Sub(q)
                          ' The new question is appended as number 2 with empty text, selected,
                          ' and of the default type, which shows the fill-in-the-blank tab.
                          Click(q, "btnNewQuestion_Click")
                          Assert.Equal("1:Q1,2:", Listed(q))
                          Assert.Equal(1, q.lvwQuestions.SelectedIndices(0))
                          Assert.Same(q.tabFIB, q.tabAnswers.SelectedTab)
                          q.txtQuestion.Text = "Q2"
                          ' Typing updates the list entry at once, before anything is saved.
                          Assert.Equal("1:Q1,2:Q2", Listed(q))
                          ' A click on an empty part of the list clears the selection; typing, Up,
                          ' Down and a type change then act on the question shown.
                          q.lvwQuestions.Items(1).Selected = False
                          q.txtQuestion.Text = "Q2b"
                          q.btnQuestionUp.PerformClick()
                          q.btnQuestionDown.PerformClick()
                          Assert.Equal("1:Q1,2:Q2b", Listed(q))
                          ' The combo index is set from the enum value, which relies on its items
                          ' being in TestQuestionType order. The saved row keeps type 4.
                          q.cboQuestionType.SelectedIndex = TestQuestionType.Essay
                          Assert.Same(q.tabEssay, q.tabAnswers.SelectedTab)
                      End Sub,
                      Sub() Assert.Equal("1:Q1:0,2:Q2b:4", Db("SELECT group_concat(QuestionNumber || ':' || Question || ':' || QuestionType) FROM (SELECT * FROM FillInTheBlank ORDER BY QuestionNumber)")))
    End Sub

    <Fact>
    Public Sub DeletedQuestionRenumbersTheRest()
        Seed()
        Fib(1, "Q1") : Fib(2, "Q2") : Fib(3, "Q3")
        EditQuestions(Sub(q)
                          Pick(q, 1)
                          ' Deleting question 2 renumbers Q3 to 2 and shows it in the editor.
                          Confirmed(q, "btnDeleteQuestion_Click")
                          Assert.Equal("1:Q1,2:Q3", Listed(q))
                          Assert.Equal("Q3", q.txtQuestion.Text)
                      End Sub,
                      Sub() Assert.Equal("1:Q1,2:Q3", Stored()))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBlanksOfTheQuestion()
        Seed()
        Fib(1, "Q1", "A1") : Fib(2, "Q2")
        EditQuestions(Sub(q)
                          ' Question 1 is selected at open, so Clear empties both its text and its
                          ' answer.
                          Confirmed(q, "btnClear_Click")
                          Assert.Equal("", q.txtQuestion.Text)
                          Assert.Equal("", q.txtFibAnswer.TextBoxText)
                          ' The editor moves to question 2 before closing. The stored "1::" shows
                          ' question 1 was kept with empty strings, because a NULL would have
                          ' dropped it from the concatenation.
                          Pick(q, 1)
                      End Sub,
                      Sub() Assert.Equal("1::,2:Q2:", Db("SELECT group_concat(QuestionNumber || ':' || Question || ':' || CorrectAnswer) FROM (SELECT * FROM FillInTheBlank ORDER BY QuestionNumber)")))
    End Sub

    <Fact>
    Public Sub QuestionMovesUpAndDown()
        Seed()
        Fib(1, "Q1") : Fib(2, "Q2") : Fib(3, "Q3")
        EditQuestions(Sub(q)
                          ' Question 1 is selected at open. Down swaps it with Q2, and the
                          ' selection follows to index 1.
                          q.btnQuestionDown.PerformClick()
                          Assert.Equal("1:Q2,2:Q1,3:Q3", Listed(q))
                          Assert.Equal(1, q.lvwQuestions.SelectedIndices(0))
                          Pick(q, 2)
                          ' Q3 at index 2 swaps with Q1 above it and stays shown.
                          q.btnQuestionUp.PerformClick()
                          Assert.Equal("1:Q2,2:Q3,3:Q1", Listed(q))
                          Assert.Equal("Q3", q.txtQuestion.Text)
                      End Sub,
                      Sub() Assert.Equal("1:Q2,2:Q3,3:Q1", Stored()))
    End Sub

    <Fact>
    Public Sub NavigationButtonsAndPageKeysStepThroughTheQuestions()
        Seed()
        Fib(1, "Q1") : Fib(2, "Q2") : Fib(3, "Q3")
        EditQuestions(Sub(q)
                          ' The edit must survive every move away from question 1 and be saved.
                          q.txtQuestion.Text = "Q1 edited"
                          Dim steps As New List(Of String)
                          For Each b As Button In {q.btnLastQuestion, q.btnNextQuestion, q.btnPreviousQuestion, q.btnFirstQuestion}
                              b.PerformClick()
                              steps.Add(q.txtQuestion.Text)
                          Next
                          For Each key As Keys In {Keys.PageDown, Keys.PageUp, Keys.PageDown Or Keys.Control, Keys.PageUp Or Keys.Control}
                              CallPrivate(q, "frmCreateQuestions_KeyDown", q, New KeyEventArgs(key))
                              steps.Add(q.txtQuestion.Text)
                          Next
                          ' The buttons go Last to Q3, Next wraps to Q1, Previous wraps to Q3,
                          ' First to Q1. The keys go PageDown to Q2, PageUp to Q1, Ctrl+PageDown
                          ' to the last question and Ctrl+PageUp to the first.
                          Assert.Equal("Q3,Q1 edited,Q3,Q1 edited,Q2,Q1 edited,Q3,Q1 edited", String.Join(",", steps))
                      End Sub,
                      Sub() Assert.Equal("1:Q1 edited,2:Q2,3:Q3", Stored()))
    End Sub

    <Fact>
    Public Sub FillInTheBlankAnswerAndBlankAreSaved()
        Seed()
        Fib(1, "Paris is the capital of", "Italy")
        EditQuestions(Sub(q)
                          Assert.Same(q.tabFIB, q.tabAnswers.SelectedTab)
                          Assert.Equal("Italy", q.txtFibAnswer.TextBoxText)
                          ' The caret sits after "Paris". Ctrl+Space then inserts a run of
                          ' underscores there, giving the stored "Paris______ is the capital of".
                          q.txtQuestion.Select(5, 0)
                          CallPrivate(q, "txtQuestion_KeyDown", q.txtQuestion, New KeyEventArgs(Keys.Space Or Keys.Control))
                          q.txtFibAnswer.TextBoxText = "France"
                      End Sub,
                      Sub() Assert.Equal("Paris______ is the capital of:France", Db("SELECT Question || ':' || CorrectAnswer FROM FillInTheBlank")))
    End Sub

    <Fact>
    Public Sub MultipleChoiceTakesUpToThreeWrongAnswers()
        Seed()
        Mc("2+2", TestQuestionType.MultipleChoice, "4", "3", "5", "")
        EditQuestions(Sub(q)
                          Assert.Same(q.tabMC, q.tabAnswers.SelectedTab)
                          ' The four answer boxes are joined with '|', so the empty third wrong
                          ' answer shows as a trailing '|'.
                          Assert.Equal("4|3|5|", String.Join("|", {q.txtMcAnswer, q.txtIncorrect1, q.txtIncorrect2, q.txtIncorrect3}.Select(Function(t) t.TextBoxText)))
                          q.txtIncorrect3.TextBoxText = "22"
                      End Sub,
                      Sub() Assert.Equal("4|3|5|22", Db("SELECT CorrectAnswer || '|' || Incorrect1 || '|' || Incorrect2 || '|' || Incorrect3 FROM MultipleChoice")))
    End Sub

    <Fact>
    Public Sub TrueFalseAnswerIsSavedWithTheOtherValueAsWrong()
        Seed()
        Mc("The sky is green", TestQuestionType.TrueAndFalse, "False", "True", "", "")
        EditQuestions(Sub(q)
                          Assert.Same(q.tabTF, q.tabAnswers.SelectedTab)
                          Assert.True(q.rdoFalse.Checked)
                          ' Switching to True must store True as the answer and the other value,
                          ' False, as Incorrect1, while the type keeps its inserted value.
                          q.rdoTrue.Checked = True
                      End Sub,
                      Sub() Assert.Equal("True|False|2", Db("SELECT CorrectAnswer || '|' || Incorrect1 || '|' || QuestionType FROM MultipleChoice")))
    End Sub

    <Fact>
    Public Sub EssayAnswerTakesSeveralLines()
        Seed()
        Fib(1, "Describe", "One", TestQuestionType.Essay)
        EditQuestions(Sub(q)
                          Assert.Same(q.tabEssay, q.tabAnswers.SelectedTab)
                          Assert.True(q.txtEssayAnswer.TextBox.Multiline)
                          Assert.Equal("One", q.txtEssayAnswer.TextBoxText)
                          ' The CRLF line break is stored as it was typed, and the type stays as
                          ' inserted.
                          q.txtEssayAnswer.TextBoxText = "One" & vbCrLf & "Two"
                      End Sub,
                      Sub() Assert.Equal("One" & vbCrLf & "Two|4", Db("SELECT CorrectAnswer || '|' || QuestionType FROM FillInTheBlank")))
    End Sub

    <Fact>
    Public Sub ChooseFromListKeepsSetsAndTheirWrongOptions()
        Seed()
        ' One set (ChooseFromListID 1) on Test A holds questions 1–3 and shares the single wrong
        ' option Oslo.
        Query("Database.tmd", "INSERT INTO ChooseFromList (TestID) VALUES (1)")
        Query("Database.tmd", "INSERT INTO ChooseFromListQuestions (ChooseFromListID, CorrectAnswer, Points, Question, QuestionNumber, QuestionType) VALUES (1, 'Paris', 1, 'France', 1, 3), (1, 'Berlin', 1, 'Germany', 2, 3), (1, 'Madrid', 1, 'Spain', 3, 3)")
        Query("Database.tmd", "INSERT INTO ChooseFromListIncorrect (ChooseFromListID, Incorrect) VALUES (1, 'Oslo')")
        EditQuestions(Sub(q)
                          Assert.Same(q.tabChoose, q.tabAnswers.SelectedTab)
                          Assert.Equal("Paris", q.txtChooseAnswer.TextBoxText)
                          Assert.Equal("Set 1", q.cboChooseSet.Text)
                          ' Rome is added twice but listed once, so a duplicate wrong option is
                          ' not added again.
                          For Each wrong As String In {"Rome", "Rome"}
                              q.txtIncorrectOption.TextBoxText = wrong
                              Click(q, "btnAddIncorrectOption_Click")
                          Next
                          Assert.Equal("Oslo,Rome", Items(q.lstIncorrect))
                          q.lstIncorrect.SelectedIndex = 0
                          Click(q, "btnRemoveIncorrectOption_Click")
                          ' The new set takes the shown question (France), and it starts with no
                          ' wrong options. Lisbon therefore belongs to Set 2.
                          Click(q, "btnNewChooseFromListSet_Click")
                          Assert.Equal("Set 2", q.cboChooseSet.Text)
                          Assert.Equal(0, q.lstIncorrect.Items.Count)
                          q.txtIncorrectOption.TextBoxText = "Lisbon"
                          Click(q, "btnAddIncorrectOption_Click")
                          Pick(q, 2)
                          Assert.Equal("Rome", Items(q.lstIncorrect))
                          ' Spain is still in Set 1 (Rome). Choosing Set 2 in the combo moves it
                          ' there, so Lisbon now shows for it.
                          q.cboChooseSet.SelectedIndex = 1
                          Assert.Equal("Lisbon", Items(q.lstIncorrect))
                      End Sub,
                      Sub()
                          ' The set is found through one of its questions, and all of that set's
                          ' wrong options are joined.
                          Dim wrongOf As String = "SELECT group_concat(Incorrect) FROM ChooseFromListIncorrect WHERE ChooseFromListID = (SELECT ChooseFromListID FROM ChooseFromListQuestions WHERE Question = ?)"
                          Assert.Equal("Rome|Lisbon|Lisbon", Db(wrongOf, "Germany") & "|" & Db(wrongOf, "France") & "|" & Db(wrongOf, "Spain"))
                          ' Exactly two sets are stored: Germany stays with Rome, while France and
                          ' Spain share Lisbon.
                          Assert.Equal("2", Db("SELECT COUNT(*) FROM ChooseFromList"))
                      End Sub)
    End Sub

    <Fact>
    Public Sub ListItemsAreAddedMovedAndRemoved()
        Seed()
        List(1, TestQuestionType.ListItems)
        EditQuestions(Sub(q)
                          Assert.Same(q.tabList, q.tabAnswers.SelectedTab)
                          ' The second "c" is not added, leaving a,b,c. Then b and c swap (Up on
                          ' index 2), and c and a swap (Down on index 0), with the selection
                          ' following to index 1.
                          For Each item As String In {"a", "b", "c", "c"}
                              q.txtNewListItem.TextBoxText = item
                              Click(q, "btnAddListItem_Click")
                          Next
                          q.lstListItems.SelectedIndex = 2
                          Click(q, "btnListItemUp_Click")
                          Assert.Equal("a,c,b", Items(q.lstListItems))
                          q.lstListItems.SelectedIndex = 0
                          Click(q, "btnListItemDown_Click")
                          Assert.Equal("c,a,b", Items(q.lstListItems))
                          Assert.Equal(1, q.lstListItems.SelectedIndex)
                          Click(q, "btnRemoveListItem_Click")
                          ' Remove takes the selected item, a. The saved positions are renumbered
                          ' to 0 and 1.
                          Assert.Equal("c,b", Items(q.lstListItems))
                      End Sub,
                      Sub() Assert.Equal("c:0:0,b:1:0", StoredItems()))
    End Sub

    <Fact>
    Public Sub PutInOrderItemsLoadInTheirOrderAndMove()
        Seed()
        List(1, TestQuestionType.PutInOrder, "first", "second", "third")
        ' This reverses the positions (first 2, second 1, third 0), so the loaded order must
        ' follow ListItemPosition rather than insert order.
        Query("Database.tmd", "UPDATE ListItems SET ListItemPosition = 2 - ListItemPosition")
        EditQuestions(Sub(q)
                          Assert.Equal("third,second,first", Items(q.lstListItems))
                          q.lstListItems.SelectedIndex = 0
                          ' Moving third down gives second, third, first, saved as positions 0, 1,
                          ' 2.
                          Click(q, "btnListItemDown_Click")
                      End Sub,
                      Sub() Assert.Equal("second:0:0,third:1:0,first:2:0", StoredItems()))
    End Sub

    <Fact>
    Public Sub CheckOneOrMoreItemsAreAddedCheckedMovedAndRemoved()
        Seed()
        List(1, TestQuestionType.CheckOneOrMore)
        EditQuestions(Sub(q)
                          Assert.Same(q.tabCheck, q.tabAnswers.SelectedTab)
                          For Each item As String In {"a", "b", "c"}
                              q.txtNewCheckItem.TextBoxText = item
                              Click(q, "btnAddCheckItem_Click")
                          Next
                          ' b is checked and then moved up, so it reaches index 0 and its check
                          ' travels with it.
                          q.lstCheckItems.SetItemChecked(1, True)
                          q.lstCheckItems.SelectedIndex = 1
                          Click(q, "btnCheckItemUp_Click")
                          q.lstCheckItems.SelectedIndex = 1
                          ' Down on index 1 swaps a and c, giving b,c,a. The later Remove on index
                          ' 1 leaves b (checked) and a.
                          Click(q, "btnCheckItemDown_Click")
                          Assert.Equal("b,c,a", Items(q.lstCheckItems))
                          Assert.True(q.lstCheckItems.GetItemChecked(0))
                          q.lstCheckItems.SelectedIndex = 1
                          Click(q, "btnRemoveCheckItem_Click")
                      End Sub,
                      Sub() Assert.Equal("b:0:1,a:1:0", StoredItems()))
    End Sub

    <Fact>
    Public Sub ChangingTheTypeMovesTheQuestionToTheOtherTable()
        Seed()
        Fib(1, "Capital of France", "Paris")
        EditQuestions(Sub(q)
                          ' Switching to multiple choice carries the question text and the correct
                          ' answer into the new tab.
                          q.cboQuestionType.SelectedIndex = TestQuestionType.MultipleChoice
                          Assert.Same(q.tabMC, q.tabAnswers.SelectedTab)
                          Assert.Equal("Paris", q.txtMcAnswer.TextBoxText)
                          q.txtIncorrect1.TextBoxText = "Rome"
                      End Sub,
                      Sub()
                          Assert.Equal("0", Db("SELECT COUNT(*) FROM FillInTheBlank"))
                          ' The row has moved to MultipleChoice with its number, text and answer
                          ' kept, plus the new wrong answer.
                          Assert.Equal("1:Capital of France:Paris:Rome:1", Db("SELECT QuestionNumber || ':' || Question || ':' || CorrectAnswer || ':' || Incorrect1 || ':' || QuestionType FROM MultipleChoice"))
                      End Sub)
    End Sub

    <Fact>
    Public Sub PointsAddUpToTheRunningTotal()
        Seed()
        Fib(1, "Q1") : Fib(2, "Q2")
        EditQuestions(Sub(q)
                          ' Two questions at 1 point each make a total of 2. Setting 2.5 raises it
                          ' to 3.5, and a new question adds the default 1, giving 4.5.
                          Assert.Equal("2", q.lblTotalPoints.Text)
                          q.numPoints.Value = 2.5D
                          ' (3.5).ToString formats the number with the current culture, as the
                          ' label does, so the test holds under any decimal separator.
                          Assert.Equal((3.5).ToString, q.lblTotalPoints.Text)
                          Click(q, "btnNewQuestion_Click")
                          Assert.Equal((4.5).ToString, q.lblTotalPoints.Text)
                      End Sub,
                      Sub() Assert.Equal("2.5,1.0,1.0", Db("SELECT group_concat(Points) FROM (SELECT * FROM FillInTheBlank ORDER BY QuestionNumber)")))
    End Sub

    <Fact>
    Public Sub DefaultsAreStoredInSettingsAndGiveNewQuestions()
        Seed()
        Fib(1, "Q1")
        Dim shown As String = ""
        EditQuestions(Sub(q)
                          ' The callback records what the defaults dialog shows first, then sets
                          ' multiple choice with 5 points and confirms with OK.
                          Answer("frmNewQuestionDefaults", Sub(f)
                                                               Dim d As frmNewQuestionDefaults = CType(f, frmNewQuestionDefaults)
                                                               shown = d.cboQuestionType.SelectedIndex & ":" & d.numPoints.Value
                                                               d.cboQuestionType.SelectedIndex = TestQuestionType.MultipleChoice
                                                               d.numPoints.Value = 5
                                                               d.btnOK.PerformClick()
                                                           End Sub)
                          Click(q, "btnDefaults_Click")
                          ' The question created after the defaults change takes the new type and
                          ' points, and is saved as number 2 in MultipleChoice.
                          Click(q, "btnNewQuestion_Click")
                          Assert.Same(q.tabMC, q.tabAnswers.SelectedTab)
                          Assert.Equal(5D, q.numPoints.Value)
                      End Sub,
                      Sub()
                          Assert.Equal("0:1", shown)
                          ' The defaults are stored in a separate database, TMLocal.tmd, and not
                          ' in Database.tmd.
                          Assert.Equal("1|5.0", Convert.ToString(Query("TMLocal.tmd", "SELECT DefaultQuestionType || '|' || DefaultPointValue FROM Settings")))
                          Assert.Equal("2:5.0", Db("SELECT QuestionNumber || ':' || Points FROM MultipleChoice"))
                      End Sub)
    End Sub

    <Fact>
    Public Sub HelpOpensTheCreatingTestsPage()
        Seed()
        Dim page As String = Nothing
        ' Opened returns the page the click tries to open, which must be the help file under the
        ' current directory.
        EditQuestions(Sub(q) page = Opened(Sub() Click(q, "btnHelp_Click")))
        Assert.Equal(IO.Path.Combine(IO.Directory.GetCurrentDirectory, "Help Files/Creating Tests.htm"), page)
    End Sub

#End Region

#Region " Saving (issue 5) "

    <Fact>
    Public Sub NewBankComesBackFromTheDatabaseWithKeysLinkedToParents()
        ' The data folder starts empty. Each new entry is selected on creation, so the next New
        ' goes beneath it: category, then subcategory, unit and test.
        NewDataFolder()
        Edit(Sub(s)
                 Named(s, "btnNewCategory_Click", "Bible")
                 Named(s, "btnNewSubcategory_Click", "Old Testament")
                 Named(s, "btnNewUnit_Click", "Genesis")
                 Named(s, "btnNewTest_Click", "Creation")
                 Questions(s, Sub(q)
                                  q.txtQuestion.Text = "Q1"
                                  For Each type As TestQuestionType In {TestQuestionType.MultipleChoice, TestQuestionType.ChooseFromList, TestQuestionType.CheckOneOrMore}
                                      Click(q, "btnNewQuestion_Click")
                                      q.cboQuestionType.SelectedIndex = type
                                      ' Each question is named after the list's count, so the loop
                                      ' adds Q2 (multiple choice), Q3 (choose from list) and Q4
                                      ' (check one or more).
                                      q.txtQuestion.Text = "Q" & q.lvwQuestions.Items.Count
                                  Next
                                  q.txtNewCheckItem.TextBoxText = "Item"
                                  Click(q, "btnAddCheckItem_Click")
                                  ' Question 4 is still shown when its check item is added.
                                  ' Pick(q, 2) then moves to question 3, whose set gets the wrong
                                  ' option.
                                  Pick(q, 2)
                                  q.txtIncorrectOption.TextBoxText = "Wrong"
                                  Click(q, "btnAddIncorrectOption_Click")
                              End Sub)
             End Sub,
             Sub()
                 ' The query follows the chain from category to test by name. The ID > 0
                 ' conditions, repeated in the queries below, require real positive keys linked to
                 ' each parent.
                 Dim test As String = "SELECT t.TestID FROM Categories c JOIN Subcategories s ON s.CategoryID = c.CategoryID JOIN Units u ON u.SubcategoryID = s.SubcategoryID JOIN Tests t ON t.UnitID = u.UnitID WHERE c.CategoryName = 'Bible' AND s.SubcategoryName = 'Old Testament' AND u.UnitName = 'Genesis' AND t.TestName = 'Creation' AND c.CategoryID > 0 AND s.SubcategoryID > 0 AND u.UnitID > 0"
                 Assert.Equal("1", Db(test))
                 Assert.Equal("1:Q1", Db("SELECT QuestionNumber || ':' || Question FROM FillInTheBlank WHERE QuestionID > 0 AND TestID = (" & test & ")"))
                 Assert.Equal("2:Q2", Db("SELECT QuestionNumber || ':' || Question FROM MultipleChoice WHERE QuestionID > 0 AND TestID = (" & test & ")"))
                 Assert.Equal("3:Q3:Wrong", Db("SELECT q.QuestionNumber || ':' || q.Question || ':' || i.Incorrect FROM ChooseFromList l JOIN ChooseFromListQuestions q ON q.ChooseFromListID = l.ChooseFromListID JOIN ChooseFromListIncorrect i ON i.ChooseFromListID = l.ChooseFromListID WHERE l.ChooseFromListID > 0 AND q.QuestionID > 0 AND i.IncorrectID > 0 AND l.TestID = (" & test & ")"))
                 Assert.Equal("4:Q4:Item", Db("SELECT q.QuestionNumber || ':' || q.Question || ':' || i.ListItem FROM Lists q JOIN ListItems i ON i.QuestionID = q.QuestionID WHERE q.QuestionID > 0 AND i.ListItemID > 0 AND q.TestID = (" & test & ")"))
                 ' Every table holds exactly one row, so saving the new bank duplicated nothing.
                 Assert.Equal("1,1,1,1,1,1,1,1,1,1", Db("SELECT (SELECT COUNT(*) FROM Categories) || ',' || (SELECT COUNT(*) FROM Subcategories) || ',' || (SELECT COUNT(*) FROM Units) || ',' || (SELECT COUNT(*) FROM Tests) || ',' || (SELECT COUNT(*) FROM FillInTheBlank) || ',' || (SELECT COUNT(*) FROM MultipleChoice) || ',' || (SELECT COUNT(*) FROM ChooseFromList) || ',' || (SELECT COUNT(*) FROM ChooseFromListIncorrect) || ',' || (SELECT COUNT(*) FROM Lists) || ',' || (SELECT COUNT(*) FROM ListItems)"))
             End Sub)
    End Sub

    ''' <summary>
    ''' Issue 11: list items saved without a Checked value are written as No, as Jet does, so a second
    ''' edit can delete and update them: no error box, nothing doubled, and the test opens again.
    ''' </summary>
    <Fact>
    Public Sub SavedListQuestionsEditedAgainAreSavedAndOpenAgain()
        Seed()
        ' The first session saves Q1 (fill in the blank), Q2 (put in order, items a2 b2 c2) and Q3
        ' (list items, items a3 b3 c3).
        EditQuestions(Sub(q)
                          q.txtQuestion.Text = "Q1"
                          For Each type As TestQuestionType In {TestQuestionType.PutInOrder, TestQuestionType.ListItems}
                              Click(q, "btnNewQuestion_Click")
                              q.cboQuestionType.SelectedIndex = type
                              q.txtQuestion.Text = "Q" & q.lvwQuestions.Items.Count
                              For Each item As String In {"a", "b", "c"}
                                  q.txtNewListItem.TextBoxText = item & q.lvwQuestions.Items.Count
                                  Click(q, "btnAddListItem_Click")
                              Next
                          Next
                      End Sub)
        ' Unasked runs the second session and returns what was shown to the user, which must be
        ' empty.
        Dim said As List(Of String) = Unasked(
            Sub() EditQuestions(Sub(q)
                                    ' Deleting Q1 renumbers Q2 and Q3 to 1 and 2. Q3 then loses
                                    ' a3, and Q2 is converted to check one or more.
                                    Confirmed(q, "btnDeleteQuestion_Click")
                                    Pick(q, 1)
                                    q.lstListItems.SelectedIndex = 0
                                    Click(q, "btnRemoveListItem_Click")
                                    Pick(q, 0)
                                    q.cboQuestionType.SelectedIndex = TestQuestionType.CheckOneOrMore
                                End Sub))
        Assert.Empty(said)
        ' No fill-in-the-blank rows remain, and each list question carries its new number and
        ' stored type.
        Assert.Equal("0,1:Q2:7,2:Q3:6", Db("SELECT (SELECT COUNT(*) FROM FillInTheBlank) || ',' || group_concat(QuestionNumber || ':' || Question || ':' || QuestionType) FROM (SELECT * FROM Lists ORDER BY QuestionNumber)"))
        ' Five items remain: a2, b2, c2 at 0..2 and b3, c3 at 0..1. All are saved as 0, with no
        ' '-' for a NULL.
        Assert.Equal("5:a2:0:0,b2:1:0,c2:2:0,b3:0:0,c3:1:0", Db("SELECT (SELECT COUNT(*) FROM ListItems) || ':' || group_concat(ListItem || ':' || ListItemPosition || ':' || ifnull(Checked, '-')) FROM (SELECT i.* FROM ListItems i JOIN Lists q ON q.QuestionID = i.QuestionID ORDER BY q.QuestionNumber, i.ListItemPosition)"))
        ' A third session must open the test again and list both questions.
        EditQuestions(Sub(q) Assert.Equal("1:Q2,2:Q3", Listed(q)))
    End Sub

#End Region

#Region " Rules: numbering, positions, conversion "

    <Fact>
    Public Sub EmptyTestGetsABlankQuestionThatIsNotSaved()
        Seed()
        EditQuestions(Sub(q)
                          ' An empty test still shows one blank question and one set, yet the
                          ' check below finds no fill-in-the-blank question and no set saved.
                          Assert.Equal("1:", Listed(q))
                          Assert.Equal("Set 1", String.Join(",", q.cboChooseSet.Items.Cast(Of String)))
                      End Sub,
                      Sub() Assert.Equal("0,0", Db("SELECT (SELECT COUNT(*) FROM FillInTheBlank) || ',' || (SELECT COUNT(*) FROM ChooseFromList)")))
    End Sub

    <Fact>
    Public Sub QuestionNumbersRunFromOneAcrossTablesAfterDeletes()
        Seed()
        Fib(1, "Q1")
        Mc("Q2", TestQuestionType.MultipleChoice, "", "", "", "")
        ' The questions are now numbered 1, 2 and 3 across three tables: FillInTheBlank,
        ' MultipleChoice and Lists.
        Query("Database.tmd", "UPDATE MultipleChoice SET QuestionNumber = 2")
        List(3, TestQuestionType.ListItems, "x")
        EditQuestions(Sub(q)
                          ' Deleting question 1 renumbers Q2 to 1 and the list question to 2,
                          ' whatever table each is in.
                          Confirmed(q, "btnDeleteQuestion_Click")
                          Assert.Equal("1:Q2,2:List", Listed(q))
                          Assert.Equal("Q2", q.txtQuestion.Text)
                          Pick(q, 1)
                          ' Deleting the list question must also delete its item, as the stored
                          ' counts below show.
                          Confirmed(q, "btnDeleteQuestion_Click")
                          Assert.Equal("1:Q2", Listed(q))
                          Assert.Equal("Q2", q.txtQuestion.Text)
                      End Sub,
                      Sub() Assert.Equal("0,1:Q2,0,0", Db("SELECT (SELECT COUNT(*) FROM FillInTheBlank) || ',' || (SELECT QuestionNumber || ':' || Question FROM MultipleChoice) || ',' || (SELECT COUNT(*) FROM Lists) || ',' || (SELECT COUNT(*) FROM ListItems)")))
    End Sub

    <Fact>
    Public Sub DeletingAChooseFromListSetDeletesItsQuestionsAndRenumbers()
        Seed()
        Fib(1, "Q1") : Fib(3, "Q3")
        Query("Database.tmd", "INSERT INTO ChooseFromList (TestID) VALUES (1)")
        ' The France question is number 2 in its own table, between Q1 and Q3.
        Query("Database.tmd", "INSERT INTO ChooseFromListQuestions (ChooseFromListID, CorrectAnswer, Points, Question, QuestionNumber, QuestionType) VALUES (1, 'Paris', 1, 'France', 2, 3)")
        EditQuestions(Sub(q)
                          Pick(q, 1)
                          ' Deleting the set removes its question, France, and Q3 moves up to
                          ' number 2. The set combo falls back to a single Set 1.
                          Confirmed(q, "btnDeleteChooseFromListSet_Click")
                          Assert.Equal("1:Q1,2:Q3", Listed(q))
                          Assert.Equal("Set 1", String.Join(",", q.cboChooseSet.Items.Cast(Of String)))
                      End Sub,
                      Sub()
                          Assert.Equal("1:Q1,2:Q3", Stored())
                          Assert.Equal("0,0", Db("SELECT (SELECT COUNT(*) FROM ChooseFromList) || ',' || (SELECT COUNT(*) FROM ChooseFromListQuestions)"))
                      End Sub)
    End Sub

    ''' <summary>Each unit's tests as "name:position" in position order, units separated by "|".</summary>
    Private Shared Function Positions() As String
        ' The inner query joins each unit's tests, and the outer group_concat joins units with
        ' '|'. The seed gives "Test A:0,Test B:1,Test C:2|Test D:0".
        Return Db("SELECT group_concat(t, '|') FROM (SELECT group_concat(TestName || ':' || TestPosition) AS t FROM (SELECT * FROM Tests ORDER BY UnitID, TestPosition) GROUP BY UnitID)")
    End Function

    <Fact>
    Public Sub SendToUnitClosesTheGapInTheUnitItLeftAndPutsTheTestLast()
        Seed()
        ' Test A, selected at open, goes to Unit 2. B and C close up to 0 and 1, and A follows D
        ' at position 1.
        Edit(Sub(s) SendTo(s, "mnuTests", s.mnuSendToUnit),
             Sub() Assert.Equal("Test B:0,Test C:1|Test D:0,Test A:1", Positions()))
    End Sub

    <Fact>
    Public Sub DeletedTestLeavesNoGapForTheNextNewTest()
        Seed()
        Edit(Sub(s)
                 s.lstTests.SelectedIndex = 1
                 ' With Test B deleted, C moves to position 1, so the new Test E takes 2 and not
                 ' 3.
                 Confirmed(s, "btnDeleteTest_Click")
                 Named(s, "btnNewTest_Click", "Test E")
                 Assert.Equal("Test A,Test C,Test E", Items(s.lstTests))
             End Sub,
             Sub() Assert.Equal("Test A:0,Test C:1,Test E:2|Test D:0", Positions()))
    End Sub

    <Fact>
    Public Sub ConvertingBetweenListTypesKeepsTheItemsInOrder()
        Seed()
        List(1, TestQuestionType.PutInOrder, "a", "b", "c")
        EditQuestions(Sub(q)
                          q.lstListItems.SelectedIndex = 2
                          Click(q, "btnListItemUp_Click")
                          q.cboQuestionType.SelectedIndex = TestQuestionType.ListItems
                          ' Converting between list types keeps the edited order a,c,b. The next
                          ' conversion moves the same items into the check list.
                          Assert.Equal("a,c,b", Items(q.lstListItems))
                          q.cboQuestionType.SelectedIndex = TestQuestionType.CheckOneOrMore
                          Assert.Equal("a,c,b", Items(q.lstCheckItems))
                      End Sub,
                      Sub()
                          Assert.Equal("a:0:0,c:1:0,b:2:0", StoredItems())
                          ' Only one Lists row remains, with its number 1 and the type from the
                          ' last conversion.
                          Assert.Equal("1:7", Db("SELECT group_concat(QuestionNumber || ':' || QuestionType) FROM Lists"))
                      End Sub)
    End Sub

    <Fact>
    Public Sub ConvertingKeepsPlaceTextAndPointsAndDropsListItems()
        Seed()
        Fib(1, "Q1")
        List(2, TestQuestionType.CheckOneOrMore, "x", "y")
        Fib(3, "Q3")
        EditQuestions(Sub(q)
                          Pick(q, 1)
                          ' The points are changed on question 2 before conversion, to show that
                          ' they carry over.
                          q.numPoints.Value = 4
                          q.cboQuestionType.SelectedIndex = TestQuestionType.Essay
                          ' The question keeps number 2 and its text "List" after moving to
                          ' FillInTheBlank.
                          Assert.Equal("1:Q1,2:List,3:Q3", Listed(q))
                          Assert.Same(q.tabEssay, q.tabAnswers.SelectedTab)
                          Assert.Equal(4D, q.numPoints.Value)
                      End Sub,
                      Sub()
                          Assert.Equal("1:Q1,2:List,3:Q3", Stored())
                          Assert.Equal("4:4.0", Db("SELECT QuestionType || ':' || Points FROM FillInTheBlank WHERE QuestionNumber = 2"))
                          ' Converting to a non-list type deletes the Lists row and its items.
                          Assert.Equal("0,0", Db("SELECT (SELECT COUNT(*) FROM Lists) || ',' || (SELECT COUNT(*) FROM ListItems)"))
                      End Sub)
    End Sub

#End Region

End Class
