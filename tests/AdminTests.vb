Imports System.IO
Imports System.Reflection
Imports TestMasterAdmin

''' <summary>
''' The teacher's program (003) through frmMain's own code: its jobs first, then the rules they rest on.
''' </summary>
Public Class AdminTests

    ''' <summary>
    ''' These flags reach private instance fields through reflection; AnswerFile uses them to get at
    ''' the file dialog's own fields, which have no public access.
    ''' </summary>
    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

#Region "Helpers"

    ''' <summary>Shows a new main window, answering the logon with the shipped password.</summary>
    Private Shared Function Start(Optional ByVal password As String = "password") As frmMain
        ' The answer is queued before Show because the logon comes up while the main window is
        ' being shown; queued the other way round, the logon would find nothing set up to answer
        ' it.
        Answer("frmEnterPassword", "txtPassword", password, "btnOK")
        Dim main As New frmMain
        main.Show()
        Assert.True(Answered())
        Return main
    End Function

    ''' <summary>Closes the main window through the exit menu's Exit (save without backup).</summary>
    Private Shared Sub Quit(ByVal main As frmMain)
        ' The exit menu is answered with No, which these tests use for saving without a backup;
        ' ExitMenuCancelStaysBackupSavesAndBacksUpExitSaves shows that Cancel keeps the window
        ' open and Yes asks for a backup file first.
        Answer("frmExitMenu", DialogResult.No)
        main.Close()
        Assert.True(Answered())
    End Sub

    Private Shared Function NewKey(ByVal sql As String, ParamArray values() As Object) As Integer
        ' The extra SELECT runs in the same call as the insert, so Query gives back SQLite's rowid
        ' for the row just added; for these tables that rowid is the integer key the other helpers
        ' and asserts use.
        Return CInt(Query("TMLocal.tmd", sql & "; SELECT last_insert_rowid()", values))
    End Function

    Private Shared Function AddStudent(ByVal first As String, ByVal last As String) As Integer
        ' The password starts as 'secret', not 'password', so the reset test can see the reset
        ' change it; the four colour columns are given '0' only so the row has a value for each of
        ' them.
        Return NewKey("INSERT INTO Students(FirstName, LastName, StudentPassword, ForeColor, BackColor, SelectedColor, AnswerTextColor) VALUES (?, ?, 'secret', '0', '0', '0', '0')", first, last)
    End Function

    Private Shared Function AddTest(ByVal student As Integer, ByVal name As String, ByVal daysAgo As Integer, ByVal isNew As Boolean, ByVal shown As Boolean, Optional ByVal score As Double = 0) As Integer
        ' The completion date is counted back from today, so daysAgo 3 stores the date three days
        ' before the test runs; a score of 80 is listed as "80.00%".
        Return NewKey("INSERT INTO CompletedTests(StudentID, TestName, DateCompleted, New, ShowToStudent, TestScore) VALUES (?, ?, ?, ?, ?, ?)", student, name, Today.AddDays(-daysAgo), isNew, shown, score)
    End Function

    Private Shared Function AddAnswer(ByVal test As Integer, ByVal number As Integer, ByVal correct As String, ByVal given As String, ByVal awarded As Double) As Integer
        ' Every answer is worth 50 points, so two answers awarded 50 and 0 give 50 of 100 points,
        ' which the results form shows as "50.00%".
        Return NewKey("INSERT INTO Answers(CompletedTestID, QuestionNumber, QuestionType, Question, CorrectAnswer, StudentAnswer, PointsAvailable, PointsAwarded) VALUES (?, ?, 0, ?, ?, ?, 50, ?)", test, number, "Question " & number, correct, given, awarded)
    End Function

    ''' <summary>The test names the list shows, in order.</summary>
    Private Shared Function Listed(ByVal main As frmMain) As String
        ' Column 3 of the list is the test name; CompletedTestsListByStudentViewAndDay shows 1 as
        ' the student, 2 as the date and 4 as the score.
        Return String.Join(",", main.lvwTests.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text))
    End Function

    ''' <summary>Answers the next message box with result, keeping its text in said.</summary>
    Private Shared Sub AnswerBox(ByVal said As List(Of String), ByVal result As DialogResult)
        ' The message text is kept before the result is set, so a test can later check the wording
        ' of each box it answered.
        Answer("MessageBoxForm", Sub(f)
                                     said.Add(MessageText(f))
                                     f.DialogResult = result
                                 End Sub)
    End Sub

    ''' <summary>Answers the next file dialog (Mono's DialogForm) by typing name and pressing Open/Save.</summary>
    Private Shared Sub AnswerFile(ByVal name As String)
        Answer("DialogForm", Sub(f)
                                 ' The dialog form keeps its FileDialog in a private field named
                                 ' owner; the file name box and the Open/Save button are then read
                                 ' from that FileDialog's own private fields.
                                 Dim dialog As Object = f.GetType().GetField("owner", Hidden).GetValue(f)
                                 ' The whole path is typed into the name box, so the folder the
                                 ' dialog starts in does not matter.
                                 CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = name
                                 CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(dialog), Button).PerformClick()
                             End Sub)
    End Sub

    Private Shared Sub AnswerStudentName(ByVal first As String, ByVal last As String, Optional ByVal shown As List(Of String) = Nothing)
        Answer("frmStudentName", Sub(f)
                                     Dim n As frmStudentName = CType(f, frmStudentName)
                                     ' The names are recorded before they are overwritten, so a
                                     ' caller can see what the form was opened with, such as the
                                     ' current name on a rename.
                                     If shown IsNot Nothing Then shown.Add(n.txtFirstName.Text & " " & n.txtLastName.Text)
                                     n.txtFirstName.Text = first
                                     n.txtLastName.Text = last
                                     n.btnOK.PerformClick()
                                 End Sub)
    End Sub

