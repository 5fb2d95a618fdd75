Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports TestMasterStudent

''' <summary>
''' The Student's jobs (issue 8) through frmMain's and frmTakeTest's own code, then the rules they
''' rest on. Each test starts the program on a fresh data folder holding students and the question
''' bank of <see cref="Bank"/>; dialogs are answered from the queue of Support.Answer.
''' </summary>
Public Class StudentTests
    Implements IDisposable

    ''' <summary>
    ''' Captions and texts of the message boxes answered by Reply, in the order they came up; tests
    ''' read them by index, so Said(0) is the first box of the test.
    ''' </summary>
    Private ReadOnly Said As New List(Of String)
    ''' <summary>
    ''' Only the first exception is kept, so a later failure that follows from it cannot hide the
    ''' cause; Check and Finish rethrow it on the test's own thread.
    ''' </summary>
    Private Failure As Exception

#Region " Helpers "

    ' Drops answers that a failed test left queued; keeps what the forms' event loop catches
    ' (Mono hands an exception of a Load handler there).
    Public Sub New()
        ' The result is ignored here, unlike in Finish, where leftover answers fail the test.
        Answered()
        ' Application.ThreadException is a shared event, so each test instance hooks its own
        ' handler and Dispose unhooks it; otherwise the Caught of earlier instances would keep
        ' receiving exceptions from later tests.
        AddHandler Application.ThreadException, AddressOf Caught
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf Caught
    End Sub

    Private Sub Caught(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        If Failure Is Nothing Then Failure = e.Exception
    End Sub

    ''' <summary>Adds a student with the default colours and returns its ID.</summary>
    Private Shared Function AddStudent(ByVal first As String, ByVal last As String, ByVal password As String) As Integer
        ' Colours are stored as the text of their ARGB integers (Color.Black.ToArgb gives
        ' -16777216), the same form that the settings test builds with ToArgb when it compares a
        ' stored row.
        Query("TMLocal.tmd", "INSERT INTO Students (FirstName, LastName, StudentPassword, ForeColor, BackColor, SelectedColor, AnswerTextColor) VALUES (?, ?, ?, ?, ?, ?, ?)",
              first, last, password, CStr(Color.Black.ToArgb), CStr(Color.White.ToArgb), CStr(Color.Blue.ToArgb), CStr(Color.Black.ToArgb))
        ' The highest StudentID is taken as the new row's ID, which the fresh folder and the
        ' single writer here bear out.
        Return CInt(Query("TMLocal.tmd", "SELECT MAX(StudentID) FROM Students"))
    End Function

    ''' <summary>
    ''' Category Bible > Old Testament > Genesis > Quiz (ten questions of every kind, 10 points each,
    ''' the last the scripture of pace 101) and Empty (no questions); unit Exodus holds only Draft
    ''' (a scripture, no questions).
    ''' </summary>
    Private Shared Sub Bank()
        ' The statements rely on IDs counting from 1 in a fresh database in insertion order:
        ' Genesis is unit 1, Quiz test 1, and the three Lists rows are questions 1 to 3 that
        ' ListItems names by QuestionID. Checked marks A and E as the items to tick,
        ' ListItemPosition gives the right order One, Two, Three, and the two ScriptureControls
        ' rows of ControlType 1 carry tab index 0 and 1, which Scripture uses to fill them.
        For Each sql As String In {
            "INSERT INTO Categories (CategoryName) VALUES ('Bible')",
            "INSERT INTO Subcategories (CategoryID, SubcategoryName) VALUES (1, 'Old Testament')",
            "INSERT INTO Units (SubcategoryID, UnitName) VALUES (1, 'Genesis')",
            "INSERT INTO Units (SubcategoryID, UnitName) VALUES (1, 'Exodus')",
            "INSERT INTO Tests (Scripture, TestName, TestPosition, UnitID) VALUES (101, 'Quiz', 0, 1)",
            "INSERT INTO Tests (Scripture, TestName, TestPosition, UnitID) VALUES (0, 'Empty', 1, 1)",
            "INSERT INTO Tests (Scripture, TestName, TestPosition, UnitID) VALUES (101, 'Draft', 0, 2)",
            "INSERT INTO FillInTheBlank (CorrectAnswer, Points, Question, QuestionNumber, QuestionType, TestID) VALUES ('Paris', 10, 'Capital of France?', 1, 0, 1)",
            "INSERT INTO FillInTheBlank (CorrectAnswer, Points, Question, QuestionNumber, QuestionType, TestID) VALUES ('Let there be light', 10, 'What did God say?', 2, 4, 1)",
            "INSERT INTO MultipleChoice (CorrectAnswer, Incorrect1, Incorrect2, Incorrect3, Points, Question, QuestionNumber, QuestionType, TestID) VALUES ('4', '3', '5', '6', 10, '2 + 2 = ?', 3, 1, 1)",
            "INSERT INTO MultipleChoice (CorrectAnswer, Incorrect1, Incorrect2, Incorrect3, Points, Question, QuestionNumber, QuestionType, TestID) VALUES ('True', 'False', '', '', 10, 'The sky is blue.', 4, 2, 1)",
            "INSERT INTO ChooseFromList (TestID) VALUES (1)",
            "INSERT INTO ChooseFromListQuestions (ChooseFromListID, CorrectAnswer, Points, Question, QuestionNumber, QuestionType) VALUES (1, 'Apple', 10, 'A red fruit', 5, 3)",
            "INSERT INTO ChooseFromListQuestions (ChooseFromListID, CorrectAnswer, Points, Question, QuestionNumber, QuestionType) VALUES (1, 'Banana', 10, 'A yellow fruit', 6, 3)",
            "INSERT INTO ChooseFromListIncorrect (ChooseFromListID, Incorrect) VALUES (1, 'Cherry')",
            "INSERT INTO Lists (Points, Question, QuestionNumber, QuestionType, TestID) VALUES (10, 'Name the colours', 7, 6, 1)",
            "INSERT INTO Lists (Points, Question, QuestionNumber, QuestionType, TestID) VALUES (10, 'Count up', 8, 5, 1)",
            "INSERT INTO Lists (Points, Question, QuestionNumber, QuestionType, TestID) VALUES (10, 'Check the vowels', 9, 7, 1)",
            "INSERT INTO ListItems (Checked, ListItem, ListItemPosition, QuestionID) VALUES (0, 'Red', 0, 1), (0, 'Green', 1, 1), (0, 'One', 0, 2), (0, 'Two', 1, 2), (0, 'Three', 2, 2), (1, 'A', 0, 3), (0, 'B', 1, 3), (1, 'E', 2, 3)",
            "INSERT INTO Scriptures (PaceNumber, Points, SingleLetter) VALUES (101, 10, 0)",
            "INSERT INTO ScriptureControls (ControlHeight, ControlLeft, ControlTabIndex, ControlText, ControlTextAlign, ControlTop, ControlType, ControlWidth, ScriptureID) VALUES (30, 0, 0, 'In the', 1, 0, 0, 100, 1), (30, 110, 0, 'beginning', 0, 0, 1, 150, 1), (30, 270, 1, 'God', 0, 0, 1, 100, 1)"}
            ' The question bank goes to Database.tmd, while students and results go to
            ' TMLocal.tmd.
            Query("Database.tmd", sql)
        Next
    End Sub

    ''' <summary>A fresh data folder with the bank and student Ann Able (password "ann"); returns her ID.</summary>
    Private Shared Function Folder() As Integer
        ' Bank comes after NewDataFolder, because its statements expect empty tables that number
        ' their rows from 1.
        NewDataFolder()
        Bank()
        Return AddStudent("Ann", "Able", "ann")
    End Function

    ''' <summary>Queues an action on the next dialog of type T; a failure is kept and the dialog closed.</summary>
    Private Sub Act(Of T As Form)(ByVal action As Action(Of T))
        ' The dialog runs its own modal loop, so an exception raised in the action would not reach
        ' the test. It is kept instead, and the form is quieted and cancelled so that it closes
        ' without asking and without taking the next queued reply.
        Answer(GetType(T).Name, Sub(f)
                                    Try
                                        action(CType(f, T))
                                    Catch ex As Exception
                                        If Failure Is Nothing Then Failure = ex
                                        Quiet(f)
                                        f.DialogResult = DialogResult.Cancel
                                    End Try
                                End Sub)
    End Sub

    ''' <summary>Queues the answer to the next message box, keeping its "caption: text".</summary>
    Private Sub Reply(ByVal result As DialogResult)
        Answer("MessageBoxForm", Sub(f)
                                     ' E.g. the wrong-password box is kept as "TestMaster:
                                     ' Incorrect Password!".
                                     Said.Add(f.Text & ": " & MessageText(f))
                                     f.DialogResult = result
                                 End Sub)
    End Sub

    ''' <summary>Starts the program, logging on as Ann; returns the main form.</summary>
    Private Function Start() As frmMain
        ' The logon answer is queued before Show, because the main form asks for a logon while it
        ' loads and stays closed if the logon is cancelled.
        Act(Of frmLogon)(Sub(f) LogOn(f, "Ann Able", "ann"))
        Dim main As New frmMain
        main.Show()
        Return main
    End Function

    Private Shared Sub LogOn(ByVal f As frmLogon, ByVal name As String, ByVal password As String)
        ' The name is matched against the whole entry, first name then last; with no match
        ' FindStringExact gives -1 and nothing is selected.
        f.cboStudents.SelectedIndex = f.cboStudents.FindStringExact(name)
        f.txtPassword.Text = password
        f.btnOK.PerformClick()
    End Sub

    ''' <summary>The menu item of test Quiz.</summary>
    Private Shared Function Quiz(ByVal main As frmMain) As ExtendedMenuItem
        ' The path goes by index: the first top menu (Bible), then Old Testament, Genesis and
        ' Quiz. It depends on Bank's order and on categories coming before Help.
        Return CType(main.mnuMain.MenuItems(0).MenuItems(0).MenuItems(0).MenuItems(0), ExtendedMenuItem)
    End Function

    ''' <summary>Opens test Quiz without its modal loop (for the rules), the main form loaded.</summary>
    Private Shared Function Open(ByVal main As frmMain) As frmTakeTest
        ' Show rather than a menu click, so the call returns at once and the test drives the form
        ' itself instead of from a queued answer.
        Dim t As New frmTakeTest(Quiz(main).DatabaseRow)
        t.Show()
        Return t
    End Function

    ''' <summary>A question of the test as the form holds it.</summary>
    Private Shared Function Question(ByVal t As frmTakeTest, ByVal number As Integer) As TestQuestion
        ' The private Questions list is a SortedList keyed by question number, so number is a key
        ' from 1 to 10 (the scripture is 10), not a zero-based index.
        Return CType(CType(t.GetType().GetField("Questions", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(t), SortedList)(number), TestQuestion)
    End Function

    ''' <summary>Puts the items of the put-in-order question on screen in the wanted order with the up and down buttons.</summary>
    Private Shared Sub Order(ByVal t As frmTakeTest, ByVal ParamArray wanted() As String)
        ' The first item is moved down once, so the list has been changed even when it already
        ' shows the wanted order.
        t.lvwPutInOrder.Items(0).Selected = True
        t.btnListItemDown.PerformClick()
        For p As Integer = 0 To wanted.Length - 1
            ' Items are found by the text of their second column.
            Dim item As ListViewItem = t.lvwPutInOrder.Items.Cast(Of ListViewItem)().First(Function(x) x.SubItems(1).Text = wanted(p))
            item.Selected = True
            ' The items placed so far fill positions 0 to p-1, so the wanted item sits at an index
            ' i of p or more, and i - p clicks bring it up to p. For example, i = 2 and p = 0 run
            ' k = 2, 1, which is two clicks.
            For k As Integer = item.Index To p + 1 Step -1
                t.btnListItemUp.PerformClick()
            Next
        Next
    End Sub

    Private Shared Sub Scripture(ByVal t As frmTakeTest, ByVal first As String, ByVal second As String)
        ' The blank with tab index 0 gets first, every other blank gets second; Bank's scripture
        ' has two blanks, with tab index 0 and 1.
        For Each box As TextBox In t.pnlBlanks.Controls.OfType(Of TextBox)()
            box.Text = If(box.TabIndex = 0, first, second)
        Next
    End Sub

    ''' <summary>Adds a completed test of a student; returns its ID.</summary>
    Private Shared Function Completed(ByVal student As Integer, ByVal day As Date, ByVal name As String, ByVal score As Double, ByVal released As Boolean) As Integer
        ' released sets ShowToStudent to 1 or 0; the calendar test shows that only released tests
        ' can be opened in View Results. New is stored as 0.
        Query("TMLocal.tmd", "INSERT INTO CompletedTests (DateCompleted, New, ShowToStudent, StudentID, TestName, TestScore) VALUES (?, 0, ?, ?, ?, ?)", day, If(released, 1, 0), student, name, score)
        Return CInt(Query("TMLocal.tmd", "SELECT MAX(CompletedTestID) FROM CompletedTests"))
    End Function

    ''' <summary>The question-number menu of a test form.</summary>
    Private Shared Function Numbers(ByVal t As frmTakeTest) As ContextMenu
        ' The private context menu holds one entry per question; its items are zero-based, so
        ' MenuItems(6) is question 7.
        Return CType(t.GetType().GetField("mnuQuestions", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(t), ContextMenu)
    End Function

    Private Shared Function Radios(ByVal t As frmTakeTest) As RadioButton()
        ' Returned in on-screen order; a true/false question uses only the first two.
        Return {t.rdoChoice1, t.rdoChoice2, t.rdoChoice3, t.rdoChoice4}
    End Function

    ''' <summary>A key pressed in a control, as its window receives it.</summary>
    Private Shared Sub Press(ByVal c As Control, ByVal key As Keys)
        ' &H100 is the Windows WM_KEYDOWN message, with the key code as wParam; calling
        ' ProcessKeyMessage sends it through the control's own key handling, as a keystroke would.
        CallPrivate(c, "ProcessKeyMessage", Message.Create(c.Handle, &H100, New IntPtr(key), IntPtr.Zero))
    End Sub

    ''' <summary>The mouse wheel rolled over a control (negative: down).</summary>
    Private Shared Sub Roll(ByVal c As Control, ByVal delta As Integer)
        ' A delta of 120 is one notch of the wheel; the position is zero, as only the delta
        ' matters here.
        CallPrivate(c, "OnMouseWheel", New MouseEventArgs(MouseButtons.None, 0, 0, 0, delta))
    End Sub

    ''' <summary>Keeps a test form from asking on close.</summary>
    Private Shared Sub Quiet(ByVal f As Form)
        ' Forms other than the test form have no AskOnClose field, so it is set only when found.
        ' Clearing it lets Close go through without the quit prompt, which would otherwise take a
        ' queued reply.
        Dim ask As FieldInfo = f.GetType().GetField("AskOnClose", BindingFlags.Instance Or BindingFlags.NonPublic)
        If ask IsNot Nothing Then ask.SetValue(f, False)
    End Sub

    ''' <summary>Fails with a failure kept in a dialog's answer.</summary>
    Private Sub Check()
        ' ExceptionDispatchInfo rethrows the kept exception with its original stack trace.
        If Failure IsNot Nothing Then ExceptionDispatchInfo.Capture(Failure).Throw()
    End Sub

    ''' <summary>Closes what is left open, then fails with a failure kept in a dialog or an unused answer.</summary>
    Private Sub Finish(ParamArray forms() As Form)
        ' Forms are closed quietly first, so their close prompts take no answers meant to be
        ' checked below.
        For Each f As Form In forms
            Quiet(f)
            If Not f.IsDisposed Then f.Close()
        Next
        ' A kept failure is reported before the check for unused answers, since a failure usually
        ' leaves answers unused.
        Check()
        Assert.True(Answered(), "a dialog awaited did not come")
    End Sub

#End Region

#Region " Jobs "

    <Fact>
    Public Sub StartEndsWithoutStudentsElseLogonRefusesWrongPassword()
        ' With no student in TMLocal.tmd, the program shows one box and ends; its reply is queued
        ' before Show.
        NewDataFolder()
        Reply(DialogResult.OK)
        Dim empty As New frmMain
        empty.Show()
        Assert.True(empty.IsDisposed OrElse Not empty.Visible)
        Assert.StartsWith("Database Empty: No students", Said(0))

        ' The queue follows the dialogs in order: a logon with a wrong password, its error box,
        ' then the logon again, which must come back with the password cleared before it is
        ' cancelled.
        AddStudent("Ann", "Able", "ann")
        Act(Of frmLogon)(Sub(f) LogOn(f, "Ann Able", "wrong"))
        Reply(DialogResult.OK)
        Act(Of frmLogon)(Sub(f)
                             Assert.Equal("", f.txtPassword.Text)
                             f.btnCancel.PerformClick()
                         End Sub)
        Dim main As New frmMain
        main.Show()
        Assert.True(main.IsDisposed OrElse Not main.Visible)
        ' Said(1), because Said(0) holds the empty-database box of the first half.
        Assert.Equal("TestMaster: Incorrect Password!", Said(1))
        Finish()
    End Sub

    <Fact>
    Public Sub MenusListTestsWithQuestionsThenHelpAndAbout()
        Folder()
        ' An empty help file is enough: Opened reports the path the Help item starts, without
        ' needing the file to open.
        File.WriteAllText("TestMasterHelp.pps", "")
        Dim main As frmMain = Start()
        Dim menus As Menu.MenuItemCollection = main.mnuMain.MenuItems
        Assert.Equal({"Bible", "&Help"}, menus.Cast(Of MenuItem).Select(Function(m) m.Text))
        Assert.Equal("Old Testament", menus(0).MenuItems(0).Text)
        ' Exodus is left out, since its only test, Draft, has no questions.
        Assert.Equal({"Genesis"}, menus(0).MenuItems(0).MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text))
        ' Empty is left out for the same reason.
        Assert.Equal({"Quiz"}, menus(0).MenuItems(0).MenuItems(0).MenuItems.Cast(Of MenuItem).Select(Function(m) m.Text))
        ' Drawn, a popup item's caption starts at the left, past the image bar (the menu set left to
        ' right as the form is; Mono's menu does not take it from the form).
        main.mnuMain.RightToLeft = RightToLeft.No
        ' The bitmap starts out fully transparent black, so each pixel of the bitmap counts as
        ' drawn only after OnDrawItem paints it.
        Using picture As New Bitmap(300, 22), g As Graphics = Graphics.FromImage(picture)
            CallPrivate(menus(0).MenuItems(0), "OnDrawItem", New DrawItemEventArgs(g, SystemInformation.MenuFont, New Rectangle(0, 0, 300, 22), 0, DrawItemState.None))
            ' Columns 24 to 299 (Range(24, 276)) are searched for the first one holding a pixel
            ' with a blue channel below 128, and it must lie between 30 and 60. A caption drawn
            ' from the right, or over the image bar, lands outside that range.
            Assert.InRange(Enumerable.Range(24, 276).First(Function(x) Enumerable.Range(0, 22).Any(Function(y) picture.GetPixel(x, y).B < 128)), 30, 60)
        End Using

        ' The first Help item must open the help file by its full path.
        Assert.Equal(Path.GetFullPath("TestMasterHelp.pps"), Opened(Sub() menus(1).MenuItems(0).PerformClick()))

        ' The About box is closed through its link handler, which the second Help item opens.
        Act(Of frmAbout)(Sub(f) CallPrivate(f, "lblClose_LinkClicked", f, Nothing))
        menus(1).MenuItems(1).PerformClick()
        Finish(main)
    End Sub

    <Fact>
    Public Sub TakingTestOfEveryKindGradesAndStoresIt()
        Dim ann As Integer = Folder()
        Dim main As frmMain = Start()
        ' The whole test is taken inside this action, while the menu click below holds the form in
        ' its modal loop.
        Act(Of frmTakeTest)(
            Sub(t)
                t.txtFibAnswer.Text = "Paris" : t.btnNext.PerformClick()
                t.txtFibAnswer.Text = "Let there be light" : t.btnNext.PerformClick()
                Dim choices() As RadioButton = Radios(t)
                ' The choices come in a shuffled order, so they are sorted before the check and
                ' picked by text below.
                Assert.Equal({"3", "4", "5", "6"}, choices.Select(Function(r) r.Text).OrderBy(Function(s) s))
                choices.First(Function(r) r.Text = "4").Checked = True : t.btnNext.PerformClick()
                ' The true/false question shows only the first two buttons, with True first.
                Assert.Equal({True, True, False, False}, choices.Select(Function(r) r.Visible))
                Assert.Equal("True", t.rdoChoice1.Text)
                t.rdoChoice1.Checked = True : t.btnNext.PerformClick()
                ' Both correct answers and the wrong one are offered for each choose-from-list
                ' question.
                Assert.Equal({"Apple", "Banana", "Cherry"}, t.lstChoose.Items.Cast(Of String))
                t.lstChoose.SelectedItem = "Apple" : t.btnNext.PerformClick()
                t.lstChoose.SelectedItem = "Banana" : t.btnNext.PerformClick()
                t.pnlListItems.Controls(0).Text = "Red" : t.pnlListItems.Controls(1).Text = "Green" : t.btnNext.PerformClick()
                Order(t, "One", "Two", "Three") : t.btnNext.PerformClick()
                t.lvwCheckItems.Items(0).Checked = True : t.lvwCheckItems.Items(2).Checked = True : t.btnNext.PerformClick()
                ' Next on the last question moves on to the scripture tab.
                Assert.Same(t.tabScripture, t.tabTest.SelectedTab)
                ' Graded with the scripture blank, the test is refused with a message; the second
                ' Grade follows the filled blanks and asks for confirmation.
                t.btnGrade.PerformClick()
                Scripture(t, "beginning", "God")
                t.btnGrade.PerformClick()
            End Sub)
        ' Replies in the order of the two boxes: OK to the refusal, Yes to submit.
        Reply(DialogResult.OK)
        Reply(DialogResult.Yes)
        Quiz(main).PerformClick()
        Check()
        Assert.Equal({"TestMaster: There is still one question that needs to be answered.", "TestMaster: Are you sure you want to submit this test for grading?"}, Said)

        ' All ten answers are right, so the score is 10 × 10 = 100. The test is stored under unit
        ' and test name, unreleased and new, and dated today in local time.
        Assert.Equal(1L, Query("TMLocal.tmd", "SELECT COUNT(*) FROM CompletedTests WHERE TestName = 'Genesis Quiz' AND TestScore = 100 AND ShowToStudent = 0 AND New = 1 AND StudentID = ? AND date(DateCompleted) = date('now', 'localtime')", ann))
        ' One answer row per question, as number:type:points:answer. The three list questions keep
        ' an empty answer, since their items are stored in ListItems, and the scripture joins its
        ' blanks with '*'.
        Assert.Equal("1:0:10.0:Paris;2:4:10.0:Let there be light;3:1:10.0:4;4:2:10.0:True;5:3:10.0:Apple;6:3:10.0:Banana;7:6:10.0:;8:5:10.0:;9:7:10.0:;10:8:10.0:beginning*God",
                     Query("TMLocal.tmd", "SELECT group_concat(QuestionNumber || ':' || QuestionType || ':' || PointsAwarded || ':' || ifnull(StudentAnswer, ''), ';') FROM (SELECT a.* FROM Answers a JOIN CompletedTests c ON c.CompletedTestID = a.CompletedTestID ORDER BY QuestionNumber)"))
        ' Each item keeps only what applies to its kind: the typed text, the position put in, or
        ' whether it was ticked.
        Assert.Equal("Red:Red::0;Green:Green::0;One::0:0;Two::1:0;Three::2:0;A:::1;B:::0;E:::1",
                     Query("TMLocal.tmd", "SELECT group_concat(ListItem || ':' || ifnull(l.StudentAnswer, '') || ':' || ifnull(StudentPosition, '') || ':' || ifnull(StudentChecked, ''), ';') FROM (SELECT l.* FROM ListItems l JOIN Answers a ON a.AnswerID = l.AnswerID ORDER BY QuestionNumber, ListItemPosition) l"))
        Assert.Equal(1, main.lvwTests.Items.Count)
        ' The new test is shown in gray because it is not released; the calendar test shows
        ' released ones in dark blue.
        Assert.Equal(Color.Gray, main.lvwTests.Items(0).ForeColor)
        Finish(main)
    End Sub

    ''' <summary>
    ''' Issue 11: the list items of a stored test hold No, not Null, where the Student leaves a Yes/No
    ''' value unset, so the Admin's Delete Test removes the test with its answers and items.
    ''' </summary>
    <Fact>
    Public Sub StoredTestWithListItemsIsDeletedByTheAdmin()
        NewDataFolder()
        For Each sql As String In {
            "INSERT INTO Categories (CategoryName) VALUES ('Bible')",
            "INSERT INTO Subcategories (CategoryID, SubcategoryName) VALUES (1, 'Old Testament')",
            "INSERT INTO Units (SubcategoryID, UnitName) VALUES (1, 'Genesis')",
            "INSERT INTO Tests (Scripture, TestName, TestPosition, UnitID) VALUES (0, 'Quiz', 0, 1)",
            "INSERT INTO Lists (Points, Question, QuestionNumber, QuestionType, TestID) VALUES (50, 'Count up', 1, 5, 1), (50, 'Name a colour', 2, 6, 1)",
            "INSERT INTO ListItems (Checked, ListItem, ListItemPosition, QuestionID) VALUES (0, 'One', 0, 1), (0, 'Two', 1, 1), (0, 'Red', 0, 2)"}
            Query("Database.tmd", sql)
        Next
        AddStudent("Ann", "Able", "ann")
        Dim main As frmMain = Start()
        Act(Of frmTakeTest)(Sub(t)
                                Order(t, "One", "Two") : t.btnNext.PerformClick()
                                t.pnlListItems.Controls(0).Text = "Red"
                                t.btnGrade.PerformClick()
                            End Sub)
        ' One Yes, to the submit prompt: no question is left unanswered.
        Reply(DialogResult.Yes)
        Quiz(main).PerformClick()
        Finish(main)
        ' Three item rows are stored: two for the ordered question and one for the named colour.
        Assert.Equal(3L, Query("TMLocal.tmd", "SELECT COUNT(*) FROM ListItems"))

        ' The Admin program asks for its password when it starts.
        Answer("frmEnterPassword", "txtPassword", "password", "btnOK")
        Dim admin As New TestMasterAdmin.frmMain
        admin.Show()
        ' The first view lists the stored test, so it can be selected and deleted.
        admin.cboView.SelectedIndex = 0
        admin.lvwTests.Items(0).Selected = True
        Reply(DialogResult.Yes)
        admin.btnDeleteTest.PerformClick()
        ' Closing the Admin may raise no dialog beyond the queued exit menu, which is answered No.
        Assert.Empty(Unasked(Sub()
                                 Answer("frmExitMenu", DialogResult.No)
                                 admin.Close()
                             End Sub))
        Finish()
        ' The test, its answers and its list items must all be gone.
        Assert.Equal("0,0,0", Query("TMLocal.tmd", "SELECT (SELECT COUNT(*) FROM CompletedTests) || ',' || (SELECT COUNT(*) FROM Answers) || ',' || (SELECT COUNT(*) FROM ListItems)"))
    End Sub

    <Fact>
    Public Sub TakingTestMovesByButtonsWheelKeysAndMenuAndQuitAsks()
        Folder()
        Dim main As frmMain = Start()
        Act(Of frmTakeTest)(
            Sub(t)
                Assert.Equal("Question 1 of 10", t.pnlQuestionNumber.Text)
                Assert.Equal(0, t.pbarProgress.ProgressValue)
                t.txtFibAnswer.Text = "Paris" : t.btnNext.PerformClick()
                Assert.Equal("Question 2 of 10", t.pnlQuestionNumber.Text)
                ' One question answered of ten gives 10 on the progress bar.
                Assert.Equal(10, t.pbarProgress.ProgressValue)
                t.btnPrevious.PerformClick()
                Assert.Equal("Paris", t.txtFibAnswer.Text)
                ' Previous on question 1 wraps round to the last question.
                t.btnPrevious.PerformClick()
                Assert.Equal("Question 10 of 10", t.pnlQuestionNumber.Text)
                ' Rolling the wheel down moves forward, wrapping from 10 to 1.
                Roll(t, -120)
                Assert.Equal("Question 1 of 10", t.pnlQuestionNumber.Text)
                ' Over the answer box the wheel moves as well: two notches down and one up go 1 →
                ' 2 → 3 → 2.
                Roll(t.txtFibAnswer, -120)
                Roll(t.txtFibAnswer, -120)
                Roll(t.txtFibAnswer, 120)
                Assert.Equal("Question 2 of 10", t.pnlQuestionNumber.Text)
                Press(t.txtFibAnswer, Keys.PageDown)
                Assert.Equal("Question 3 of 10", t.pnlQuestionNumber.Text)
                Press(t.rdoChoice1, Keys.PageUp)
                Assert.Equal("Question 2 of 10", t.pnlQuestionNumber.Text)
                ' Zero-based, so entry 6 jumps to question 7, which is a list question.
                Numbers(t).MenuItems(6).PerformClick()
                Assert.Equal("Question 7 of 10", t.pnlQuestionNumber.Text)
                Assert.Same(t.tabListItems, t.tabTest.SelectedTab)
                Dim menu As ContextMenu = Numbers(t)
                Assert.Equal(" 1 - Capital of France?", menu.MenuItems(0).Text)
                Assert.Equal("Scripture", menu.MenuItems(9).Text)
                ' Only question 1, answered with Paris, is ticked in the menu.
                Assert.Equal({True, False, False, False, False, False, False, False, False, False}, menu.MenuItems.Cast(Of MenuItem).Select(Function(m) m.Checked))
                ' The entry of the current question is the default item.
                Assert.True(menu.MenuItems(6).DefaultItem)
                ' The first quit prompt is answered No, so the form stays open; the second is
                ' answered Yes.
                t.Close()
                Assert.True(t.Visible)
                t.Close()
            End Sub)
        Reply(DialogResult.No)
        Reply(DialogResult.Yes)
        Quiz(main).PerformClick()
        Check()
        Assert.Equal(Enumerable.Repeat("TestMaster: Are you sure you want to quit this test?  Your answers will not be saved.", 2), Said)
        Assert.Equal(0L, Query("TMLocal.tmd", "SELECT COUNT(*) FROM CompletedTests"))
        Finish(main)
    End Sub

    <Fact>
    Public Sub QuittingProtectedTestAsksAdminPassword()
        Folder()
        ' With ProtectQuitTest set, quitting needs the Admin password instead of a yes/no prompt,
        ' so no Reply is queued.
        Query("TMLocal.tmd", "UPDATE Settings SET ProtectQuitTest = 1")
        Dim main As frmMain = Start()
        Act(Of frmTakeTest)(
            Sub(t)
                ' The password dialog is cancelled on the first close, so the form stays; on the
                ' second it gets the password and the form closes.
                t.Close()
                Assert.True(t.Visible)
                t.Close()
            End Sub)
        Answer("frmEnterPassword", DialogResult.Cancel)
        Answer("frmEnterPassword", "txtPassword", "password", "btnOK")
        Quiz(main).PerformClick()
        Check()
        Assert.True(main.Visible)
        Assert.Equal(0L, Query("TMLocal.tmd", "SELECT COUNT(*) FROM CompletedTests"))
        Finish(main)
    End Sub

    <Fact>
    Public Sub BeginningProtectedTestAsksAdminPassword()
        Folder()
        Query("TMLocal.tmd", "UPDATE Settings SET ProtectBeginTest = 1")
        Dim main As frmMain = Start()
        ' A cancelled password opens no test, so only this one answer is used.
        Answer("frmEnterPassword", DialogResult.Cancel)
        Quiz(main).PerformClick()
        Check()
        Assert.True(Answered())
        Dim name As String = Nothing
        Answer("frmEnterPassword", "txtPassword", "password", "btnOK")
        Act(Of frmTakeTest)(
            Sub(t)
                ' The test form shows the unit and test name, "Genesis Quiz".
                name = t.pnlTestName.Text
                t.Close()
            End Sub)
        Reply(DialogResult.Yes)
        Quiz(main).PerformClick()
        Check()
        Assert.Equal("Genesis Quiz", name)
        Finish(main)
    End Sub

    <Fact>
    Public Sub CalendarBoldsTestDaysListsScoresAndViewsReleasedResults()
        Dim ann As Integer = Folder()
        Dim earlier As New Date(2024, 3, 21)
        ' Two tests today, one released and one not, one of Ann's on an earlier day, and one of
        ' Bob's, which must not show for Ann.
        Dim released As Integer = Completed(ann, Today, "Genesis Quiz", 87.5, True)
        Completed(ann, Today, "Genesis Draft", 50, False)
        Completed(ann, earlier, "Exodus Quiz", 70, True)
        Completed(AddStudent("Bob", "Baker", "bob"), Today.AddDays(-5), "Exodus Test", 90, True)
        ' The released test gets an answer row, so its results have something to show.
        Query("TMLocal.tmd", "INSERT INTO Answers (CompletedTestID, CorrectAnswer, PointsAvailable, PointsAwarded, Question, QuestionNumber, QuestionType, StudentAnswer) VALUES (?, 'Paris', 100, 87.5, 'Capital of France?', 1, 0, 'Paris')", released)
        Dim main As frmMain = Start()
        ' Only Ann's days are bolded; Bob's day five days ago is not.
        Assert.Equal({earlier, Today}, main.calTests.BoldedDates.OrderBy(Function(d) d))
        Dim items As ListViewItem() = main.lvwTests.Items.Cast(Of ListViewItem)().OrderBy(Function(i) i.SubItems(1).Text).ToArray()
        Assert.Equal({"Genesis Draft", "Genesis Quiz"}, items.Select(Function(i) i.SubItems(1).Text))
        ' The unreleased test shows no score column, so it has 2 sub-items against 3.
        Assert.Equal({2, 3}, items.Select(Function(i) i.SubItems.Count))
        ' The score is shown with two decimals and a percent sign.
        Assert.Equal("87.50%", items(1).SubItems(2).Text)
        Assert.Equal({Color.Gray, Color.DarkBlue}, items.Select(Function(i) i.ForeColor))
        items(0).Selected = True
        ' View Results is only enabled for a released test.
        Assert.False(main.btnViewResults.Enabled)
        items(1).Selected = True
        Assert.True(main.btnViewResults.Enabled)
        Dim score As String = Nothing
        Act(Of frmTestResults)(
            Sub(r)
                score = r.lblScore.Text
                r.btnClose.PerformClick()
            End Sub)
        main.btnViewResults.PerformClick()
        Check()
        Assert.Equal("87.50%", score)
        ' Picked on a machine whose dates read day first (21/03/2024).
        InCulture("en-GB", Sub() main.calTests.SelectionStart = earlier)
        ' Picking a day lists that day's tests only.
        Assert.Equal({"Exodus Quiz 70.00%"}, main.lvwTests.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & " " & i.SubItems(2).Text))
        Finish(main)
    End Sub

    <Fact>
    Public Sub SettingsSavePasswordAndColoursForTheNextTest()
        Dim ann As Integer = Folder()
        Dim main As frmMain = Start()
        ' Question text, chosen answer, background, answer text: in the order of the four pickers.
        Dim picks() As Color = {Color.DarkRed, Color.Green, Color.LightYellow, Color.Navy}
        Dim settings As frmSettings = Nothing
        Act(Of frmSettings)(
            Sub(s)
                settings = s
                Assert.Equal("ann", s.txtPassword1.Text)
                ' Each handler opens a colour dialog, answered from the four DialogForm answers in
                ' turn; the answer box is opened by MouseDown instead of a click.
                Click(s, "lblExQuestion_Click")
                Click(s, "rdoExAnswer_Click")
                Click(s, "pnlExample_Click")
                CallPrivate(s, "txtExAnswer_MouseDown", s.txtExAnswer, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                s.txtPassword1.Text = "secret"
                ' Mismatched passwords give an error box, and the second frmSettings answer
                ' changes only the confirmation to match.
                s.txtPassword2.Text = "secrets"
                s.btnOK.PerformClick()
            End Sub)
        For Each pick As Color In picks
            Answer("DialogForm", Sub(d)
                                     ' The pick is written to the settings form's own colour
                                     ' dialog, which the form reads after the dialog returns OK.
                                     settings.dlgColors.Color = pick
                                     d.DialogResult = DialogResult.OK
                                 End Sub)
        Next
        Reply(DialogResult.OK)
        Act(Of frmSettings)(
            Sub(s)
                s.txtPassword2.Text = "secret"
                s.btnOK.PerformClick()
            End Sub)
        main.btnSettings.PerformClick()
        Check()
        Assert.Equal({"Password Error: The passwords you entered do not match."}, Said)
        ' The columns are not in picker order: BackColor holds the third pick and SelectedColor
        ' the second.
        Assert.Equal(String.Join(" ", "secret", picks(0).ToArgb, picks(2).ToArgb, picks(1).ToArgb, picks(3).ToArgb),
                     Query("TMLocal.tmd", "SELECT StudentPassword || ' ' || ForeColor || ' ' || BackColor || ' ' || SelectedColor || ' ' || AnswerTextColor FROM Students WHERE StudentID = ?", ann))
        Dim seen As Integer() = Nothing
        Act(Of frmTakeTest)(
            Sub(t)
                ' Read in picker order, so the form must apply each stored colour to its own part.
                seen = {t.tabFIB.ForeColor.ToArgb, t.rdoChoice1.CheckColor.ToArgb, t.tabFIB.BackColor.ToArgb, t.txtFibAnswer.ForeColor.ToArgb}
                t.Close()
            End Sub)
        Reply(DialogResult.Yes)
        Quiz(main).PerformClick()
        Check()
        Assert.Equal(picks.Select(Function(c) c.ToArgb), seen)
        Finish(main)
    End Sub

    ''' <summary>
    ''' Issue 20: a save the database refuses (a trigger stands in for a locked file) keeps the change
    ''' in memory, and the next save stores it.
    ''' </summary>
    <Fact>
    Public Sub SettingsRefusedByTheDatabaseAreSavedNextTime()
        Dim ann As Integer = Folder()
        ' The trigger aborts every update of Students with a message holding "database is locked".
        Query("TMLocal.tmd", "CREATE TRIGGER Refuse BEFORE UPDATE ON Students BEGIN SELECT RAISE(ABORT, 'database is locked'); END")
        Dim main As frmMain = Start()
        Act(Of frmSettings)(Sub(s)
                                s.txtPassword1.Text = "secret" : s.txtPassword2.Text = "secret"
                                s.btnOK.PerformClick()
                            End Sub)
        Reply(DialogResult.OK)
        main.btnSettings.PerformClick()
        Check()
        ' The refused save shows exactly one box, which carries the database's message.
        Assert.Contains("database is locked", Said.Single())
        ' The student row in memory keeps the new password even though the save failed.
        Assert.Equal("secret", CurStudentRow("StudentPassword"))
        Query("TMLocal.tmd", "DROP TRIGGER Refuse")
        ' With nothing changed in the dialog, OK must still store the change kept from the refused
        ' save.
        Act(Of frmSettings)(Sub(s) s.btnOK.PerformClick())
        main.btnSettings.PerformClick()
        Check()
        Assert.Equal("secret", Query("TMLocal.tmd", "SELECT StudentPassword FROM Students WHERE StudentID = ?", ann))
        Finish(main)
    End Sub

    <Fact>
    Public Sub LogOffThenLogOnAsAnotherStudent()
        Dim ann As Integer = Folder()
        AddStudent("Bob", "Baker", "bob")
        Completed(ann, Today, "Genesis Quiz", 80, True)
        Dim main As frmMain = Start()
        Assert.Equal(1, main.lvwTests.Items.Count)
        ' The logon answer is queued before Log Off, which shows the logon dialog again.
        Act(Of frmLogon)(Sub(f) LogOn(f, "Bob Baker", "bob"))
        main.btnLogOff.PerformClick()
        Check()
        Assert.True(main.Visible)
        Assert.Equal("Bob Baker", main.lblStudentName.Text)
        ' Bob has no completed tests, so Ann's are cleared from the list.
        Assert.Equal(0, main.lvwTests.Items.Count)
        Assert.Equal("Bob", CurStudentRow("FirstName"))
        ' The current student row and the menu's test rows must still belong to their tables after
        ' the reload.
        Assert.NotEqual(DataRowState.Detached, CurStudentRow.RowState)
        Assert.NotEqual(DataRowState.Detached, Quiz(main).DatabaseRow.RowState)
        Finish(main)
    End Sub

    <Fact>
    Public Sub ExitCompactsBothDatabases()
        Folder()
        Dim main As frmMain = Start()
        Dim files() As String = {"Database.tmd", "TMLocal.tmd"}
        For Each db As String In files
            ' 100 rows of 4000 random bytes, about 400 KB, are created and dropped, leaving free
            ' pages behind.
            Query(db, "CREATE TABLE Junk AS WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i + 1 FROM n WHERE i < 100) SELECT randomblob(4000) AS b FROM n")
            Query(db, "DROP TABLE Junk")
            Assert.True(CLng(Query(db, "PRAGMA freelist_count")) > 0)
        Next
        main.btnExit.PerformClick()
        ' Exit closes the main form for good instead of hiding it.
        Assert.True(main.IsDisposed)
        ' Exit must compact both files, leaving no free pages.
        Assert.Equal({0L, 0L}, files.Select(Function(db) CLng(Query(db, "PRAGMA freelist_count"))))
        ' Compacting may leave no other .tmd files in the folder.
        Assert.Equal(files, Directory.GetFiles(".", "*.tmd").Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        Finish()
    End Sub

#End Region

#Region " Rules "

    <Fact>
    Public Sub GradingGivesExactAnswersFullPointsAndListsTheirShare()
        Folder()
        Dim main As frmMain = Start()
        ' Open shows the form without a modal loop, so each step and its result can be checked
        ' directly.
        Dim t As frmTakeTest = Open(main)
        ' Grading is exact: a lower-case "paris" and an added "!" both earn 0.
        t.txtFibAnswer.Text = "paris" : t.btnNext.PerformClick()
        t.txtFibAnswer.Text = "Let there be light!" : t.btnNext.PerformClick()
        Radios(t).First(Function(r) r.Text = "4").Checked = True : t.btnNext.PerformClick()
        ' The second button holds False on the true/false question, so it earns 0.
        t.rdoChoice2.Checked = True : t.btnNext.PerformClick()
        t.lstChoose.SelectedItem = "Banana" : t.btnNext.PerformClick()
        t.lstChoose.SelectedItem = "Banana" : t.btnNext.PerformClick()
        ' One of the two colours is right, so 5 of 10 points.
        t.pnlListItems.Controls(0).Text = "Red" : t.pnlListItems.Controls(1).Text = "Blue" : t.btnNext.PerformClick()
        ' Only Three ends up in its right place, so 10 × 1/3 ≈ 3.333.
        Order(t, "Two", "One", "Three") : t.btnNext.PerformClick()
        ' Only A is ticked, so A and B are right but E is missed: 10 × 2/3 ≈ 6.667.
        t.lvwCheckItems.Items(0).Checked = True : t.btnNext.PerformClick()
        Scripture(t, "", "god")
        Reply(DialogResult.Yes)
        t.btnGrade.PerformClick()
        Assert.True(t.IsDisposed)

        ' The stored test is read from the in-memory table as its one added row.
        Dim test As DataRow = tblCompletedTests.Select("", "", DataViewRowState.Added).Single()
        Dim answers() As DataRow = test.GetChildRows(CompletedTests_Answers)
        Assert.Equal({0, 0, 10, 0, 0, 10, 5, 3.333, 6.667, 0}, answers.Select(Function(a) Math.Round(CDbl(a("PointsAwarded")), 3)))
        ' The score is the sum of points awarded: 10 + 10 + 5 + 3.333 + 6.667 = 35.
        Assert.Equal(35, CDbl(test("TestScore")), 6)
        ' For the scripture, Question holds the pace number, and the answer joins the empty first
        ' blank and "god" as " *god".
        Assert.Equal({"101", " *god"}, {answers(9)("Question"), answers(9)("StudentAnswer")})
        Dim items = answers.Skip(6).Take(3).SelectMany(Function(a) a.GetChildRows(Answers_ListItems)).Select(Function(i) String.Join(":", i("ListItem"), i("StudentAnswer"), i("StudentPosition"), i("CorrectChecked"), i("StudentChecked")))
        ' Positions show what was put in, with Two at 0 and One at 1; the ticks keep both the
        ' right and the student's state.
        Assert.Equal({"Red:Red:::", "Green:Blue:::", "One::1::", "Two::0::", "Three::2::", "A:::True:True", "B:::False:False", "E:::True:False"}, items)
        Finish(main)
    End Sub

    <Fact>
    Public Sub QuestionsCountAsAnsweredOnlyWhenComplete()
        Folder()
        Dim main As frmMain = Start()
        Dim t As frmTakeTest = Open(main)
        t.txtFibAnswer.Text = "Paris" : t.btnNext.PerformClick() : t.btnPrevious.PerformClick()
        ' Clearing the answer makes question 1 unanswered again.
        t.txtFibAnswer.Text = "" : t.btnNext.PerformClick()
        Numbers(t).MenuItems(2).PerformClick()
        t.rdoChoice4.Checked = True : t.btnNext.PerformClick()
        ' The choice made on question 3 is not carried over to the true/false question 4.
        Assert.Equal({False, False, False, False}, Radios(t).Select(Function(r) r.Checked))
        t.btnNext.PerformClick()
        Numbers(t).MenuItems(6).PerformClick()
        ' Only one of the two blanks is filled, so the list question stays unanswered.
        t.pnlListItems.Controls(0).Text = "Red" : t.btnNext.PerformClick()
        t.btnNext.PerformClick()
        ' Moving away and back records the tick, so question 9 counts as answered.
        t.lvwCheckItems.Items(1).Checked = True : t.btnPrevious.PerformClick() : t.btnNext.PerformClick()
        Assert.True(Question(t, 9).IsAnswered)
        ' With nothing ticked, question 9 is no longer answered.
        t.lvwCheckItems.Items(1).Checked = False : t.btnNext.PerformClick()
        Scripture(t, "", "God")
        Reply(DialogResult.OK)
        t.btnGrade.PerformClick()
        ' Only questions 3 and 10 count: the scripture counts with just its second blank filled,
        ' while an untouched order question does not.
        Assert.Equal({False, False, True, False, False, False, False, False, False, True}, Enumerable.Range(1, 10).Select(Function(n) Question(t, n).IsAnswered))
        ' Two of ten answered gives 20.
        Assert.Equal(20, t.pbarProgress.ProgressValue)
        Assert.Equal({"TestMaster: There are still 8 questions that need to be answered."}, Said)
        ' Grading was refused, so t is still open and is closed here.
        Finish(main, t)
    End Sub

#End Region

End Class
