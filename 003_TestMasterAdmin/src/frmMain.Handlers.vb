' Drives the main administration window: on load it binds two databases, one for test content and
' one for local student results, into datasets, adds settings columns older files lack, loads the
' settings and asks for the admin logon before filling the student and completed-test lists. The
' student combo box holds "All Students" at index 0 and then the sorted student view, so each
' student's view index is the combo index minus one. Student, view and date changes all rebuild
' the test list through a row filter on the completed-tests view, and the list's item order
' matches that view's order, which CurTestRow depends on. Edits stay in the datasets until
' UpdateDatabase or the exit menu saves them, and backup, restore, import and settings changes
' reload the data afterwards.
Imports System.IO
Imports System.Data.OleDb
Imports QuizQuestion
Imports RegistrationWizard.RegistrationObject
Imports ZentaDorReports.StudentObject

Imports BackupCreator.TestMasterBackup
Imports BackupCreator.Compact
Imports TorleDor.SmallUtilities
Imports TorleDor.ReadWrite
Imports TorleDor.Dates


Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		'These settings are used whenever TestMaster is run
		conTestMaster.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=Database.tmd;Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password=DB_PASSWORD;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
		' Both files are named relative to the current directory, which is why Export and Import
		' put the directory back after their file dialogs.
		conTMLocal.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";User ID=Admin;Data Source=TMLocal.tmd;Mode=Share Deny None;Extended Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Registry Path="""";Jet OLEDB:Database Password=DB_PASSWORD;Jet OLEDB:Engine Type=5;Jet OLEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Database=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"

		AssignTables()      'Note:  this must be done before attempting to set autoincrements
		SetAutoIncrements()
		' Relations are looked up by name once the tables are bound; LoadTests and the results
		' window use Students_CompletedTests to reach a test's student row.
		AssignRelations()

		' Startup is kept apart from the binding steps so a restored backup can rerun the load and
		' logon without binding tables and relations again.
		Startup()

	End Sub

	Private Sub Startup()

		' ModifyTables has to run before LoadDataSet so the settings table is filled with the
		' columns it may have just added; LoadSettings then reads those columns.
		ModifyTables()

		LoadDataSet()
		LoadSettings()
		LoadUpdateEvents()
		' HideTests only changes rows in memory, using the values LoadSettings just read; the
		' flags reach the file on the next save.
		HideTests()

		Dim frmLogon As New frmEnterPassword
		If frmLogon.ShowDialog = DialogResult.OK Then

			LoadDataViews()
			' On first start the combo box is still empty, so the date's ValueChanged handler
			' finds no selection and skips a reload here.
			dtpDate.Value = Today
			LoadStudents()
			' Index 0 selects All Students and fills the test list through the combo's handler;
			' the view index set next refilters it to New tests.
			cboStudents.SelectedIndex = 0
			cboView.SelectedIndex = 1

		Else

			' Without a logon the form closes without the exit menu, whose Cancel would keep it open.
			' Its menu is let go first: Mono sets a form's menu again after Load and fails on a form
			' closed during Load.
			RemoveHandler Me.Closing, AddressOf frmMain_Closing
			Me.Menu = Nothing
			Me.Close()

		End If

	End Sub

	Private Sub HideTests()
		'If AutoHideTests is set, then
		'it loops through all CompletedTests cycling through each
		'Row in the table.  For each row, set as not visible

		If AutoHideTests = True Then

			' With NumAutoHideDays = 7 the cutoff is midnight seven days before today: a test
			' completed any time on that day or later stays visible, anything earlier is hidden.
			Dim dtmMinimumDate As Date = Today.AddDays(-1 * NumAutoHideDays)

			For Each dr As DataRow In tblCompletedTests.Rows

				If CDate(dr("DateCompleted")) < dtmMinimumDate Then
					' Rows are only ever hidden here, never shown again, so tests the admin has
					' hidden by hand stay hidden.
					dr.Item("ShowToStudent") = False
				End If
			Next
		End If

	End Sub

	Private Sub frmMain_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

		Dim frmExitMenu As New frmExitMenu

		' Yes saves and exports, No only saves, Cancel keeps the window open; any other result
		' lets it close without saving.
		Select Case frmExitMenu.ShowDialog

			Case DialogResult.Yes
				SaveBeforeClosing()
				' Export comes after the save so the copied local file holds the latest changes.
				Export()

			Case DialogResult.No
				SaveBeforeClosing()

			Case DialogResult.Cancel
				e.Cancel = True

		End Select

	End Sub

	Private Sub SaveBeforeClosing()

		' The settings live in the first row of the settings table, the same row LoadSettings
		' reads.
		With tblSettings.Rows(0)

			.Item("AdminPassword") = AdminPassword
			.Item("ProtectBeginTest") = ProtectBeginTest
			.Item("ProtectQuitTest") = ProtectQuitTest
			.Item("AutoHideTests") = AutoHideTests
			.Item("NumAutoHideDays") = NumAutoHideDays

		End With

		UpdateDatabase(False)

	End Sub

	Private Sub LoadDataViews()

		'*************** Setting Up Students Combo Box ***********
		'The filter is set to one that allows all changes
		'This allows students added or deleted to appear in the combobox
		dvwStudents = New DataView(tblStudents)
		' CurrentRows leaves out rows marked deleted, so a deleted student or test drops out of
		' both lists at once, before any save.
		dvwStudents.RowStateFilter = DataViewRowState.CurrentRows Or DataViewRowState.Added
		dvwStudents.Sort = "LastName, FirstName"

		'*************** Setting Up Tests ListView *************
		dvwTests = New DataView(tblCompletedTests)
		dvwTests.RowStateFilter = DataViewRowState.CurrentRows Or DataViewRowState.Added
		' Newest tests come first, and the list view keeps this order, so a list index is also an
		' index into this view.
		dvwTests.Sort = "DateCompleted Desc"

	End Sub

	Private Sub cboStudents_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStudents.SelectedIndexChanged

		If cboStudents.SelectedIndex > -1 Then
			LoadTests()

			' Index 0 is All Students, which has no row, so the menus that act on one student are
			' disabled there.
			If cboStudents.SelectedIndex = 0 Then
				mnuResetPassword.Enabled = False
				mnuRenameStudent.Enabled = False
				mnuDeleteStudent.Enabled = False
			Else
				mnuResetPassword.Enabled = True
				mnuRenameStudent.Enabled = True
				mnuDeleteStudent.Enabled = True
			End If
		End If

	End Sub

	Private Sub cboView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboView.SelectedIndexChanged

		' Index 3 is the date view, the only one where FilterDataview reads the date picker, so
		' the calendar shows only then.
		If cboView.SelectedIndex = 3 Then
			pnlCalendar.Show()
		Else
			pnlCalendar.Hide()
		End If

		LoadTests()

	End Sub

	Private Sub dtpDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDate.ValueChanged

		' FilterDataview needs a selection, because it reads the student row for any index above
		' 0.
		If cboStudents.SelectedIndex > -1 Then
			LoadTests()
		End If

	End Sub

	Private Sub lvwTests_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwTests.SelectedIndexChanged

		' A non-zero count counts as True; the caption names the opposite of the test's current
		' state.
		If lvwTests.SelectedItems.Count Then

			If CurTestIsVisible() Then
				btnShowToStudent.Text = "Hide from Student"
			Else
				btnShowToStudent.Text = "Show to Student"
			End If

		End If

	End Sub

	Private Sub LoadStudents()

		' Clearing drops the selection, so each caller sets SelectedIndex again after the rebuild.
		cboStudents.Items.Clear()
		cboStudents.Items.Add("All Students")

		For i As Integer = 0 To dvwStudents.Count - 1
			With dvwStudents.Item(i).Row
				' Names follow the view's last-then-first sort, so combo item i + 1 is view row i.
				cboStudents.Items.Add(.Item("FirstName").ToString & " " & .Item("LastName").ToString)
			End With
		Next

	End Sub

	Private Sub LoadTests()

		FilterDataview()

		lvwTests.Items.Clear()

		For i As Integer = 0 To dvwTests.Count - 1

			Dim lviToAdd As ListViewItem
			Dim drStudent As DataRow

			With dvwTests.Item(i).Row
				' Relies on each completed test having its student row loaded in the local
				' dataset.
				drStudent = .GetParentRow(Students_CompletedTests)

				lviToAdd = New ListViewItem(.Item("CompletedTestID").ToString)
				lviToAdd.SubItems.Add(drStudent.Item("FirstName").ToString & " " & drStudent.Item("LastName").ToString)
				lviToAdd.SubItems.Add(Format(CDate(.Item("DateCompleted")), "MMM/dd/yyyy"))
				lviToAdd.SubItems.Add(.Item("TestName").ToString)
				' The score is stored as a whole percentage: TestScore 85 becomes 0.85, which the
				' Percent format shows as 85.00%.
				lviToAdd.SubItems.Add(Format(CDbl(.Item("TestScore")) / 100, "Percent"))
				' New tests show in green and hidden tests in bold; a test can be both.
				If CBool(.Item("New")) = True Then
					lviToAdd.ForeColor = Color.Green
				End If
				If CBool(.Item("ShowToStudent")) = False Then
					lviToAdd.Font = New Font("Microsoft Sans Serif", 10.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
				End If
				lvwTests.Items.Add(lviToAdd)
			End With
		Next

	End Sub

	Private Sub LoadTests(ByVal SelectedIndex As Integer)

		LoadTests()

		' Puts the selection back at the same position after a rebuild; if the list shrank past
		' it, nothing is selected.
		If SelectedIndex < lvwTests.Items.Count Then
			lvwTests.Items(SelectedIndex).Selected = True
		End If

	End Sub

	Private Sub FilterDataview()

		lvwTests.Items.Clear()
		Dim strFilter As String

		'*********** Setting up name filter *************
		If cboStudents.SelectedIndex = 0 Then
			' With All Students and the All tests view the filter stays empty and every test row
			' shows.
			strFilter = ""
		Else
			'Selects only records that are for the student selected in the combo box.
			strFilter = "StudentID = '" & CurStudentRow.Item("StudentID").ToString & "'"

		End If

		'************* Setting up Test view **************
		Select Case cboView.SelectedIndex
			Case 0    'All tests
			Case 1    'New tests
				'If something already filtered, then add AND
				If strFilter <> "" Then
					strFilter = strFilter & " AND "
				End If

				strFilter = strFilter & "New = True"
			Case 2    'Hidden tests
				'If something already filtered, then add AND
				If strFilter <> "" Then
					strFilter = strFilter & " AND "
				End If

				strFilter = strFilter & "ShowToStudent = False"
			Case 3    'Date range
				'If something already filtered, then add AND
				If strFilter <> "" Then
					strFilter = strFilter & " AND "
				End If

				' This is an equality on the whole date value, including the time part, written in
				' the invariant (month-first) form that the filter reads.
				strFilter = strFilter & "DateCompleted = #" & dtpDate.Value.ToString(Globalization.CultureInfo.InvariantCulture) & "#"
		End Select

		'Finally, set the filter on the view
		dvwTests.RowFilter = strFilter

	End Sub

	Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
		Me.Close()
	End Sub

	Private Sub btnNextStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextStudent.Click

		With cboStudents

			If .Items.Count > 1 Then

				' From the last student the selection wraps to index 1, skipping All Students:
				' with three students, index 3 goes to 1; from All Students it steps to 1.
				If .SelectedIndex = .Items.Count - 1 Then
					If .SelectedIndex <> 0 Then
						.SelectedIndex = 1
					End If

				Else
					.SelectedIndex += 1

				End If

			End If

		End With

	End Sub

	Private Sub btnPreviousStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviousStudent.Click

		With cboStudents

			If .Items.Count > 1 Then

				' Stepping back from the first student or from All Students wraps to the last
				' student, so backward stepping never lands on index 0.
				If .SelectedIndex = 1 Or .SelectedIndex = 0 Then
					.SelectedIndex = .Items.Count - 1
				Else
					.SelectedIndex -= 1
				End If

			End If

		End With

	End Sub

	Private Sub btnFirstStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirstStudent.Click

		With cboStudents

			' Needs at least one student after the All Students entry.
			If .Items.Count > 1 Then
				.SelectedIndex = 1
			End If

		End With

	End Sub

	Private Sub btnLastStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLastStudent.Click

		With cboStudents

			If .Items.Count > 1 Then
				.SelectedIndex = .Items.Count - 1
			End If

		End With

	End Sub

	Private Sub mnuNewStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewStudent.Click

		Dim frmStudentName As New frmStudentName
		If frmStudentName.ShowDialog = DialogResult.OK Then

			Dim drNewStudent As DataRow = tblStudents.NewRow

			With drNewStudent
				.Item("FirstName") = frmStudentName.txtFirstName.Text
				.Item("LastName") = frmStudentName.txtLastName.Text
				' Colours are stored as ARGB integers, and the password starts as the same default
				' that the reset menu sets.
				.Item("ForeColor") = SystemColors.ControlText.ToArgb
				.Item("BackColor") = SystemColors.Control.ToArgb
				.Item("SelectedColor") = Color.Blue.ToArgb
				.Item("AnswerTextColor") = SystemColors.ControlText.ToArgb
				.Item("StudentPassword") = "password"
			End With

			tblStudents.Rows.Add(drNewStudent)
			LoadStudents()
			' Selecting by display text finds the first item with that name, so of two students
			' with the same name the first in sort order is chosen.
			cboStudents.SelectedItem = frmStudentName.txtFirstName.Text & " " & frmStudentName.txtLastName.Text

		End If

	End Sub

	Private Sub mnuRenameStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRenameStudent.Click

		If cboStudents.SelectedIndex > -1 Then
			Dim frmStudentName As New frmStudentName(CurStudentRow("FirstName").ToString, CurStudentRow("LastName").ToString)

			If frmStudentName.ShowDialog = DialogResult.OK Then

				CurStudentRow.Item("FirstName") = frmStudentName.txtFirstName.Text
				CurStudentRow.Item("LastName") = frmStudentName.txtLastName.Text
				LoadStudents()
				cboStudents.SelectedItem = frmStudentName.txtFirstName.Text & " " & frmStudentName.txtLastName.Text

			End If

		End If

	End Sub

	Private Sub mnuDeleteStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteStudent.Click

		If MessageBox.Show("Are you sure you want to delete the current student and all his/her tests?", "Delete Student", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
			' The deleted row leaves the student view, so the combo is rebuilt and the selection
			' goes back to All Students.
			CurStudentRow.Delete()
			LoadStudents()
			cboStudents.SelectedIndex = 0
		End If

	End Sub

	Private Sub mnuResetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetPassword.Click

		If MessageBox.Show("Are you sure you want to reset " & cboStudents.SelectedItem.ToString & "'s password to ''password''?", "Reset Password", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
			CurStudentRow.Item("StudentPassword") = "password"
		End If

	End Sub

	Private Sub btnViewResults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvwTests.DoubleClick, btnViewResults.Click

		If lvwTests.SelectedItems.Count Then
			Me.Hide()
			' The list is unchanged while the dialog is open, so CurTestRow still finds the same
			' row after it closes.
			Dim frmTestResults As New frmTestResults(CurTestRow.GetParentRow(Students_CompletedTests), CurTestRow)
			frmTestResults.ShowDialog()
			CurTestRow.Item("New") = False
			Me.Show()
			' Clearing the New flag is saved at once, then the list is rebuilt with the same
			' position selected.
			UpdateDatabase(True)
			LoadTests(lvwTests.SelectedItems(0).Index)
		End If

	End Sub

	Private Sub btnShowToStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowToStudent.Click

		If lvwTests.SelectedItems.Count Then

			If CurTestIsVisible() Then
				CurTestRow.Item("ShowToStudent") = False
			Else
				CurTestRow.Item("ShowToStudent") = True
			End If

			' In the Hidden view a test that is shown again drops out of the list, and the old
			' index then selects the next test.
			LoadTests(lvwTests.SelectedItems(0).Index)

		End If

	End Sub

	Private Sub btnDeleteTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteTest.Click

		If lvwTests.SelectedItems.Count Then

			If MessageBox.Show("Are you sure you want to delete the selected test?", "Delete Test", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
				CurTestRow.Delete()
				LoadTests()
			End If

		End If

	End Sub

	Private Sub mnuSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettings.Click

		Dim frmSettings As New frmSettings

		' Only a Yes result reloads the data; any other result keeps what is in memory.
		If frmSettings.ShowDialog = DialogResult.Yes Then
			LoadDataSet()
			LoadSettings()
			' The lists show the other folder's students and tests, as after the logon.
			LoadStudents()
			cboStudents.SelectedIndex = 0
		End If
	End Sub

	Private Sub mnuCreateEditTests_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCreateEditTests.Click

		Dim frmQuestionSetup As New frmQuestionSetup

		Me.Hide()
		frmQuestionSetup.ShowDialog()
		' Questions edited in the setup window are saved before the main window comes back.
		UpdateDatabase(True)
		Me.Show()

	End Sub

	Private Sub mnuBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackup.Click
		Backup()
	End Sub

	Private Sub mnuRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRestore.Click
		Restore()
	End Sub

	Private Sub mnuExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExport.Click
		Export()
	End Sub

	Private Sub mnuImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImport.Click
		Import()
	End Sub

	Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click

		Dim frmAbout As New frmAbout
		frmAbout.ShowDialog()

	End Sub

	Private Sub mnuRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister.Click
		RegisterProgram()
	End Sub

	Private Sub mnuUpdateInformation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdateInformation.Click
		Dim InfoUpdateWizard As New RegistrationWizard.InformationUpdate
		InfoUpdateWizard.Update()
	End Sub

	Private Sub mnuSubmitSuggestion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSubmitSuggestion.Click
		SubmitErrorReport("")
	End Sub

	Private Sub mnuSubmitErrorReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSubmitErrorReport.Click
		Dim rptError As New ZentaDorReports.ErrorReport("TestMaster", "")
		rptError.Generate()
	End Sub

	Private Sub mnuCheckForUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCheckForUpdates.Click

		Try
			' Mono starts a document only through the desktop's opener, named here.
			System.Diagnostics.Process.Start("xdg-open", "http://www.software.example/Software.html")
		Catch ex As Exception
			MsgBox(ex.ToString)
		End Try

	End Sub

	Private Sub mnuInstructionGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInstructionGuide.Click
		Try

			System.Diagnostics.Process.Start("xdg-open", """" & Directory.GetCurrentDirectory & "/Help Files/Introduction.htm""")

		Catch
			MessageBox.Show("TestMaster encountered an error while attempting to open the help files.  Be sure all the help files have been copied to the directory where the TestMaster database is located.", "Error loading help files", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try
	End Sub


	'Utility Functions

	Private Function CurStudentRow() As DataRow

		' Valid only for combo index 1 and above, since index 0 has no student row.
		Return dvwStudents.Item(cboStudents.SelectedIndex - 1).Row

	End Function

	Private Function CurTestRow() As DataRow

		' Needs a selected item; works because LoadTests adds items in the view's order and the
		' list is not re-sorted.
		Return dvwTests.Item(lvwTests.SelectedItems(0).Index).Row

	End Function

	Private Function CurTestIsVisible() As Boolean

		Return CBool(CurTestRow.Item("ShowToStudent"))

	End Function

	Private Sub Backup()
		TestMasterBackup.CreateBackup()
	End Sub

	Private Sub Restore()
		' Only after a restore that reports success does Startup rerun, including the logon
		' prompt.
		If TestMasterBackup.RestoreBackup() Then
			Me.Startup()
		End If

	End Sub

	Private Sub Export()

		Dim CurDirectory As String = Directory.GetCurrentDirectory

		' The local file is compacted before it is copied.
		Compact.CompactDatabase()

		Dim ASDialog As New SaveFileDialog

		With ASDialog
			.Title = "Export Local TestMaster Data"
			.DefaultExt = ".tbk"
			.AddExtension = True
			.FileName = "TestMaster Local Backup " & Format(Now, "MMM-dd-yyyy hh-mm tt")
			.Filter = "Local Backups|*.tbk"
		End With

		If ASDialog.ShowDialog = DialogResult.OK Then
			' An existing file of the chosen name is overwritten.
			File.Copy(CurDirectory & "\TMLocal.tmd", ASDialog.FileName, True)

			Dim frmBackupComplete As New frmBackupComplete
			frmBackupComplete.ShowDialog()

		End If

		' Puts back the directory saved before the dialog, because the connection strings use
		' relative file names.
		Directory.SetCurrentDirectory(CurDirectory)

	End Sub

	Private Sub Import()

		Dim CurDirectory As String = Directory.GetCurrentDirectory

		Dim ASDialog As New OpenFileDialog

		With ASDialog
			.Title = "Restore Local TestMaster Data"
			.DefaultExt = ".tbk"
			.Filter = "Local Backups|*.tbk"
		End With

		If ASDialog.ShowDialog = DialogResult.OK Then
			' The chosen backup overwrites the local file, and the datasets are then reloaded from
			' it.
			File.Copy(ASDialog.FileName, CurDirectory & "\TMLocal.tmd", True)
			Directory.SetCurrentDirectory(CurDirectory)

			LoadDataSet()
			LoadSettings()
			LoadStudents()
			cboStudents.SelectedIndex = 0

			MessageBox.Show("The local database was restored successfully.", "TestMaster")

		End If

	End Sub

	Private Sub ModifyTables()

		'For backwards compatibility with older databases
		Dim cmdCheck As New OleDbCommand
		Dim cmdModify As New OleDbCommand
		cmdCheck.Connection = conTMLocal
		cmdModify.Connection = conTMLocal

		conTMLocal.Open()

		Try

			'fix databases not containing autohide and numautohidedays

			cmdCheck.CommandText = "SELECT AutoHideTests FROM Settings"
			cmdCheck.ExecuteNonQuery()

		Catch

			cmdModify.CommandText = "ALTER TABLE Settings ADD COLUMN AutoHideTests YESNO"
			cmdModify.ExecuteNonQuery()

			cmdModify.CommandText = "ALTER TABLE Settings ADD COLUMN NumAutoHideDays LONG"
			cmdModify.ExecuteNonQuery()

			' New columns hold no values, so LoadSettings later skips them and keeps these
			' defaults.
			AutoHideTests = False
			NumAutoHideDays = 1

		End Try

		conTMLocal.Close()

	End Sub

	Private Sub SetAutoIncrements()
		'loop through each table in the dataset
		'then loop through each column of that table and find the one with auto increment
		'then set that column's autoincrementseed and step to -1

		For Each t As DataTable In datTestMaster.Tables
			For Each c As DataColumn In t.Columns
				If c.AutoIncrement = True Then
					' New rows get keys -1, -2, -3 and so on; only the first auto-increment column
					' of each table is changed.
					c.AutoIncrementSeed = -1
					c.AutoIncrementStep = -1
					Exit For
				End If
			Next

		Next

		For Each t As DataTable In datLocal.Tables
			For Each c As DataColumn In t.Columns
				If c.AutoIncrement = True Then
					c.AutoIncrementSeed = -1
					c.AutoIncrementStep = -1
					Exit For
				End If
			Next

		Next


	End Sub

	Private Sub AssignTables()
		'This sub assigns the tables from the datasets to declarations

		'Questions Data Set
		With datTestMaster

			' These table fields are shared with the rest of the form and must be set before
			' SetAutoIncrements and AssignRelations use them.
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

		'TMLocal data set
		With datLocal

			tblStudents = .Students
			tblCompletedTests = .CompletedTests
			tblAnswers = .Answers
			' The local dataset has its own ListItems table, kept apart from the question
			' ListItems bound above.
			tblAnswerListItems = .ListItems
			tblSettings = .Settings

		End With

	End Sub

	Private Sub AssignRelations()

		'Questions Database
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

		'TMLocal
		With datLocal

			Students_CompletedTests = .Relations("StudentsCompletedTests")
			CompletedTests_Answers = .Relations("CompletedTestsAnswers")
			Answers_ListItems = .Relations("AnswersListItems")

		End With

	End Sub

	Private Sub LoadDataSet()

		With datTestMaster

			' Constraints are off while clearing so parent and child rows can go in any order,
			' then turned back on before filling.
			.EnforceConstraints = False

			For Each table As DataTable In .Tables
				.Clear()
			Next

			.EnforceConstraints = True

		End With

		With datLocal

			.EnforceConstraints = False

			For Each table As DataTable In .Tables
				.Clear()
			Next

			.EnforceConstraints = True

		End With

		Try

			conTestMaster.Open()

			' Parents are filled before their children so foreign-key constraints hold as rows
			' arrive; an error stops the later fills, shows the message, and Finally still closes
			' the connection.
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
			MsgBox(ex.ToString)
		Finally
			conTestMaster.Close()
		End Try


		Try
			conTMLocal.Open()

			' Students come before their completed tests, answers and answer list items for the
			' same reason.
			adpStudents.Fill(tblStudents)
			adpCompletedTests.Fill(tblCompletedTests)
			adpAnswers.Fill(tblAnswers)
			adpAnswerListItems.Fill(tblAnswerListItems)
			adpSettings.Fill(tblSettings)

		Catch ex As Exception
			MsgBox(ex.ToString)
		Finally
			conTMLocal.Close()
		End Try

	End Sub

	Private Sub LoadSettings()

		' Reads the first settings row, so the table needs at least one row.
		With tblSettings.Rows(0)
			AdminPassword = .Item("AdminPassword").ToString
			ProtectBeginTest = CBool(.Item("ProtectBeginTest"))
			ProtectQuitTest = CBool(.Item("ProtectQuitTest"))

			'this check is to fix version 1.0.0 databases that may have autohide and numautohidedays as null
			If .IsNull("NumAutoHideDays") = False Then

				AutoHideTests = CBool(.Item("AutoHideTests"))
				NumAutoHideDays = CInt(.Item("NumAutoHideDays"))

			End If

		End With

	End Sub

End Class