#End Region

#Region "Jobs"

    <Fact>
    Public Sub StartAsksAdminPasswordAndRefusesWrongOne()
        NewDataFolder()
        ' Answers are used in the order the forms come up: the wrong password brings an error box,
        ' that box is answered OK, and the logon then comes back for the right password that Start
        ' queues.
        Answer("frmEnterPassword", "txtPassword", "wrong", "btnOK")
        Answer("MessageBoxForm", DialogResult.OK)
        Dim main As frmMain = Start()
        Assert.True(main.Visible)
        Quit(main)
    End Sub

    <Fact>
    Public Sub StartCancelledAtLogonCloses()
        NewDataFolder()
        ' With the logon cancelled, the main window is expected to be disposed rather than shown.
        Answer("frmEnterPassword", DialogResult.Cancel)
        Dim main As New frmMain
        main.Show()
        Assert.True(Answered())
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub CompletedTestsListByStudentViewAndDay()
        NewDataFolder()
        Dim ann As Integer = AddStudent("Ann", "Avery")
        Dim bob As Integer = AddStudent("Bob", "Brown")
        AddTest(ann, "A-new", 0, True, True, 80)
        AddTest(ann, "A-hidden", 1, False, False)
        AddTest(bob, "B-old", 2, False, True)
        ' The day count is worked out from 5 March 2024 so this test's date is fixed; the en-GB
        ' step below looks for it by that date.
        AddTest(bob, "B-march", (Today - New Date(2024, 3, 5)).Days, False, True)
        Dim main As frmMain = Start()
        ' Starts with all students and the new tests, new ones green.
        Assert.Equal("All Students", main.cboStudents.Text)
        Assert.Equal("A-new", Listed(main))
        With main.lvwTests.Items(0)
            Assert.Equal(Color.Green, .ForeColor)
            Assert.Equal("Ann Avery", .SubItems(1).Text)
            Assert.Equal(Format(Today, "MMM/dd/yyyy"), .SubItems(2).Text)
            Assert.Equal("80.00%", .SubItems(4).Text)
        End With
        ' All, newest first; the hidden one bold, old ones not green.
        main.cboView.SelectedIndex = 0
        ' In view 0 (all tests) the tests are listed newest first: 0, 1, 2 days ago, then the
        ' March one; view 2 lists only hidden tests.
        Assert.Equal("A-new,A-hidden,B-old,B-march", Listed(main))
        Assert.Equal({False, True, False, False}, main.lvwTests.Items.Cast(Of ListViewItem).Select(Function(i) i.Font.Bold).ToArray())
        Assert.NotEqual(Color.Green, main.lvwTests.Items(2).ForeColor)
        main.cboView.SelectedIndex = 2
        Assert.Equal("A-hidden", Listed(main))
        ' One student.
        main.cboStudents.SelectedIndex = 2
        ' Student index 2 is Bob (0 is All Students, 1 Ann), and Bob has no hidden test, so the
        ' hidden view is empty.
        Assert.Equal("", Listed(main))
        main.cboView.SelectedIndex = 0
        Assert.Equal("B-old,B-march", Listed(main))
        ' By date with the day buttons.
        main.cboStudents.SelectedIndex = 0
        Assert.False(main.pnlCalendar.Visible)
        ' View 3 shows the calendar panel and lists only tests completed on the chosen day,
        ' starting today.
        main.cboView.SelectedIndex = 3
        Assert.True(main.pnlCalendar.Visible)
        Assert.Equal("A-new", Listed(main))
        ' Each day button moves one day: back to yesterday (A-hidden), back to two days ago
        ' (B-old), then forward again.
        main.btnPreviousDay.PerformClick()
        Assert.Equal("A-hidden", Listed(main))
        main.btnPreviousDay.PerformClick()
        Assert.Equal("B-old", Listed(main))
        main.btnNextDay.PerformClick()
        Assert.Equal("A-hidden", Listed(main))
        ' The same day where dates are written day first.
        InCulture("en-GB", Sub()
                               ' Under en-GB, 5 March is written 05/03/2024; finding B-march shows
                               ' the day is not read as 3 May.
                               main.dtpDate.Value = New Date(2024, 3, 5)
                               Assert.Equal("B-march", Listed(main))
                           End Sub)
        Quit(main)
    End Sub

    <Fact>
    Public Sub AutoHideAtStartHidesTestsOlderThanItsDays()
        NewDataFolder()
        ' With NumAutoHideDays 3, a test exactly 3 days old must stay shown, and only the
        ' 4-day-old one gets hidden.
        Query("TMLocal.tmd", "UPDATE Settings SET AutoHideTests = ?, NumAutoHideDays = ?", True, 3)
        Dim ann As Integer = AddStudent("Ann", "Avery")
        Dim kept As Integer = AddTest(ann, "Three days", 3, False, True)
        Dim old As Integer = AddTest(ann, "Four days", 4, False, True)
        Dim main As frmMain = Start()
        main.cboView.SelectedIndex = 2
        ' The hide at start shows straight away in the hidden view; the checks after Quit show it
        ' is also written to the database on exit.
        Assert.Equal("Four days", Listed(main))
        Quit(main)
        Assert.False(CBool(Query("TMLocal.tmd", "SELECT ShowToStudent FROM CompletedTests WHERE CompletedTestID = ?", old)))
        Assert.True(CBool(Query("TMLocal.tmd", "SELECT ShowToStudent FROM CompletedTests WHERE CompletedTestID = ?", kept)))
    End Sub

    <Fact>
    Public Sub StudentsNewRenameResetPasswordAndMove()
        NewDataFolder()
        AddStudent("Ann", "Avery")
        AddStudent("Cy", "Cole")
        Dim main As frmMain = Start()
        ' Rename starts disabled because All Students is selected at start.
        Assert.False(main.mnuRenameStudent.Enabled)
        ' A student added through the menu becomes the selected student, which enables rename.
        AnswerStudentName("Bob", "Brown")
        Click(main, "mnuNewStudent_Click")
        Assert.Equal("Bob Brown", main.cboStudents.Text)
        Assert.True(main.mnuRenameStudent.Enabled)
        Dim shown As New List(Of String)
        AnswerStudentName("Bea", "Brown", shown)
        Click(main, "mnuRenameStudent_Click")
        ' The rename form opens holding the current name, Bob Brown.
        Assert.Equal({"Bob Brown"}, shown)
        Assert.Equal("Bea Brown", main.cboStudents.Text)
        ' The student buttons go through the students in the order Ann, Bea, Cy here, alphabetical
        ' by first and by last name alike.
        main.btnFirstStudent.PerformClick()
        Assert.Equal("Ann Avery", main.cboStudents.Text)
        ' Yes confirms the password reset for Ann.
        Answer("MessageBoxForm", DialogResult.Yes)
        Click(main, "mnuResetPassword_Click")
        main.btnNextStudent.PerformClick()
        Assert.Equal("Bea Brown", main.cboStudents.Text)
        main.btnLastStudent.PerformClick()
        Assert.Equal("Cy Cole", main.cboStudents.Text)
        main.btnPreviousStudent.PerformClick()
        Assert.Equal("Bea Brown", main.cboStudents.Text)
        Assert.True(Answered())
        Quit(main)
        ' Ann's 'secret' became 'password' through the reset; Bea, added through the menu, has
        ' 'password' as well, and the count of 3 shows the rename changed Bob's row in place.
        Assert.Equal("password", Query("TMLocal.tmd", "SELECT StudentPassword FROM Students WHERE FirstName = 'Ann'"))
        Assert.Equal("password", Query("TMLocal.tmd", "SELECT StudentPassword FROM Students WHERE FirstName = 'Bea' AND LastName = 'Brown'"))
        Assert.Equal(3L, CLng(Query("TMLocal.tmd", "SELECT COUNT(*) FROM Students")))
    End Sub

    <Fact>
    Public Sub DeleteStudentTakesItsTests()
        NewDataFolder()
        Dim ann As Integer = AddStudent("Ann", "Avery")
        Dim bob As Integer = AddStudent("Bob", "Brown")
        ' Only Ann's test has an answer, so a zero Answers count after the delete shows the
        ' answers went with her tests.
        AddAnswer(AddTest(ann, "A", 0, True, True), 1, "x", "x", 50)
        AddTest(bob, "B", 0, True, True)
        Dim main As frmMain = Start()
        main.btnFirstStudent.PerformClick()
        Answer("MessageBoxForm", DialogResult.Yes)
        Click(main, "mnuDeleteStudent_Click")
        Assert.True(Answered())
        ' The combo box and the list are reloaded at once, without Bob's test being affected.
        Assert.Equal({"All Students", "Bob Brown"}, main.cboStudents.Items.Cast(Of String).ToArray())
        Assert.Equal("B", Listed(main))
        Quit(main)
        ' These counts are read after Quit, once the deletes have been saved.
        Assert.Equal(0L, CLng(Query("TMLocal.tmd", "SELECT COUNT(*) FROM Students WHERE StudentID = ?", ann)))
        Assert.Equal(1L, CLng(Query("TMLocal.tmd", "SELECT COUNT(*) FROM CompletedTests")))
        Assert.Equal(0L, CLng(Query("TMLocal.tmd", "SELECT COUNT(*) FROM Answers")))
    End Sub

    <Fact>
    Public Sub ViewResultsShowsAnswersAndStoresChangedScore()
        NewDataFolder()
        Dim test As Integer = AddTest(AddStudent("Ann", "Avery"), "Quiz", 0, True, True, 50)
        AddAnswer(test, 1, "right", "right", 50)
        ' Question 2 is 50 points with 0 awarded, so raising it to 50 should move the shown score
        ' from 50 of 100 to 100 of 100.
        Dim second As Integer = AddAnswer(test, 2, "right", "wrong", 0)
        Dim main As frmMain = Start()
        main.lvwTests.Items(0).Selected = True
        Dim seen As New List(Of String)
        Answer("frmTestResults", Sub(f)
                                     Dim r As frmTestResults = CType(f, frmTestResults)
                                     seen.Add(r.lvwQuestions.Items.Count & " " & r.lblScore.Text)
                                     ' Selecting the second question fills the answers panel with
                                     ' the correct and given answers and their captions.
                                     r.lvwQuestions.Items(1).Selected = True
                                     seen.Add(String.Join("|", r.pnlAnswers.Controls.Cast(Of Control).Select(Function(c) c.Text)))
                                     ' Changing the points awarded recomputes the score label
                                     ' straight away: 100 of 100 gives "100.00%".
                                     r.numPointsAwarded.Value = 50
                                     seen.Add(r.lblScore.Text)
                                     r.btnClose.PerformClick()
                                 End Sub)
        main.btnViewResults.PerformClick()
        Assert.True(Answered())
        Assert.Equal({"2 50.00%", "Correct Answer|Student's Answer|right|wrong", "100.00%"}, seen)
        ' The viewed test is no longer new, so the New view drops it.
        Assert.Equal("", Listed(main))
        ' Score, the cleared New flag and the changed points are all written back to the database,
        ' read here before Quit.
        Assert.Equal(100.0, CDbl(Query("TMLocal.tmd", "SELECT TestScore FROM CompletedTests WHERE CompletedTestID = ?", test)))
        Assert.False(CBool(Query("TMLocal.tmd", "SELECT New FROM CompletedTests WHERE CompletedTestID = ?", test)))
        Assert.Equal(50.0, CDbl(Query("TMLocal.tmd", "SELECT PointsAwarded FROM Answers WHERE AnswerID = ?", second)))
        Quit(main)
    End Sub

    <Fact>
    Public Sub ShowHideAndDeleteTest()
        NewDataFolder()
        Dim ann As Integer = AddStudent("Ann", "Avery")
        Dim one As Integer = AddTest(ann, "One", 0, False, True)
        AddTest(ann, "Two", 1, False, True)
        Dim main As frmMain = Start()
        ' In view 0 both tests are listed, with One, completed today, first.
        main.cboView.SelectedIndex = 0
        main.lvwTests.Items(0).Selected = True
        Assert.Equal("Hide from Student", main.btnShowToStudent.Text)
        main.btnShowToStudent.PerformClick()
        Assert.True(main.lvwTests.Items(0).Font.Bold)
        Assert.Equal("Show to Student", main.btnShowToStudent.Text)
        main.btnShowToStudent.PerformClick()
        Assert.False(main.lvwTests.Items(0).Font.Bold)
        ' The third click hides One again, so it ends hidden; a hidden test is listed in bold.
        main.btnShowToStudent.PerformClick()
        ' Item 1 is Two, which is the test deleted after the Yes confirmation.
        main.lvwTests.Items(1).Selected = True
        Answer("MessageBoxForm", DialogResult.Yes)
        main.btnDeleteTest.PerformClick()
        Assert.True(Answered())
        Assert.Equal("One", Listed(main))
        Quit(main)
        Assert.Equal("One", Query("TMLocal.tmd", "SELECT group_concat(TestName) FROM CompletedTests"))
        ' One is hidden in the database, which shows the last hide click was saved.
        Assert.False(CBool(Query("TMLocal.tmd", "SELECT ShowToStudent FROM CompletedTests WHERE CompletedTestID = ?", one)))
    End Sub

    <Fact>
    Public Sub SettingsStoreProtectionsAutoHideAndPassword()
        NewDataFolder()
        Dim main As frmMain = Start()
        Answer("frmSettings", Sub(f)
                                  Dim s As frmSettings = CType(f, frmSettings)
                                  s.chkBeginTest.Checked = True
                                  s.chkQuitTest.Checked = True
                                  s.chkAutoHide.Checked = True
                                  ' The settings are read into the shared values as soon as OK is
                                  ' pressed; the database row is checked only after Quit.
                                  s.numAutoHide.Value = 5
                                  s.txtPassword1.Text = "teach"
                                  s.txtPassword2.Text = "teach"
                                  s.btnOK.PerformClick()
                              End Sub)
        Click(main, "mnuSettings_Click")
        Assert.True(Answered())
        Assert.True(ProtectBeginTest AndAlso ProtectQuitTest AndAlso AutoHideTests)
        Assert.Equal(5, NumAutoHideDays)
        Quit(main)
        ' Booleans are stored as 1 in the SQLite file, so all three checked boxes read back as 1.
        Assert.Equal("teach|1|1|1|5", Query("TMLocal.tmd", "SELECT AdminPassword || '|' || ProtectBeginTest || '|' || ProtectQuitTest || '|' || AutoHideTests || '|' || NumAutoHideDays FROM Settings"))
    End Sub

    <Fact>
    Public Sub SettingsChangeDatabaseFolderRefusesOneWithoutBothDatabases()
        Dim other As String = NewDataFolder()
        AddStudent("Olga", "Other")
        ' The half folder gets only Database.tmd and no TMLocal.tmd, so it lacks one of the two
        ' databases the settings require.
        Dim half As String = Path.Combine(other, "half")
        Directory.CreateDirectory(half)
        File.Copy(Path.Combine(other, "Database.tmd"), Path.Combine(half, "Database.tmd"))
        NewDataFolder()
        ' The registry key is pointed at a test-only subkey so the chosen folder is stored there,
        ' and it is removed in Finally.
        rkRegKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\TestMasterAdminTests")
        Try
            Dim main As frmMain = Start()
            Dim said As New List(Of String)
            Dim shown As String = Nothing
            Answer("frmSettings", Sub(f)
                                      Dim s As frmSettings = CType(f, frmSettings)
                                      s.btnChange.PerformClick()
                                      shown = s.lblCurrentDirectory.Text
                                      s.btnOK.PerformClick()
                                  End Sub)
            ' The first folder offered is the incomplete one; the error box is answered Retry,
            ' which brings the folder form back for the complete folder.
            Answer("frmStartupFolder", "txtDirectory", half, "btnOK")
            ' Retry returns to the folder form instead of giving up, so the next queued folder
            ' answer is used.
            AnswerBox(said, DialogResult.Retry)
            Answer("frmStartupFolder", "txtDirectory", other, "btnOK")
            Click(main, "mnuSettings_Click")
            Assert.True(Answered())
            Assert.Contains("does not contain", said(0))
            Assert.Equal(other, shown)
            Assert.Equal(other, Directory.GetCurrentDirectory())
            Assert.Equal(other, rkRegKey.GetValue("CurrentDirectory"))
            Assert.Equal({"All Students", "Olga Other"}, main.cboStudents.Items.Cast(Of String).ToArray())
            Quit(main)
        Finally
            ' The key is deleted and rkRegKey cleared even when an assert fails, so later tests do
            ' not write to it.
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\TestMasterAdminTests")
            rkRegKey = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub BackupAndRestoreLocalDatabaseCompactingFirst()
        Dim folder As String = NewDataFolder()
        AddStudent("Ann", "Avery")
        ' A 200,000-character row is added and then deleted, which leaves the file larger than its
        ' data; only compacting makes it smaller again.
        Query("TMLocal.tmd", "INSERT INTO Students(FirstName) VALUES (?)", New String("x"c, 200000))
        Query("TMLocal.tmd", "DELETE FROM Students WHERE LastName IS NULL")
        Dim size As Long = New FileInfo("TMLocal.tmd").Length
        Dim main As frmMain = Start()
        Dim tbk As String = Path.Combine(folder, "local.tbk")
        AnswerFile(tbk)
        Answer("frmBackupComplete", DialogResult.OK)
        Click(main, "mnuExport_Click")
        Assert.True(Answered())
        ' The export compacts the database before backing it up, so the file is now smaller than
        ' it was after the delete.
        Assert.True(New FileInfo("TMLocal.tmd").Length < size)
        ' Compacting leaves no TMLocal2.tmd or Database2.tmd files behind.
        Assert.False(File.Exists("TMLocal2.tmd") OrElse File.Exists("Database2.tmd"))
        Assert.Equal(1L, CLng(Query(tbk, "SELECT COUNT(*) FROM Students")))
        AnswerStudentName("Bob", "Brown")
        Click(main, "mnuNewStudent_Click")
        ' Bob is added through the menu and Cy straight into the file; the restore must drop both
        ' and bring back the one student in the backup.
        AddStudent("Cy", "Cole")
        Dim said As New List(Of String)
        AnswerFile(tbk)
        AnswerBox(said, DialogResult.OK)
        Click(main, "mnuImport_Click")
        Assert.True(Answered())
        Assert.Contains("restored", said(0))
        ' The restore keeps the same current folder, and the combo box is reloaded from the
        ' restored file.
        Assert.Equal(folder, Directory.GetCurrentDirectory())
        Assert.Equal(1L, CLng(Query("TMLocal.tmd", "SELECT COUNT(*) FROM Students")))
        Assert.Equal({"All Students", "Ann Avery"}, main.cboStudents.Items.Cast(Of String).ToArray())
        Quit(main)
    End Sub

    <Fact>
    Public Sub BackupAndRestoreMainDatabaseRestartsWithLogon()
        Dim folder As String = NewDataFolder()
        Query("Database.tmd", "INSERT INTO Categories(CategoryName) VALUES ('Kept')")
        Dim main As frmMain = Start()
        Dim tmb As String = Path.Combine(folder, "main.tmb")
        AnswerFile(tmb)
        Click(main, "mnuBackup_Click")
        Assert.True(Answered())
        ' The category is changed straight in the file after the backup, so only a real restore
        ' can bring 'Kept' back.
        Query("Database.tmd", "UPDATE Categories SET CategoryName = 'Changed'")
        AnswerFile(tmb)
        ' Restoring the main database asks for the admin password again before the window carries
        ' on.
        Answer("frmEnterPassword", "txtPassword", "password", "btnOK")
        Click(main, "mnuRestore_Click")
        Assert.True(Answered())
        Assert.Equal("Kept", Query("Database.tmd", "SELECT group_concat(CategoryName) FROM Categories"))
        ' The in-memory categories table is checked as well as the file, which shows the data was
        ' reloaded after the restore.
        Assert.Equal("Kept", tblCategories.Rows(0)("CategoryName"))
        Assert.True(main.Visible)
        Quit(main)
    End Sub

    <Fact>
    Public Sub ExitMenuCancelStaysBackupSavesAndBacksUpExitSaves()
        Dim folder As String = NewDataFolder()
        Dim main As frmMain = Start()
        ' The password is changed only in memory, so the database shows when it gets saved.
        AdminPassword = "first"
        Answer("frmExitMenu", DialogResult.Cancel)
        main.Close()
        Assert.True(Answered())
        Assert.True(main.Visible)
        ' Cancel on the exit menu saves nothing and keeps the window open.
        Assert.Equal("password", Query("TMLocal.tmd", "SELECT AdminPassword FROM Settings"))
        Dim tbk As String = Path.Combine(folder, "exit.tbk")
        ' Yes saves and also asks for a backup file, so both the database and the backup hold the
        ' new password.
        Answer("frmExitMenu", DialogResult.Yes)
        AnswerFile(tbk)
        Answer("frmBackupComplete", DialogResult.OK)
        main.Close()
        Assert.True(Answered())
        Assert.False(main.Visible)
        Assert.Equal("first", Query("TMLocal.tmd", "SELECT AdminPassword FROM Settings"))
        Assert.Equal("first", Query(tbk, "SELECT AdminPassword FROM Settings"))
        ' Logging on with 'first' shows the saved password is the one checked at start.
        main = Start("first")
        AdminPassword = "second"
        Quit(main)
        Assert.Equal("second", Query("TMLocal.tmd", "SELECT AdminPassword FROM Settings"))
    End Sub

    <Fact>
    Public Sub HelpMenuGuideAboutWebRegistrationAndReports()
        Dim folder As String = NewDataFolder()
        Dim main As frmMain = Start()
        Dim said As New List(Of String)
        ' Opened returns what the menu would open: here a path under the current data folder.
        Assert.Equal(Path.Combine(folder, "Help Files/Introduction.htm"), Opened(Sub() Click(main, "mnuInstructionGuide_Click")))
        Assert.Equal("http://www.software.example/Software.html", Opened(Sub() Click(main, "mnuCheckForUpdates_Click")))
        Answer("frmAbout", DialogResult.Cancel)
        Click(main, "mnuAbout_Click")
        AnswerBox(said, DialogResult.OK)
        ' Register and Update Information both show the registration failure box, kept as said(0)
        ' and said(1).
        Click(main, "mnuRegister_Click")
        AnswerBox(said, DialogResult.OK)
        Click(main, "mnuUpdateInformation_Click")
        ' The suggestion and the error report each write a report text file and show its path,
        ' which makes two files in the folder.
        AnswerBox(said, DialogResult.OK)
        Click(main, "mnuSubmitSuggestion_Click")
        AnswerBox(said, DialogResult.OK)
        Click(main, "mnuSubmitErrorReport_Click")
        Assert.True(Answered())
        Assert.Contains("could not be completed", said(0))
        Assert.Contains("could not be completed", said(1))
        Dim reports() As String = Directory.GetFiles(folder, "* Report *.txt")
        Assert.Equal(2, reports.Length)
        Assert.Contains(reports(0), said(2) & said(3))
        ' The report starts with the program name, taken from Application.ProductName.
        Assert.Contains(reports, Function(r) File.ReadAllText(r).StartsWith("Program: TestMaster" & vbCrLf))
        Quit(main)
    End Sub

