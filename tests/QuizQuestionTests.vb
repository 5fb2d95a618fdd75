''' <summary>
''' xUnit tests for the quiz question types, each built over DataRows made by the helpers in this
''' class. A question is constructed from its row, driven through setters and answer calls, and
''' after Update the same row's cells are read back through Cells to check what was written. MakeRow
''' builds a fresh one-row table on every call, so no test shares data with another. The scripture
''' tests instead build a DataSet whose two tables are linked by ScriptureID, and the last test
''' shows the about form and clicks its link through reflection.
''' </summary>
Public Class QuizQuestionTests

    ''' <summary>A row of a one-row table whose columns are named and typed by name/value pairs.</summary>
    Private Shared Function MakeRow(ByVal ParamArray nameValues() As Object) As DataRow
        ' Even indices are column names and odd indices their values; each column takes its type
        ' from the value's runtime type, so ("Points", 5.0) makes a Double column, and a Nothing
        ' value would fail at GetType.
        Dim t As New DataTable
        For i As Integer = 0 To nameValues.Length - 1 Step 2
            t.Columns.Add(CStr(nameValues(i)), nameValues(i + 1).GetType)
        Next
        Dim r As DataRow = t.NewRow
        For i As Integer = 0 To nameValues.Length - 1 Step 2
            ' Columns were added in pair order, so the pair starting at index 4 fills column 2.
            r(i \ 2) = nameValues(i + 1)
        Next
        t.Rows.Add(r)
        Return r
    End Function

    Private Shared Function Cells(ByVal row As DataRow, ByVal ParamArray names() As String) As String
        ' Joins each named cell's ToString with single spaces; a Double cell set to 2 prints as
        ' "2", which the expected strings rely on.
        Return String.Join(" ", names.Select(Function(n) row(n).ToString))
    End Function

    Private Shared Function QuestionRow(ByVal ParamArray more() As Object) As DataRow
        ' QuestionType starts at 0, so a different value after Update shows the question wrote its
        ' own type; extra pairs are appended after these, and a repeated column name would make
        ' Columns.Add throw.
        Dim base() As Object = {"QuestionID", 7, "Question", "Q?", "QuestionNumber", 3, "QuestionType", 0, "Points", 5.0}
        Return MakeRow(base.Concat(more).ToArray)
    End Function

    <Fact>
    Public Sub RegularQuestionLoadsRecordsAnswerAndUpdatesItsRow()
        Dim row As DataRow = QuestionRow("CorrectAnswer", "Paul")
        Dim q As New RegularQuestion(row, TestQuestion.TestQuestionType.Essay)
        Assert.Equal({7, 3}, {q.GetQuestionID, q.GetQuestionNumber})
        Assert.Equal({"Q?", "Paul"}, {q.GetQuestion, q.GetCorrectAnswer})
        Assert.Equal(5.0, q.GetPointsAvailable)
        ' IsAnswered follows the student answer: it becomes true when the answer is non-empty and
        ' false again when it is set to the empty string.
        Assert.False(q.IsAnswered)
        q.SetStudentAnswer("Peter")
        Assert.True(q.IsAnswered)
        q.SetStudentAnswer("")
        Assert.False(q.IsAnswered)

        q.SetQuestion("Who?")
        q.SetCorrectAnswer("Silas")
        q.SetQuestionNumber(4)
        q.SetPointsAvailable(2)
        q.Update()
        ' The Essay question is expected to write its type as 4, replacing the 0 from QuestionRow.
        Assert.Equal("Who? 4 4 2 Silas", Cells(row, "Question", "QuestionNumber", "QuestionType", "Points", "CorrectAnswer"))
    End Sub

    <Fact>
    Public Sub MultipleChoiceQuestionShufflesOneBasedChoicesAndUpdatesWrongAnswers()
        ' The wrong-answer columns start blank; the wrong answers come from the constructor
        ' instead.
        Dim row As DataRow = QuestionRow("CorrectAnswer", "a", "Incorrect1", "", "Incorrect2", "", "Incorrect3", "")
        Dim places As New HashSet(Of Integer)
        Dim q As MultipleChoiceQuestion = Nothing
        ' Twenty constructions record where "a" lands; if each of the four slots were equally
        ' likely, all twenty matching would have a chance of 4 × (1/4)^20, about 3.6e-12.
        For n As Integer = 1 To 20
            q = New MultipleChoiceQuestion(row, TestQuestion.TestQuestionType.MultipleChoice, "b", "c", "d")
            Assert.Equal(4, q.NumChoices)
            ' Choices are numbered from 1, and index 0 is expected to give the empty string.
            Assert.Equal("", q.GetChoice(0))
            Dim choices() As String = Enumerable.Range(1, 4).Select(Function(i) q.GetChoice(i)).ToArray
            Assert.Equal({"a", "b", "c", "d"}, choices.OrderBy(Function(s) s))
            places.Add(Array.IndexOf(choices, "a"))
        Next
        Assert.True(places.Count > 1)

        q.SetStudentAnswer(q.GetChoice(2))
        Assert.True(q.IsAnswered)
        q.SetIncorrect("x", "y", "z")
        q.Update()
        ' Update keeps the correct answer and writes the three replacement wrong answers in order.
        Assert.Equal("a x y z", Cells(row, "CorrectAnswer", "Incorrect1", "Incorrect2", "Incorrect3"))
    End Sub

    <Fact>
    Public Sub MultipleChoiceWithFewerWrongAnswersKeepsItsSlotsOnly()
        Dim row As DataRow = QuestionRow("CorrectAnswer", "a", "Incorrect1", "old1", "Incorrect2", "old2", "Incorrect3", "old3")
        Dim two As New MultipleChoiceQuestion(row, TestQuestion.TestQuestionType.TrueAndFalse, "b")
        ' One wrong answer gives two choices, as for a true-or-false question.
        Assert.Equal({2, 1}, {two.NumChoices, two.NumIncorrect})
        Assert.Equal({"a", "b"}, {two.GetChoice(1), two.GetChoice(2)}.OrderBy(Function(s) s))
        two.Update()
        ' Only the first wrong-answer slot is rewritten; Incorrect2 and Incorrect3 keep their old
        ' values.
        Assert.Equal("b old2 old3", Cells(row, "Incorrect1", "Incorrect2", "Incorrect3"))
        ' Too few slots for three wrong answers.
        Assert.Throws(Of IndexOutOfRangeException)(Sub() two.SetIncorrect("x", "y", "z"))
        ' The row constructor keeps three blank wrong answers.
        Assert.Equal(4, New MultipleChoiceQuestion(row, TestQuestion.TestQuestionType.MultipleChoice).NumChoices)
    End Sub

    <Fact>
    Public Sub ListQuestionAddsAnswersRemovesAndRenumbersItems()
        Dim row As DataRow = QuestionRow()
        Dim q As New ListQuestion(row, TestQuestion.TestQuestionType.ListItems)
        For Each text As String In {"one", "two", "three"}
            ' Items added without a key flag are expected to take positions 0, 1 and 2 in
            ' insertion order.
            q.AddItem(New ListItem(q, text))
        Next
        Dim items() As ListItem = q.GetListItems.Values.Cast(Of ListItem).ToArray
        Assert.Equal({0, 1, 2}, items.Select(Function(i) i.GetListPosition))
        items(0).SetStudentAnswer("1")
        items(2).SetStudentAnswer("3")
        ' The question counts as answered only when every item has a non-empty answer.
        Assert.False(q.IsAnswered)
        items(1).SetStudentAnswer("2")
        Assert.True(q.IsAnswered)
        items(1).SetStudentAnswer("")
        Assert.False(q.IsAnswered)

        ' Removing the middle item is expected to close the gap, so "three" moves to 1 and "four"
        ' then takes 2.
        items(1).RemoveFromList()
        Assert.Equal(2, q.NumListItems)
        q.AddItem(New ListItem(q, "four"))
        Assert.Equal({"one:0", "three:1", "four:2"}, q.GetListItems.Values.Cast(Of ListItem).Select(Function(i) i.GetListItem & ":" & i.GetListPosition))
        q.SetQuestionNumber(9)
        q.Update()
        Assert.Equal("9 6", Cells(row, "QuestionNumber", "QuestionType"))
    End Sub

    <Fact>
    Public Sub ListQuestionKeysItemsByPositionOrByItsCounter()
        Dim q As New ListQuestion(QuestionRow(), TestQuestion.TestQuestionType.PutInOrder)
        q.AddItem(New PutInOrderItem(q, 11, "first", 0))
        ' A second item at position 0 clashes with the first item's key and is rejected.
        Assert.Throws(Of ArgumentException)(Sub() q.AddItem(New PutInOrderItem(q, 12, "again", 0)))
        q.AddItem(New CheckOneOrMoreItem(q, "skipped", 5, True), False)
        Dim counted As New ListItem(q, "counted", 5)
        q.AddItem(counted, True)
        q.AddItem(New ListItem(q, "counted too", 6), True)
        ' Four adds return without error after the rejected one, yet exactly three keys, 0 to 2,
        ' are expected, and neither 5 nor 6 appears as a key.
        Assert.Equal({0, 1, 2}, q.GetListItems.Keys.Cast(Of Integer))
        ' Items added under a counter key count for completion but do not recompute it.
        counted.SetStudentAnswer("c")
        q.GetListItems(2).SetStudentAnswer("d")
        Assert.False(q.IsAnswered)
        ' Answering the item keyed by position is what makes the completion check run and see all
        ' three answered.
        q.GetListItems(0).SetStudentAnswer("x")
        Assert.True(q.IsAnswered)
        counted.SetStudentAnswer("")
        Assert.True(q.IsAnswered)
    End Sub

    <Fact>
    Public Sub ChooseFromListQuestionSharesItsSetAndUpdatesItsRow()
        Dim s As New ChooseFromListSet(MakeRow("ChooseFromListID", 4, "TestID", 1), 1)
        s.AddIncorrect("x")
        s.AddIncorrect("y")
        ' Duplicates are kept, and RemoveIncorrect takes out only the first "x" and ignores a
        ' value that is not present.
        s.AddIncorrect("x")
        s.RemoveIncorrect("x")
        s.RemoveIncorrect("absent")
        Dim wrong As Array = s.GetIncorrect
        wrong.SetValue("changed", 0)
        ' The test expects changing the returned array to leave the set unchanged.
        Assert.Equal(New Object() {"y", "x"}, CType(s.GetIncorrect, Object()))

        Dim row As DataRow = QuestionRow("ChooseFromListID", 4, "CorrectAnswer", "z")
        Dim q As New ChooseFromListQuestion(row, s)
        ' The question holds the very set it was given, not an equal one.
        Assert.Same(s, q.GetParentSet)
        q.SetStudentAnswer("x")
        Assert.True(q.IsAnswered)
        q.SetCorrectAnswer("w")
        q.Update()
        ' A choose-from-list question is expected to write its type as 3.
        Assert.Equal("w 3", Cells(row, "CorrectAnswer", "QuestionType"))
    End Sub

    ''' <summary>
    ''' Each control array gives ScriptureID, ControlType, left, top, width, height, alignment, tab
    ''' index and text, in that order; the extra control row belongs to scripture 3, and the
    ''' returned row is scripture 2.
    ''' </summary>
    Private Shared Function Scriptures(ByVal ParamArray controls()() As Object) As DataRow
        Dim ds As New DataSet
        Dim s As DataTable = ds.Tables.Add("Scriptures")
        s.Columns.Add("ScriptureID", GetType(Integer))
        s.Columns.Add("PaceNumber", GetType(Integer))
        s.Columns.Add("Points", GetType(Double))
        s.Columns.Add("SingleLetter", GetType(Boolean))
        Dim c As DataTable = ds.Tables.Add("ScriptureControls")
        For Each name As String In {"ScriptureID", "ControlType", "ControlLeft", "ControlTop", "ControlWidth", "ControlHeight", "ControlTextAlign", "ControlTabIndex"}
            c.Columns.Add(name, GetType(Integer))
        Next
        c.Columns.Add("ControlText", GetType(String))
        ' Column 0 of both tables is ScriptureID, so each scripture row reaches its own control
        ' rows through this named relation.
        ds.Relations.Add("ScripturesScriptureControls", s.Columns(0), c.Columns(0))
        s.Rows.Add(2, 1001, 10.0, True)
        s.Rows.Add(3, 1002, 10.0, False)
        c.Rows.Add(3, 1, 0, 0, 1, 1, 0, 0, "other scripture")
        For Each values() As Object In controls
            c.Rows.Add(values)
        Next
        Return s.Rows(0)
    End Function

    <Fact>
    Public Sub ScriptureQuestionIsBuiltFromItsControlRows()
        ' Type 0 rows are expected to become labels and type 1 rows text boxes, and the boxes are
        ' ordered by tab index, so "God" (tab 0) comes before "so" even though it is listed later.
        Dim q As New ScriptureQuestion(Scriptures( _
            New Object() {2, 0, 5, 6, 70, 20, ContentAlignment.MiddleRight, 0, "John 3:16"}, _
            New Object() {2, 1, 80, 6, 40, 20, HorizontalAlignment.Center, 1, "so"}, _
            New Object() {2, 1, 130, 6, 40, 20, HorizontalAlignment.Left, 0, "God"}), 5)
        Assert.Equal(5, q.GetQuestionNumber)
        Assert.Equal(TestQuestion.TestQuestionType.Scripture, q.GetQuestionType)
        Assert.Equal({2, 1001, 1, 2}, {q.GetQuestionID, q.GetPaceNumber, q.GetNumLabels, q.GetNumTextBoxes})
        Assert.True(q.IsSingleLetter)
        Dim lbl As ScriptureQuestion.ScriptureControl = q.GetLabel(0)
        Assert.Equal("John 3:16", lbl.Text)
        Assert.Equal(ContentAlignment.MiddleRight, lbl.LabelAlignment)
        Assert.Equal(New Rectangle(5, 6, 70, 20), New Rectangle(lbl.Location, lbl.Size))
        Assert.Equal({"God", "so"}, {q.GetTextBox(0).Text, q.GetTextBox(1).Text})
        Assert.Equal(HorizontalAlignment.Center, q.GetTextBox(1).TextAlignment)
        Assert.False(q.IsAnswered)

        ' The box's answer and the question's answered flag and answer string are each set
        ' separately here, and the question's answer is kept exactly as given, trailing space
        ' included.
        q.GetTextBox(0).StudentAnswer = "God"
        q.SetQuestionAnswered(True)
        q.SetStudentAnswer("God* ")
        Assert.Equal({"God", "God* "}, {q.GetTextBox(0).StudentAnswer, q.GetStudentAnswer})
        Assert.True(q.IsAnswered)
    End Sub

    <Fact>
    Public Sub ScriptureQuestionRefusesTwoBoxesWithOneTabIndex()
        ' Both boxes use tab index 1, which the constructor is expected to refuse.
        Assert.Throws(Of ArgumentException)(Function() New ScriptureQuestion(Scriptures( _
            New Object() {2, 1, 0, 0, 9, 9, 0, 1, "a"}, _
            New Object() {2, 1, 9, 0, 9, 9, 0, 1, "b"}), 1))
    End Sub

    <Fact>
    Public Sub AboutBoxOpensWithItsControlsAndItsLinkClosesIt()
        Dim f As New frmAbout
        f.Show()
        ' Lets the shown form handle its pending messages before its controls are checked.
        Application.DoEvents()
        For Each name As String In {"pnlBackground", "PictureBox1", "lblVersion", "lblDeveloper", "lblCopyright"}
            Assert.True(f.Controls.Find(name, True).Single.Visible, name)
        Next
        Dim link As LinkLabel = CType(f.Controls.Find("lblClose", True).Single, LinkLabel)
        Assert.Equal("Close", link.Text)
        ' OnLinkClicked is protected, so reflection raises the click as a user would, and the form
        ' is expected to end up disposed.
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
            .Invoke(link, New Object() {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Assert.True(f.IsDisposed)
    End Sub

End Class
