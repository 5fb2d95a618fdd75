Imports System.Data.OleDb
Imports QuizQuestion

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the connection strings.
        'The database has been assigned a password for default security reasons.
        conTestMaster.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=" & """" & """" & ";User ID=Admin;" & _
                                         "Data Source=Database.tmd;Mode=Share Deny None;Extended Properties=" & """" & """" & ";" & _
                                         "Jet OLEDB:System database=" & """" & """" & ";Jet OLEDB:Registry Path=" & """" & """" & ";" & _
                                         "Jet OLEDB:Database Password=<DB_PASSWORD>;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=" & _
                                         "1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Databas" & _
                                         "e Password=" & """" & """" & ";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;" & _
                                         "Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
        conTMLocal.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=" & """" & """" & ";User ID=Admin;" & _
                                      "Data Source=TMLocal.tmd;Mode=Share Deny None;Extended Properties=" & """" & """" & ";" & _
                                      "Jet OLEDB:System database=" & """" & """" & ";Jet OLEDB:Registry Path=" & """" & """" & ";" & _
                                      "Jet OLEDB:Database Password=<DB_PASSWORD>;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=" & _
                                      "1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Databas" & _
                                      "e Password=" & """" & """" & ";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;" & _
                                      "Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"

        ' LoadDataSet fills the tables through these variables, so this must come first.
        AssignTables()            'Assign table variables to dataset tables.
        SetAutoIncrements()       'Set autoincrement starting values.
        ' GetMenus reads the relations set here, so this must run before it.
        AssignRelations()         'Relations are also used by the menus.
        ' Runs before LoadDataSet so the Settings table is read after any new columns exist.
        ModifyTables()            'Add extra field to settings table for upgrades.
        LoadDataSet()             'This gets data from the databases.

        'If there are no students (if the database was corrupted/deleted) prompt the user to log-in with the
        'administrator password to set up students.
        If tblStudents.Rows.Count = 0 Then
            MessageBox.Show("No students have been entered into the database.  Ask your teacher to set up TestMaster for student use.", "Database Empty", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Exit Sub keeps the rest of Load from running once the form starts closing.
            Me.Close()
            Exit Sub
        End If

        LoadUpdateEvents()  'Used to update values for next time program is run.
        GetMenus()  'Builds menu bars from question banks.

        'Set up DataView for use with Months.
        dvwStudents = New DataView(tblStudents)
        ' CurrentRows leaves out deleted rows.
        dvwStudents.RowStateFilter = DataViewRowState.CurrentRows
        dvwStudents.Sort = "LastName"

        dvwTests = New DataView(tblCompletedTests)
        dvwTests.RowStateFilter = DataViewRowState.CurrentRows
        dvwTests.Sort = "DateCompleted"

        'Logon and set up the form.
        Dim frmNewLogon As New frmLogon()
        If frmNewLogon.ShowDialog() = DialogResult.OK Then
            ' GetCurrentData reads CurStudentRow, so it must be set by the time the logon dialog
            ' returns OK.
            GetCurrentData()
        Else  'Otherwise, exit.
            Me.Close()
            Exit Sub
        End If

        LoadSettings()  'Set up private variables for menus.

    End Sub

    Private Sub ModifyTables()
        'This adds fields to the table settings in the local database when the database is upgraded
        Dim cmdTestFields As New OleDbCommand()
        Dim cmdAddField As New OleDbCommand()

        cmdTestFields.Connection = conTMLocal
        cmdAddField.Connection = conTMLocal

        ' ExecuteNonQuery needs the connection already open.
        conTMLocal.Open()

        ' The probe fails when the column is missing. Any failure here is taken to mean both new
        ' columns are absent; they are always added together, so one stands for the other.
        Try
            cmdTestFields.CommandText = "SELECT AutoHideTests FROM Settings"
            cmdTestFields.ExecuteNonQuery()
        Catch
            cmdAddField.CommandText = "ALTER TABLE Settings ADD COLUMN AutoHideTests YESNO"
            cmdAddField.ExecuteNonQuery()
            cmdAddField.CommandText = "ALTER TABLE Settings ADD COLUMN NumAutoHideDays LONG"
            cmdAddField.ExecuteNonQuery()

            ' set values (will not be done in the try block if the fields already exist)
            AutoHideTests = False
            NumAutoHideDays = 1
        End Try

        conTMLocal.Close()
    End Sub

    Private Sub SetAutoIncrements()
        Dim tblTemp As DataTable
        Dim colTemp As DataColumn

        For Each tblTemp In datTestMaster.Tables
            For Each colTemp In tblTemp.Columns
                If colTemp.AutoIncrement Then
                    ' New rows get keys -1, -2, -3 and so on, which stay apart from the IDs loaded
                    ' from the database as long as those are positive.
                    colTemp.AutoIncrementSeed = -1
                    colTemp.AutoIncrementStep = -1   'This goes in the negative increments. This insures that no duplicate ID combinations will occur.
                    ' Only the first autoincrement column of each table is changed.
                    Exit For
                End If
            Next
        Next

        For Each tblTemp In datLocal.Tables
            For Each colTemp In tblTemp.Columns
                If colTemp.AutoIncrement Then
                    colTemp.AutoIncrementSeed = -1
                    colTemp.AutoIncrementStep = -1   'This goes in the negative increments. This insures that no duplicate ID combinations will occur.
                    Exit For
                End If
            Next
        Next
    End Sub

    Private Sub GetCurrentData()
        'Build the filter here.
        strStudentFilter = "StudentID = '" & CurStudentRow("StudentID").ToString & "'"   'Used to control records seen.
        lblStudentName.Text = CurStudentRow("FirstName").ToString & " " & CurStudentRow("LastName").ToString

        LoadSettings()
        ' BoldDates replaces dvwTests.RowFilter with the student-only filter, so ShowTests must
        ' run after it to put the date filter back before rows are picked by index.
        BoldDates()  'Must be called before ShowTests, because this highlights the current date.
        ' If today is already selected no DateChanged event fires, so ShowTests is called directly
        ' below.
        calTests.SelectionStart = Today
        ShowTests()
    End Sub

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Runs on every close, including the early close from Load when there are no students.
        CompactDatabase()
        ' Mono sets the menu on the window after Load returns, which fails once Load has closed the
        ' form; without the menu that early close ends the program cleanly.
        Me.Menu = Nothing
    End Sub

    Private Sub BoldDates()
        'This sub puts a bold date when a test has been taken on that day.
        calTests.RemoveAllBoldedDates()
        dvwTests.RowFilter = strStudentFilter

        Dim curRow As DataRowView

        For Each curRow In dvwTests
            ' DateCompleted must not be null for any of the student's rows.
            calTests.AddBoldedDate(CDate(curRow("DateCompleted")))
        Next

        ' Added bold dates only show after UpdateBoldedDates repaints the calendar.
        calTests.UpdateBoldedDates()
    End Sub

    Private Sub ShowTests()
        'Show tests taken on the selected date.
        lvwTests.Items.Clear()

        ' A match needs DateCompleted to hold the date with no time of day, since SelectionStart
        ' is a bare date. The filter reads the date in the invariant month/day order.
        dvwTests.RowFilter = strStudentFilter & " AND DateCompleted = #" & calTests.SelectionStart.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#"

        Dim curRow As DataRowView
        Dim curItem As ListViewItem

        For Each curRow In dvwTests
            curItem = New ListViewItem(curRow("CompletedTestID").ToString)
            curItem.SubItems.Add(curRow("TestName").ToString)

            ' Unreleased tests get no score column and are shown gray.
            If ShowToStudent(curRow.Row) Then
                ' TestScore is kept as a percentage; the "%" format multiplies by 100 again, so
                ' 87.5 becomes 0.875 and shows as "87.50%".
                curItem.SubItems.Add(Format(CDbl(curRow("TestScore")) / 100, "0.00%"))
                curItem.ForeColor = Color.DarkBlue
            Else
                curItem.ForeColor = Color.Gray
            End If

            lvwTests.Items.Add(curItem)
        Next
    End Sub

    Private Sub TakeTest(ByVal CurTestRow As DataRow)
        If OkToProceed(ProtectBeginTest) Then
            Me.Hide()
            Dim frmTakeTest As New frmTakeTest(CurTestRow)

            ' Only a Yes result saves the test and rebuilds the menus.
            If frmTakeTest.ShowDialog = DialogResult.Yes Then
                ' The ID is read before saving because the student row is looked up again by key
                ' afterwards; Find needs a primary key on tblStudents and returns Nothing if the
                ' row is gone.
                Dim StudentID As Integer = CInt(CurStudentRow("StudentID"))

                UpdateDatabase()
                GetMenus()
                CurStudentRow = tblStudents.Rows.Find(StudentID)
            End If

            Me.Show()
        End If
    End Sub

    Private Sub calTests_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles calTests.DateChanged
        ShowTests()
    End Sub

    Private Sub lvwTests_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwTests.SelectedIndexChanged
        If CurTestRow() Is Nothing Then
            btnViewResults.Enabled = False
        Else
            If ShowToStudent(CurTestRow()) Then
                btnViewResults.Enabled = True
            Else
                btnViewResults.Enabled = False
            End If
        End If
    End Sub

    Private Function ShowToStudent(ByVal CurRow As DataRow) As Boolean
        ' A null ShowToStudent value throws here.
        Return CType(CurRow("ShowToStudent"), Boolean)
    End Function

    Private Function CurTestRow() As DataRow
        If lvwTests.SelectedItems.Count = 0 Then
            Return Nothing
        Else
            ' The list view rows map to dvwTests by position, so this is right only while dvwTests
            ' keeps the filter and sort that ShowTests used to fill the list.
            Return dvwTests(lvwTests.SelectedItems(0).Index).Row
        End If
    End Function

#Region " Build Menus "

    Private Sub GetMenus()
        'Get the data.
        Dim dvwCategories As New DataView(tblCategories)
        dvwCategories.RowStateFilter = DataViewRowState.CurrentRows
        dvwCategories.Sort = "CategoryName"

        Dim dvwSubcategories As New DataView(tblSubcategories)
        dvwSubcategories.RowStateFilter = DataViewRowState.CurrentRows
        dvwSubcategories.Sort = "SubcategoryName"

        Dim dvwUnits As New DataView(tblUnits)
        dvwUnits.RowStateFilter = DataViewRowState.CurrentRows
        dvwUnits.Sort = "UnitName"

        ' This local dvwTests hides the field of the same name; here it views tblTests, not the
        ' completed tests.
        Dim dvwTests As New DataView(tblTests)
        dvwTests.RowStateFilter = DataViewRowState.CurrentRows
        dvwTests.Sort = "TestPosition"

        'Build menu bar.
        mnuMain.MenuItems.Clear()  'Clear to update if menus are changed.

        Dim miCategory As ExtendedMenuItem
        Dim miSubcategory As ExtendedMenuItem
        Dim miTest As ExtendedMenuItem
        Dim miUnit As ExtendedMenuItem
        Dim drwCategories, drwSubcategories, drwUnits, drwTests As DataRow
        Dim intCategories, intSubcategories, intUnits, intTests As Integer
        Dim booTestsExist As Boolean

        For intCategories = 0 To dvwCategories.Count - 1
            drwCategories = dvwCategories(intCategories).Row
            miCategory = New ExtendedMenuItem(drwCategories("CategoryName").ToString)

            dvwSubcategories.RowFilter = "CategoryID = '" & drwCategories("CategoryID").ToString & "'"
            'Add subcategories to menus.
            For intSubcategories = 0 To dvwSubcategories.Count - 1
                drwSubcategories = dvwSubcategories(intSubcategories).Row
                miSubcategory = New ExtendedMenuItem(drwSubcategories("SubcategoryName").ToString)

                dvwUnits.RowFilter = "SubcategoryID = '" & drwSubcategories("SubcategoryID").ToString & "'"
                For intUnits = 0 To dvwUnits.Count - 1
                    drwUnits = dvwUnits(intUnits).Row
                    miUnit = New ExtendedMenuItem(drwUnits("UnitName").ToString)

                    dvwTests.RowFilter = "UnitID = '" & drwUnits("UnitID").ToString & "'"
                    For intTests = 0 To dvwTests.Count - 1
                        drwTests = dvwTests(intTests).Row
                        ' The menu item keeps its test row, which MenuClick passes to TakeTest.
                        miTest = New ExtendedMenuItem(drwTests)
                        ' A test is listed only if it has at least one fill-in-the-blank, multiple
                        ' choice, list or choose-from-list question; units, subcategories and
                        ' categories left with no items are dropped.
                        booTestsExist = False

                        'Add the submenu items.
                        If drwTests.GetChildRows(Tests_FillInTheBlank).Length > 0 Then booTestsExist = True
                        If drwTests.GetChildRows(Tests_MultipleChoice).Length > 0 Then booTestsExist = True
                        If drwTests.GetChildRows(Tests_Lists).Length > 0 Then booTestsExist = True
                        If drwTests.GetChildRows(Tests_ChooseFromList).Length > 0 Then booTestsExist = True

                        If booTestsExist = True Then
                            ' Only listed tests get a click handler.
                            AddHandler miTest.Click, AddressOf MenuClick
                            miUnit.MenuItems.Add(miTest)
                        End If
                    Next

                    If miUnit.MenuItems.Count <> 0 Then miSubcategory.MenuItems.Add(miUnit)
                Next

                If miSubcategory.MenuItems.Count <> 0 Then miCategory.MenuItems.Add(miSubcategory)
            Next

            If miCategory.MenuItems.Count <> 0 Then mnuMain.MenuItems.Add(miCategory)

        Next

        ' Help is added after every rebuild, so it stays the last menu.
        Dim miHelp As New MenuItem("&Help")
        Dim miHelpText As New MenuItem("&Help with TestMaster")
        Dim miAbout As New MenuItem("&About")

        AddHandler miHelpText.Click, AddressOf mnuHelp_Click
        AddHandler miAbout.Click, AddressOf mnuAbout_Click

        miHelp.MenuItems.Add(miHelpText)
        miHelp.MenuItems.Add(miAbout)

        mnuMain.MenuItems.Add(miHelp)

    End Sub
    Private Sub MenuClick(ByVal sender As Object, ByVal e As System.EventArgs)
        TakeTest(CType(sender, ExtendedMenuItem).DatabaseRow)
        ' A new completed test needs its date bolded and the list refilled; this order also leaves
        ' dvwTests with the date filter that CurTestRow relies on.
        BoldDates()
        ShowTests()
    End Sub
#End Region

#Region " Menus "

    Private Sub mnuHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Mono starts a document only through the desktop's opener, named here.
        System.Diagnostics.Process.Start("xdg-open", "TestMasterHelp.pps")
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frmAbout As New frmAbout()
        frmAbout.ShowDialog()
    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        'This routine shows the settings form
        Dim frmNewSettings As New frmSettings()

        With frmNewSettings
            .txtPassword1.Text = CurStudentRow("StudentPassword").ToString
            .txtPassword2.Text = .txtPassword1.Text
            .lblExQuestion.ForeColor = clrForeColor
            .pnlExample.BackColor = clrBackColor
            .rdoExAnswer.ForeColor = clrSelected
            .txtExAnswer.ForeColor = clrAnswerText

            If .ShowDialog() = DialogResult.OK Then
                CurStudentRow("StudentPassword") = .txtPassword1.Text
                ' Colours are stored as ARGB integers; LoadSettings turns them back with
                ' Color.FromArgb.
                CurStudentRow("ForeColor") = .lblExQuestion.ForeColor.ToArgb
                CurStudentRow("BackColor") = .pnlExample.BackColor.ToArgb
                CurStudentRow("SelectedColor") = .rdoExAnswer.ForeColor.ToArgb
                CurStudentRow("AnswerTextColor") = .txtExAnswer.ForeColor.ToArgb

                ' Settings are reloaded after saving so the colour variables pick up the new
                ' values. The save reloads the data set, so the student row and the menus' test
                ' rows are found again, as TakeTest does.
                Dim StudentID As Integer = CInt(CurStudentRow("StudentID"))
                UpdateDatabase()
                GetMenus()
                CurStudentRow = tblStudents.Rows.Find(StudentID)
                LoadSettings()
            End If
        End With
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnLogOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogOff.Click
        Me.Hide()
        Dim frmNewLogon As New frmLogon()

        If frmNewLogon.ShowDialog() = DialogResult.OK Then
            Me.Show()
            Dim StudentID As Integer = CInt(CurStudentRow("StudentID"))
            LoadDataSet()
            GetMenus()
            CurStudentRow = tblStudents.Rows.Find(StudentID)
            LoadSettings()
            GetCurrentData()
        Else
            Me.Close()
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Double-clicking a row does the same as the button; results open only for released tests.
    ''' </summary>
    Private Sub btnViewResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewResults.Click, lvwTests.DoubleClick
        'This shows the selected test.
        If ShowToStudent(CurTestRow) Then
            Dim frmNewViewer As New frmTestResults(CurStudentRow, CurTestRow)
            Me.Hide()
            frmNewViewer.ShowDialog()
            Me.Show()
        End If
    End Sub

#Region "Load Data"

    Private Sub AssignTables()
        'This sub assigns global tables to existing tables in the program.
        'This was done because of changes in versions.
        'Tables were added, and separate datasets make it difficult to work with the code.

        'Assign from one database.
        With datTestMaster
            tblCategories = .Categories
            tblSubcategories = .Subcategories
            tblUnits = .Units
            tblTests = .Tests
            tblFillInTheBlank = .FillInTheBlank
            tblChooseFromList = .ChooseFromList
            tblChooseFromListQuestions = .ChooseFromListQuestions
            tblChooseFromListIncorrect = .ChooseFromListIncorrect
            tblMultipleChoice = .MultipleChoice
            tblLists = .Lists
            tblQuestionListItems = .ListItems
            tblScriptures = .Scriptures
            tblScriptureControls = .ScriptureControls
        End With

        'Assign from the other.
        With datLocal
            tblStudents = .Students
            tblCompletedTests = .CompletedTests
            tblAnswers = .Answers
            tblAnswerListItems = .ListItems
            tblSettings = .Settings
        End With
    End Sub

    Private Sub AssignRelations()
        'This sub assigns global relations to existing relations in the program.

        'Assign from one database.
        With datTestMaster
            Categories_Subcategories = .Relations("CategoriesSubcategories")
            Subcategories_Units = .Relations("SubcategoriesUnits")
            Units_Tests = .Relations("UnitsTests")
            Tests_FillInTheBlank = .Relations("TestsFillInTheBlank")
            Tests_ChooseFromList = .Relations("TestsChooseFromList")
            Tests_MultipleChoice = .Relations("TestsMultipleChoice")
            Tests_Lists = .Relations("TestsLists")
            ChooseFromList_Questions = .Relations("ChooseFromListChooseFromListQuestions")
            ChooseFromList_Incorrect = .Relations("ChooseFromListChooseFromListIncorrect")
            Lists_Items = .Relations("ListsListItems")
            Scriptures_Controls = .Relations("ScripturesScriptureControls")
        End With

        'Assign from the other.
        With datLocal
            Students_CompletedTests = .Relations("StudentsCompletedTests")
            CompletedTests_Answers = .Relations("CompletedTestsAnswers")
            Answers_ListItems = .Relations("AnswersListItems")
        End With
    End Sub

    Private Sub LoadDataSet()
        'This loads data from the two databases into specified datasets.

        'Clear old data
        With datTestMaster
            ' Child tables are cleared before their parents, since clearing a parent that still
            ' has related child rows throws while constraints are enforced.
            .ScriptureControls.Clear()
            .Scriptures.Clear()
            .ListItems.Clear()
            .Lists.Clear()
            .MultipleChoice.Clear()
            .ChooseFromListIncorrect.Clear()
            .ChooseFromListQuestions.Clear()
            .ChooseFromList.Clear()
            .FillInTheBlank.Clear()
            .Tests.Clear()
            .Units.Clear()
            .Subcategories.Clear()
            .Categories.Clear()
        End With

        With datLocal
            .ListItems.Clear()
            .Answers.Clear()
            .CompletedTests.Clear()
            .Students.Clear()
            .Settings.Clear()
        End With

        Try
            ' Parents are filled before children so each child row finds its parent key already
            ' loaded.
            conTestMaster.Open()
            adpCategories.Fill(tblCategories)
            adpSubcategories.Fill(tblSubcategories)
            adpUnits.Fill(tblUnits)
            adpTests.Fill(tblTests)
            adpFillInTheBlank.Fill(tblFillInTheBlank)
            adpChooseFromList.Fill(tblChooseFromList)
            adpChooseFromListQuestions.Fill(tblChooseFromListQuestions)
            adpChooseFromListIncorrect.Fill(tblChooseFromListIncorrect)
            adpMultipleChoice.Fill(tblMultipleChoice)
            adpLists.Fill(tblLists)
            adpQuestionListItems.Fill(tblQuestionListItems)
            adpScriptures.Fill(tblScriptures)
            adpScriptureControls.Fill(tblScriptureControls)
        Catch ex As Exception
            ' A failure is only reported; loading goes on with whatever tables were filled.
            MsgBox(ex.ToString)
        Finally
            ' The connection is closed even after a failed fill.
            conTestMaster.Close()
        End Try
        'Local database.
        Try
            conTMLocal.Open()
            adpStudents.Fill(tblStudents)
            adpCompletedTests.Fill(tblCompletedTests)
            adpAnswers.Fill(tblAnswers)
            adpAnswerListItems.Fill(tblAnswerListItems)
            adpSettings.Fill(tblSettings)
        Catch ex1 As Exception
            MsgBox(ex1.ToString)
        Finally
            conTMLocal.Close()
        End Try
    End Sub

    Private Sub LoadSettings()
        'This sub loads settings from the database.

        'First, get global variables.

        With tblSettings.Rows(0)
            AdminPassword = .Item("AdminPassword").ToString
            ProtectBeginTest = CType(.Item("ProtectBeginTest"), Boolean)
            ProtectQuitTest = CType(.Item("ProtectQuitTest"), Boolean)
        End With

        'Now get private settings from current student.
        With CurStudentRow
            ' The colour fields must not be null, since CInt of a null value throws.
            clrForeColor = Color.FromArgb(CInt(.Item("ForeColor")))
            clrBackColor = Color.FromArgb(CInt(.Item("BackColor")))
            clrSelected = Color.FromArgb(CInt(.Item("SelectedColor")))
            clrAnswerText = Color.FromArgb(CInt(.Item("AnswerTextColor")))
        End With
    End Sub

#End Region

End Class