#End Region

#Region "Rules"

    <Fact>
    Public Sub SavingNewRowsGivesDatabaseKeysLinkedToParents()
        NewDataFolder()
        Dim main As frmMain = Start()
        ' Values come in pairs of column name then value, so the loop steps by 2; the row is added
        ' to the table before the lambda returns.
        Dim row As Func(Of DataTable, Object(), DataRow) = Function(t, values)
                                                              Dim r As DataRow = t.NewRow()
                                                              For i As Integer = 0 To values.Length - 1 Step 2
                                                                  r(CStr(values(i))) = values(i + 1)
                                                              Next
                                                              t.Rows.Add(r)
                                                              Return r
                                                          End Function
        Dim cat As DataRow = row(tblCategories, {"CategoryName", "C"})
        Dim subc As DataRow = row(tblSubcategories, {"CategoryID", cat("CategoryID"), "SubcategoryName", "S"})
        Dim unit As DataRow = row(tblUnits, {"SubcategoryID", subc("SubcategoryID"), "UnitName", "U"})
        Dim test As DataRow = row(tblTests, {"UnitID", unit("UnitID"), "TestName", "T", "TestPosition", 0, "Scripture", 0})
        row(tblFillInTheBlank, {"TestID", test("TestID"), "Question", "F", "CorrectAnswer", "f", "QuestionNumber", 1})
        row(tblMultipleChoice, {"TestID", test("TestID"), "Question", "M", "CorrectAnswer", "m", "QuestionNumber", 2, "QuestionType", 1})
        Dim list As DataRow = row(tblLists, {"TestID", test("TestID"), "Question", "L", "QuestionNumber", 3, "QuestionType", 6})
        row(tblQuestionListItems, {"QuestionID", list("QuestionID"), "ListItem", "i", "ListItemPosition", 0, "Checked", False})
        Dim choose As DataRow = row(tblChooseFromList, {"TestID", test("TestID")})
        row(tblChooseFromListQuestions, {"ChooseFromListID", choose("ChooseFromListID"), "Question", "Q", "CorrectAnswer", "q", "QuestionNumber", 4, "QuestionType", 3})
        row(tblChooseFromListIncorrect, {"ChooseFromListID", choose("ChooseFromListID"), "Incorrect", "n"})
        Dim student As DataRow = row(tblStudents, {"FirstName", "Ann", "LastName", "Avery"})
        Dim done As DataRow = row(tblCompletedTests, {"StudentID", student("StudentID"), "TestName", "T", "DateCompleted", Today, "New", True, "ShowToStudent", True, "TestScore", 0})
        row(tblAnswers, {"CompletedTestID", done("CompletedTestID"), "QuestionNumber", 1, "PointsAvailable", 1, "PointsAwarded", 1})
        ' Saving every table in one call should give each new row a positive key from the
        ' database.
        CallPrivate(main, "UpdateDatabase", False)
        For Each key As Object In {cat("CategoryID"), subc("SubcategoryID"), unit("UnitID"), test("TestID"), list("QuestionID"), choose("ChooseFromListID"), student("StudentID"), done("CompletedTestID")}
            Assert.True(CInt(key) > 0)
        Next
        ' The one-row join only matches if every child row was saved with its parent's new key,
        ' from Categories down to the list items and the choose-from-list rows.
        Assert.Equal(CLng(cat("CategoryID")), CLng(Query("Database.tmd",
            "SELECT c.CategoryID FROM Categories c JOIN Subcategories s ON s.CategoryID = c.CategoryID JOIN Units u ON u.SubcategoryID = s.SubcategoryID " &
            "JOIN Tests t ON t.UnitID = u.UnitID AND t.TestID = ? JOIN FillInTheBlank f ON f.TestID = t.TestID JOIN MultipleChoice m ON m.TestID = t.TestID " &
            "JOIN Lists l ON l.TestID = t.TestID JOIN ListItems i ON i.QuestionID = l.QuestionID JOIN ChooseFromList x ON x.TestID = t.TestID " &
            "JOIN ChooseFromListQuestions q ON q.ChooseFromListID = x.ChooseFromListID JOIN ChooseFromListIncorrect n ON n.ChooseFromListID = x.ChooseFromListID", test("TestID"))))
        Assert.Equal(CLng(student("StudentID")), CLng(Query("TMLocal.tmd",
            "SELECT s.StudentID FROM Students s JOIN CompletedTests c ON c.StudentID = s.StudentID JOIN Answers a ON a.CompletedTestID = c.CompletedTestID WHERE c.CompletedTestID = ?", done("CompletedTestID"))))
        Quit(main)
    End Sub

    <Fact>
    Public Sub SettingsRefuseEmptyOrUnequalPasswordAndCancelKeepsAll()
        NewDataFolder()
        Dim main As frmMain = Start()
        Dim refused As New List(Of Boolean)
        Answer("frmSettings", Sub(f)
                                  Dim s As frmSettings = CType(f, frmSettings)
                                  s.chkBeginTest.Checked = True
                                  ' An empty pair and a pair that differs only in case ("new" and
                                  ' "New") must both be refused.
                                  For Each entry As String() In {New String() {"", ""}, New String() {"new", "New"}}
                                      s.txtPassword1.Text = entry(0)
                                      s.txtPassword2.Text = entry(1)
                                      ' The error is cleared before each try, so the second check
                                      ' cannot pass on the first try's error.
                                      s.errPassword.SetError(s.txtPassword1, "")
                                      s.btnOK.PerformClick()
                                      refused.Add(s.DialogResult = DialogResult.None AndAlso s.errPassword.GetError(s.txtPassword1) <> "")
                                  Next
                                  s.btnCancel.PerformClick()
                              End Sub)
        Click(main, "mnuSettings_Click")
        Assert.True(Answered())
        Assert.Equal({True, True}, refused)
        ' Cancel keeps the old password and drops the checked box, even though OK was pressed and
        ' refused twice.
        Assert.Equal("password", AdminPassword)
        Assert.False(ProtectBeginTest)
        Quit(main)
    End Sub

    <Fact>
    Public Sub ResultsOpenWithAScriptureAnswerWhosePassageIsGone()
        NewDataFolder()
        Dim test As Integer = AddTest(AddStudent("Ann", "Avery"), "Quiz", 0, True, True, 50)
        AddAnswer(test, 1, "right", "right", 50)
        ' The last answer is a scripture answer (type 8) for pace number 7, which Scriptures lacks.
        NewKey("INSERT INTO Answers(CompletedTestID, QuestionNumber, QuestionType, Question, PointsAvailable, PointsAwarded) VALUES (?, 2, 8, '7', 0, 0)", test)
        Dim main As frmMain = Start()
        Dim done As DataRow = tblCompletedTests.Rows(0)
        ' The form is given the student row through the Students_CompletedTests relation together
        ' with the completed test row.
        Using r As New frmTestResults(done.GetParentRow(Students_CompletedTests), done)
            ' Load is called first so that a failure in it fails here; Show then loads the form on screen.
            CallPrivate(r, "frmTestResults_Load", r, EventArgs.Empty)
            r.Show()
            Assert.Equal("2 50.00%", r.lvwQuestions.Items.Count & " " & r.lblScore.Text)
            r.lvwQuestions.Items(1).Selected = True
            ' The scripture answer whose passage is missing shows no answer controls, and the form
            ' still opens and lists both questions.
            Assert.Equal(0, r.pnlAnswers.Controls.Count)
        End Using
        Quit(main)
    End Sub

    <Fact>
    Public Sub StudentButtonsSkipAllStudentsAndWrapAround()
        NewDataFolder()
        AddStudent("Ann", "Avery")
        AddStudent("Bob", "Brown")
        Dim main As frmMain = Start()
        ' From All Students, Previous goes to the last student, so index 0 is never chosen by the
        ' buttons.
        main.btnPreviousStudent.PerformClick()
        Assert.Equal("Bob Brown", main.cboStudents.Text)
        ' Next from the last student wraps to the first, Ann, and Previous from Ann wraps back to
        ' Bob.
        main.btnNextStudent.PerformClick()
        Assert.Equal("Ann Avery", main.cboStudents.Text)
        main.btnPreviousStudent.PerformClick()
        Assert.Equal("Bob Brown", main.cboStudents.Text)
        Quit(main)
    End Sub

#End Region

End Class
