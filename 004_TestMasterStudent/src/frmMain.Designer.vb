Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand
        Me.conTestMaster = New System.Data.OleDb.OleDbConnection
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand3 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand4 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand6 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand9 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand10 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand11 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand11 = New System.Data.OleDb.OleDbCommand
        Me.adpCategories = New System.Data.OleDb.OleDbDataAdapter
        Me.adpUnits = New System.Data.OleDb.OleDbDataAdapter
        Me.adpChooseFromList = New System.Data.OleDb.OleDbDataAdapter
        Me.adpChooseFromListIncorrect = New System.Data.OleDb.OleDbDataAdapter
        Me.adpFillInTheBlank = New System.Data.OleDb.OleDbDataAdapter
        Me.adpQuestionListItems = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand7 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand7 = New System.Data.OleDb.OleDbCommand
        Me.adpLists = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand8 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand8 = New System.Data.OleDb.OleDbCommand
        Me.adpMultipleChoice = New System.Data.OleDb.OleDbDataAdapter
        Me.adpSubcategories = New System.Data.OleDb.OleDbDataAdapter
        Me.adpTests = New System.Data.OleDb.OleDbDataAdapter
        Me.datTestMaster = New datTestMaster
        Me.conTMLocal = New System.Data.OleDb.OleDbConnection
        Me.OleDbSelectCommand14 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand14 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand14 = New System.Data.OleDb.OleDbCommand
        Me.OleDbDeleteCommand14 = New System.Data.OleDb.OleDbCommand
        Me.adpAnswers = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand12 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand12 = New System.Data.OleDb.OleDbCommand
        Me.adpStudents = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand13 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand13 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand13 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand13 = New System.Data.OleDb.OleDbCommand
        Me.adpCompletedTests = New System.Data.OleDb.OleDbDataAdapter
        Me.adpAnswerListItems = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand15 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand15 = New System.Data.OleDb.OleDbCommand
        Me.datLocal = New datLocal
        Me.calTests = New System.Windows.Forms.MonthCalendar
        Me.lvwTests = New System.Windows.Forms.ListView
        Me.colTestID = New System.Windows.Forms.ColumnHeader
        Me.colTestName = New System.Windows.Forms.ColumnHeader
        Me.colTestScore = New System.Windows.Forms.ColumnHeader
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.btnViewResults = New System.Windows.Forms.Button
        Me.btnSettings = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnLogOff = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lblStudentName = New System.Windows.Forms.Label
        Me.adpScriptures = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand17 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand17 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand17 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand17 = New System.Data.OleDb.OleDbCommand
        Me.adpScriptureControls = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand18 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand18 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand18 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand18 = New System.Data.OleDb.OleDbCommand
        Me.adpSettings = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand16 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand16 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand16 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand16 = New System.Data.OleDb.OleDbCommand
        Me.adpChooseFromListQuestions = New System.Data.OleDb.OleDbDataAdapter
        Me.OleDbDeleteCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbInsertCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbSelectCommand5 = New System.Data.OleDb.OleDbCommand
        Me.OleDbUpdateCommand5 = New System.Data.OleDb.OleDbCommand
        CType(Me.datTestMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.datLocal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT CategoryID, CategoryName FROM Categories"
        Me.OleDbSelectCommand1.Connection = Me.conTestMaster
        '
        'conTestMaster
        '
        Me.conTestMaster.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
        ";User ID=Admin;Data Source=C:\Documents and Settings\SampleUser\My Documents\Visual S" & _
        "tudio Projects\School Projects\TestMaster\TestMaster - Admin\bin\Database.tmd;Mod" & _
        "e=Share Deny None;Extended Properties="""";Jet OLEDB:System database="""";Jet OLEDB:R" & _
        "egistry Path="""";Jet OLEDB:Database Password=DATABASE_PASSWORD_PLACEHOLDER;Jet OLEDB:Engine Type=5;Jet O" & _
        "LEDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global B" & _
        "ulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Databa" & _
        "se=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact=F" & _
        "alse;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO Categories(CategoryName) VALUES (?)"
        Me.OleDbInsertCommand1.Connection = Me.conTestMaster
        Me.OleDbInsertCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CategoryName", System.Data.OleDb.OleDbType.VarWChar, 50, "CategoryName"))
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE Categories SET CategoryName = ? WHERE (CategoryID = ?) AND (CategoryName =" & _
        " ? OR ? IS NULL AND CategoryName IS NULL)"
        Me.OleDbUpdateCommand1.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("CategoryName", System.Data.OleDb.OleDbType.VarWChar, 50, "CategoryName"))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CategoryID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "CategoryID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CategoryName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CategoryName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.CommandText = "DELETE FROM Categories WHERE (CategoryID = ?) AND (CategoryName = ? OR ? IS NULL " & _
        "AND CategoryName IS NULL)"
        Me.OleDbDeleteCommand1.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CategoryID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "CategoryID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CategoryName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CategoryName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CategoryName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT SubcategoryID, UnitID, UnitName FROM Units"
        Me.OleDbSelectCommand2.Connection = Me.conTestMaster
        '
        'OleDbInsertCommand2
        '
        Me.OleDbInsertCommand2.CommandText = "INSERT INTO Units(SubcategoryID, UnitName) VALUES (?, ?)"
        Me.OleDbInsertCommand2.Connection = Me.conTestMaster
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubcategoryID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "SubcategoryID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("UnitName", System.Data.OleDb.OleDbType.VarWChar, 50, "UnitName"))
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.CommandText = "UPDATE Units SET SubcategoryID = ?, UnitName = ? WHERE (UnitID = ?) AND (UnitName" & _
        " = ? OR ? IS NULL AND UnitName IS NULL)"
        Me.OleDbUpdateCommand2.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubcategoryID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "SubcategoryID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("UnitName", System.Data.OleDb.OleDbType.VarWChar, 50, "UnitName"))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UnitID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "UnitID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UnitName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UnitName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UnitName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UnitName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand2
        '
        Me.OleDbDeleteCommand2.CommandText = "DELETE FROM Units WHERE (UnitID = ?) AND (UnitName = ? OR ? IS NULL AND UnitName " & _
        "IS NULL)"
        Me.OleDbDeleteCommand2.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UnitID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "UnitID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UnitName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UnitName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UnitName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UnitName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT ChooseFromListID, TestID FROM ChooseFromList"
        Me.OleDbSelectCommand3.Connection = Me.conTestMaster
        '
        'OleDbInsertCommand3
        '
        Me.OleDbInsertCommand3.CommandText = "INSERT INTO ChooseFromList(TestID) VALUES (?)"
        Me.OleDbInsertCommand3.Connection = Me.conTestMaster
        Me.OleDbInsertCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "TestID", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbUpdateCommand3
        '
        Me.OleDbUpdateCommand3.CommandText = "UPDATE ChooseFromList SET TestID = ? WHERE (ChooseFromListID = ?)"
        Me.OleDbUpdateCommand3.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "TestID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ChooseFromListID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ChooseFromListID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand3
        '
        Me.OleDbDeleteCommand3.CommandText = "DELETE FROM ChooseFromList WHERE (ChooseFromListID = ?)"
        Me.OleDbDeleteCommand3.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand3.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ChooseFromListID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ChooseFromListID", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT ChooseFromListID, Incorrect, IncorrectID FROM ChooseFromListIncorrect"
        Me.OleDbSelectCommand4.Connection = Me.conTestMaster
        '
        'OleDbInsertCommand4
        '
        Me.OleDbInsertCommand4.CommandText = "INSERT INTO ChooseFromListIncorrect(ChooseFromListID, Incorrect) VALUES (?, ?)"
        Me.OleDbInsertCommand4.Connection = Me.conTestMaster
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("ChooseFromListID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ChooseFromListID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incorrect", System.Data.OleDb.OleDbType.VarWChar, 255, "Incorrect"))
        '
        'OleDbUpdateCommand4
        '
        Me.OleDbUpdateCommand4.CommandText = "UPDATE ChooseFromListIncorrect SET ChooseFromListID = ?, Incorrect = ? WHERE (Inc" & _
        "orrectID = ?) AND (Incorrect = ? OR ? IS NULL AND Incorrect IS NULL)"
        Me.OleDbUpdateCommand4.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("ChooseFromListID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ChooseFromListID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incorrect", System.Data.OleDb.OleDbType.VarWChar, 255, "Incorrect"))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IncorrectID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "IncorrectID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand4
        '
        Me.OleDbDeleteCommand4.CommandText = "DELETE FROM ChooseFromListIncorrect WHERE (IncorrectID = ?) AND (Incorrect = ? OR" & _
        " ? IS NULL AND Incorrect IS NULL)"
        Me.OleDbDeleteCommand4.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_IncorrectID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "IncorrectID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT CorrectAnswer, Points, Question, QuestionID, QuestionNumber, QuestionType," & _
        " TestID FROM FillInTheBlank"
        Me.OleDbSelectCommand6.Connection = Me.conTestMaster
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO FillInTheBlank(CorrectAnswer, Points, Question, QuestionNumber, Quest" & _
        "ionType, TestID) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.conTestMaster
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 0, "CorrectAnswer"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Question", System.Data.OleDb.OleDbType.VarWChar, 0, "Question"))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionNumber", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionNumber", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "TestID", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbUpdateCommand6
        '
        Me.OleDbUpdateCommand6.CommandText = "UPDATE FillInTheBlank SET CorrectAnswer = ?, Points = ?, Question = ?, QuestionNu" & _
        "mber = ?, QuestionType = ?, TestID = ? WHERE (QuestionID = ?) AND (CorrectAnswer" & _
        " = ? OR ? IS NULL AND CorrectAnswer IS NULL) AND (Points = ? OR ? IS NULL AND Po" & _
        "ints IS NULL) AND (Question = ? OR ? IS NULL AND Question IS NULL)"
        Me.OleDbUpdateCommand6.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 0, "CorrectAnswer"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Question", System.Data.OleDb.OleDbType.VarWChar, 0, "Question"))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionNumber", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionNumber", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "TestID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_QuestionID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand6
        '
        Me.OleDbDeleteCommand6.CommandText = "DELETE FROM FillInTheBlank WHERE (QuestionID = ?) AND (CorrectAnswer = ? OR ? IS " & _
        "NULL AND CorrectAnswer IS NULL) AND (Points = ? OR ? IS NULL AND Points IS NULL)" & _
        " AND (Question = ? OR ? IS NULL AND Question IS NULL)"
        Me.OleDbDeleteCommand6.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_QuestionID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand6.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT CorrectAnswer, Incorrect1, Incorrect2, Incorrect3, Points, Question, Quest" & _
        "ionID, QuestionNumber, QuestionType, TestID FROM MultipleChoice"
        Me.OleDbSelectCommand9.Connection = Me.conTestMaster
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = "INSERT INTO MultipleChoice(CorrectAnswer, Incorrect1, Incorrect2, Incorrect3, Po" & _
        "ints, Question, QuestionNumber, QuestionType, TestID) VALUES (?, ?, ?, ?, ?, ?, ?" & _
        ", ?, ?)"
        Me.OleDbInsertCommand9.Connection = Me.conTestMaster
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 255, "CorrectAnswer"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incorrect1", System.Data.OleDb.OleDbType.VarWChar, 255, "Incorrect1"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incorrect2", System.Data.OleDb.OleDbType.VarWChar, 255, "Incorrect2"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incorrect3", System.Data.OleDb.OleDbType.VarWChar, 255, "Incorrect3"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Question", System.Data.OleDb.OleDbType.VarWChar, 0, "Question"))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionNumber", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionNumber", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "TestID", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbUpdateCommand9
        '
        Me.OleDbUpdateCommand9.CommandText = "UPDATE MultipleChoice SET CorrectAnswer = ?, Incorrect1 = ?, Incorrect2 = ?, Inco" & _
        "rrect3 = ?, Points = ?, Question = ?, QuestionNumber = ?, QuestionType = ?, Test" & _
        "ID = ? WHERE (QuestionID = ?) AND (CorrectAnswer = ? OR ? IS NULL AND CorrectAns" & _
        "wer IS NULL) AND (Incorrect1 = ? OR ? IS NULL AND Incorrect1 IS NULL) AND (Incor" & _
        "rect2 = ? OR ? IS NULL AND Incorrect2 IS NULL) AND (Incorrect3 = ? OR ? IS NULL " & _
        "AND Incorrect3 IS NULL) AND (Points = ? OR ? IS NULL AND Points IS NULL) AND (Qu" & _
        "estion = ? OR ? IS NULL AND Question IS NULL)"
        Me.OleDbUpdateCommand9.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 255, "CorrectAnswer"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incorrect1", System.Data.OleDb.OleDbType.VarWChar, 255, "Incorrect1"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incorrect2", System.Data.OleDb.OleDbType.VarWChar, 255, "Incorrect2"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Incorrect3", System.Data.OleDb.OleDbType.VarWChar, 255, "Incorrect3"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Question", System.Data.OleDb.OleDbType.VarWChar, 0, "Question"))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionNumber", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionNumber", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "TestID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_QuestionID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect11", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect2", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect21", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect3", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect31", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand9
        '
        Me.OleDbDeleteCommand9.CommandText = "DELETE FROM MultipleChoice WHERE (QuestionID = ?) AND (CorrectAnswer = ? OR ? IS " & _
        "NULL AND CorrectAnswer IS NULL) AND (Incorrect1 = ? OR ? IS NULL AND Incorrect1 " & _
        "IS NULL) AND (Incorrect2 = ? OR ? IS NULL AND Incorrect2 IS NULL) AND (Incorrect" & _
        "3 = ? OR ? IS NULL AND Incorrect3 IS NULL) AND (Points = ? OR ? IS NULL AND Poin" & _
        "ts IS NULL) AND (Question = ? OR ? IS NULL AND Question IS NULL)"
        Me.OleDbDeleteCommand9.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_QuestionID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect11", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect1", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect2", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect21", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect2", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect3", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Incorrect31", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Incorrect3", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand9.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT CategoryID, SubcategoryID, SubcategoryName FROM Subcategories"
        Me.OleDbSelectCommand10.Connection = Me.conTestMaster
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = "INSERT INTO Subcategories(CategoryID, SubcategoryName) VALUES (?, ?)"
        Me.OleDbInsertCommand10.Connection = Me.conTestMaster
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("CategoryID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "CategoryID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubcategoryName", System.Data.OleDb.OleDbType.VarWChar, 50, "SubcategoryName"))
        '
        'OleDbUpdateCommand10
        '
        Me.OleDbUpdateCommand10.CommandText = "UPDATE Subcategories SET CategoryID = ?, SubcategoryName = ? WHERE (SubcategoryID" & _
        " = ?) AND (SubcategoryName = ? OR ? IS NULL AND SubcategoryName IS NULL)"
        Me.OleDbUpdateCommand10.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("CategoryID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "CategoryID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("SubcategoryName", System.Data.OleDb.OleDbType.VarWChar, 50, "SubcategoryName"))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubcategoryID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "SubcategoryID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubcategoryName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubcategoryName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubcategoryName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubcategoryName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand10
        '
        Me.OleDbDeleteCommand10.CommandText = "DELETE FROM Subcategories WHERE (SubcategoryID = ?) AND (SubcategoryName = ? OR ?" & _
        " IS NULL AND SubcategoryName IS NULL)"
        Me.OleDbDeleteCommand10.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubcategoryID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "SubcategoryID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubcategoryName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubcategoryName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand10.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SubcategoryName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SubcategoryName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT Scripture, TestID, TestName, TestPosition, UnitID FROM Tests"
        Me.OleDbSelectCommand11.Connection = Me.conTestMaster
        '
        'OleDbInsertCommand11
        '
        Me.OleDbInsertCommand11.CommandText = "INSERT INTO Tests(Scripture, TestName, TestPosition, UnitID) VALUES (?, ?, ?, ?)"
        Me.OleDbInsertCommand11.Connection = Me.conTestMaster
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Scripture", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Scripture", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestName", System.Data.OleDb.OleDbType.VarWChar, 50, "TestName"))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestPosition", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "TestPosition", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("UnitID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "UnitID", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbUpdateCommand11
        '
        Me.OleDbUpdateCommand11.CommandText = "UPDATE Tests SET Scripture = ?, TestName = ?, TestPosition = ?, UnitID = ? WHERE " & _
        "(TestID = ?) AND (TestName = ? OR ? IS NULL AND TestName IS NULL)"
        Me.OleDbUpdateCommand11.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Scripture", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "Scripture", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestName", System.Data.OleDb.OleDbType.VarWChar, 50, "TestName"))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestPosition", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "TestPosition", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("UnitID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "UnitID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "TestID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TestName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TestName", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand11
        '
        Me.OleDbDeleteCommand11.CommandText = "DELETE FROM Tests WHERE (TestID = ?) AND (TestName = ? OR ? IS NULL AND TestName " & _
        "IS NULL)"
        Me.OleDbDeleteCommand11.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "TestID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TestName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand11.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TestName", System.Data.DataRowVersion.Original, Nothing))
        '
        'adpCategories
        '
        Me.adpCategories.DeleteCommand = Me.OleDbDeleteCommand1
        Me.adpCategories.InsertCommand = Me.OleDbInsertCommand1
        Me.adpCategories.SelectCommand = Me.OleDbSelectCommand1
        Me.adpCategories.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Categories", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CategoryID", "CategoryID"), New System.Data.Common.DataColumnMapping("CategoryName", "CategoryName")})})
        Me.adpCategories.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'adpUnits
        '
        Me.adpUnits.DeleteCommand = Me.OleDbDeleteCommand2
        Me.adpUnits.InsertCommand = Me.OleDbInsertCommand2
        Me.adpUnits.SelectCommand = Me.OleDbSelectCommand2
        Me.adpUnits.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Units", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("UnitID", "UnitID"), New System.Data.Common.DataColumnMapping("SubcategoryID", "SubcategoryID"), New System.Data.Common.DataColumnMapping("UnitName", "UnitName")})})
        Me.adpUnits.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'adpChooseFromList
        '
        Me.adpChooseFromList.DeleteCommand = Me.OleDbDeleteCommand3
        Me.adpChooseFromList.InsertCommand = Me.OleDbInsertCommand3
        Me.adpChooseFromList.SelectCommand = Me.OleDbSelectCommand3
        Me.adpChooseFromList.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ChooseFromList", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ChooseFromListID", "ChooseFromListID"), New System.Data.Common.DataColumnMapping("TestID", "TestID")})})
        Me.adpChooseFromList.UpdateCommand = Me.OleDbUpdateCommand3
        '
        'adpChooseFromListIncorrect
        '
        Me.adpChooseFromListIncorrect.DeleteCommand = Me.OleDbDeleteCommand4
        Me.adpChooseFromListIncorrect.InsertCommand = Me.OleDbInsertCommand4
        Me.adpChooseFromListIncorrect.SelectCommand = Me.OleDbSelectCommand4
        Me.adpChooseFromListIncorrect.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ChooseFromListIncorrect", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("IncorrectID", "IncorrectID"), New System.Data.Common.DataColumnMapping("ChooseFromListID", "ChooseFromListID"), New System.Data.Common.DataColumnMapping("Incorrect", "Incorrect")})})
        Me.adpChooseFromListIncorrect.UpdateCommand = Me.OleDbUpdateCommand4
        '
        'adpFillInTheBlank
        '
        Me.adpFillInTheBlank.DeleteCommand = Me.OleDbDeleteCommand6
        Me.adpFillInTheBlank.InsertCommand = Me.OleDbInsertCommand6
        Me.adpFillInTheBlank.SelectCommand = Me.OleDbSelectCommand6
        Me.adpFillInTheBlank.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "FillInTheBlank", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("QuestionID", "QuestionID"), New System.Data.Common.DataColumnMapping("TestID", "TestID"), New System.Data.Common.DataColumnMapping("QuestionType", "QuestionType"), New System.Data.Common.DataColumnMapping("QuestionNumber", "QuestionNumber"), New System.Data.Common.DataColumnMapping("Question", "Question"), New System.Data.Common.DataColumnMapping("CorrectAnswer", "CorrectAnswer"), New System.Data.Common.DataColumnMapping("Points", "Points")})})
        Me.adpFillInTheBlank.UpdateCommand = Me.OleDbUpdateCommand6
        '
        'adpQuestionListItems
        '
        Me.adpQuestionListItems.DeleteCommand = Me.OleDbDeleteCommand7
        Me.adpQuestionListItems.InsertCommand = Me.OleDbInsertCommand7
        Me.adpQuestionListItems.SelectCommand = Me.OleDbSelectCommand7
        Me.adpQuestionListItems.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ListItems", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ListItemID", "ListItemID"), New System.Data.Common.DataColumnMapping("QuestionID", "QuestionID"), New System.Data.Common.DataColumnMapping("ListItem", "ListItem"), New System.Data.Common.DataColumnMapping("ListItemPosition", "ListItemPosition"), New System.Data.Common.DataColumnMapping("Checked", "Checked")})})
        Me.adpQuestionListItems.UpdateCommand = Me.OleDbUpdateCommand7
        '
        'OleDbDeleteCommand7
        '
        Me.OleDbDeleteCommand7.CommandText = "DELETE FROM ListItems WHERE (ListItemID = ?) AND (Checked = ?) AND (ListItem = ? " & _
        "OR ? IS NULL AND ListItem IS NULL)"
        Me.OleDbDeleteCommand7.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ListItemID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ListItemID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Checked", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Checked", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ListItem", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListItem", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ListItem1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListItem", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO ListItems(Checked, ListItem, ListItemPosition, QuestionID) VALUES (?," & _
        " ?, ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.conTestMaster
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Checked", System.Data.OleDb.OleDbType.Boolean, 2, "Checked"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ListItem", System.Data.OleDb.OleDbType.VarWChar, 255, "ListItem"))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ListItemPosition", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ListItemPosition", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionID", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT Checked, ListItem, ListItemID, ListItemPosition, QuestionID FROM ListItems"
        Me.OleDbSelectCommand7.Connection = Me.conTestMaster
        '
        'OleDbUpdateCommand7
        '
        Me.OleDbUpdateCommand7.CommandText = "UPDATE ListItems SET Checked = ?, ListItem = ?, ListItemPosition = ?, QuestionID " & _
        "= ? WHERE (ListItemID = ?) AND (Checked = ?) AND (ListItem = ? OR ? IS NULL AND " & _
        "ListItem IS NULL)"
        Me.OleDbUpdateCommand7.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Checked", System.Data.OleDb.OleDbType.Boolean, 2, "Checked"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ListItem", System.Data.OleDb.OleDbType.VarWChar, 255, "ListItem"))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("ListItemPosition", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ListItemPosition", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ListItemID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ListItemID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Checked", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Checked", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ListItem", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListItem", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand7.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ListItem1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListItem", System.Data.DataRowVersion.Original, Nothing))
        '
        'adpLists
        '
        Me.adpLists.DeleteCommand = Me.OleDbDeleteCommand8
        Me.adpLists.InsertCommand = Me.OleDbInsertCommand8
        Me.adpLists.SelectCommand = Me.OleDbSelectCommand8
        Me.adpLists.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Lists", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Points", "Points"), New System.Data.Common.DataColumnMapping("Question", "Question"), New System.Data.Common.DataColumnMapping("QuestionID", "QuestionID"), New System.Data.Common.DataColumnMapping("QuestionNumber", "QuestionNumber"), New System.Data.Common.DataColumnMapping("QuestionType", "QuestionType"), New System.Data.Common.DataColumnMapping("TestID", "TestID")})})
        Me.adpLists.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM Lists WHERE (QuestionID = ?) AND (Points = ? OR ? IS NULL AND Points " & _
        "IS NULL) AND (Question = ? OR ? IS NULL AND Question IS NULL)"
        Me.OleDbDeleteCommand8.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_QuestionID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO Lists(Points, Question, QuestionNumber, QuestionType, TestID) VALUES " & _
        "(?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand8.Connection = Me.conTestMaster
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Question", System.Data.OleDb.OleDbType.VarWChar, 0, "Question"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionNumber", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionNumber", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "TestID", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT Points, Question, QuestionID, QuestionNumber, QuestionType, TestID FROM Li" & _
        "sts"
        Me.OleDbSelectCommand8.Connection = Me.conTestMaster
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = "UPDATE Lists SET Points = ?, Question = ?, QuestionNumber = ?, QuestionType = ?, " & _
        "TestID = ? WHERE (QuestionID = ?) AND (Points = ? OR ? IS NULL AND Points IS NULL" & _
        ") AND (Question = ? OR ? IS NULL AND Question IS NULL)"
        Me.OleDbUpdateCommand8.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Question", System.Data.OleDb.OleDbType.VarWChar, 0, "Question"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionNumber", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionNumber", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "TestID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_QuestionID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        '
        'adpMultipleChoice
        '
        Me.adpMultipleChoice.DeleteCommand = Me.OleDbDeleteCommand9
        Me.adpMultipleChoice.InsertCommand = Me.OleDbInsertCommand9
        Me.adpMultipleChoice.SelectCommand = Me.OleDbSelectCommand9
        Me.adpMultipleChoice.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "MultipleChoice", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("QuestionID", "QuestionID"), New System.Data.Common.DataColumnMapping("TestID", "TestID"), New System.Data.Common.DataColumnMapping("QuestionType", "QuestionType"), New System.Data.Common.DataColumnMapping("QuestionNumber", "QuestionNumber"), New System.Data.Common.DataColumnMapping("Question", "Question"), New System.Data.Common.DataColumnMapping("CorrectAnswer", "CorrectAnswer"), New System.Data.Common.DataColumnMapping("Incorrect1", "Incorrect1"), New System.Data.Common.DataColumnMapping("Incorrect2", "Incorrect2"), New System.Data.Common.DataColumnMapping("Incorrect3", "Incorrect3"), New System.Data.Common.DataColumnMapping("Points", "Points")})})
        Me.adpMultipleChoice.UpdateCommand = Me.OleDbUpdateCommand9
        '
        'adpSubcategories
        '
        Me.adpSubcategories.DeleteCommand = Me.OleDbDeleteCommand10
        Me.adpSubcategories.InsertCommand = Me.OleDbInsertCommand10
        Me.adpSubcategories.SelectCommand = Me.OleDbSelectCommand10
        Me.adpSubcategories.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Subcategories", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SubcategoryID", "SubcategoryID"), New System.Data.Common.DataColumnMapping("CategoryID", "CategoryID"), New System.Data.Common.DataColumnMapping("SubcategoryName", "SubcategoryName")})})
        Me.adpSubcategories.UpdateCommand = Me.OleDbUpdateCommand10
        '
        'adpTests
        '
        Me.adpTests.DeleteCommand = Me.OleDbDeleteCommand11
        Me.adpTests.InsertCommand = Me.OleDbInsertCommand11
        Me.adpTests.SelectCommand = Me.OleDbSelectCommand11
        Me.adpTests.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tests", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("TestID", "TestID"), New System.Data.Common.DataColumnMapping("UnitID", "UnitID"), New System.Data.Common.DataColumnMapping("TestName", "TestName"), New System.Data.Common.DataColumnMapping("TestPosition", "TestPosition"), New System.Data.Common.DataColumnMapping("Scripture", "Scripture")})})
        Me.adpTests.UpdateCommand = Me.OleDbUpdateCommand11
        '
        'datTestMaster
        '
        Me.datTestMaster.DataSetName = "datTestMaster"
        Me.datTestMaster.Locale = New System.Globalization.CultureInfo("en-US")
        Me.datTestMaster.Namespace = "http://www.tempuri.org/datTestMaster.xsd"
        '
        'conTMLocal
        '
        Me.conTMLocal.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
        ";User ID=Admin;Data Source=C:\Documents and Settings\SampleUser\My Documents\Visual S" & _
        "tudio Projects\School Projects\TestMaster\TestMaster - Admin\bin\TMLocal.tmd;Mode" & _
        "=Share Deny None;Extended Properties="""";Jet OLEDB:System database="""";Jet OLEDB:Reg" & _
        "istry Path="""";Jet OLEDB:Database Password=DATABASE_PASSWORD_PLACEHOLDER;Jet OLEDB:Engine Type=5;Jet OL" & _
        "EDB:Database Locking Mode=1;Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Global " & _
        "Bulk Transactions=1;Jet OLEDB:New Database Password="""";Jet OLEDB:Create System Datab" & _
        "ase=False;Jet OLEDB:Encrypt Database=False;Jet OLEDB:Don't Copy Locale on Compact" & _
        "=False;Jet OLEDB:Compact Without Replica Repair=False;Jet OLEDB:SFP=False"
        '
        'OleDbSelectCommand14
        '
        Me.OleDbSelectCommand14.CommandText = "SELECT CompletedTestID, DateCompleted, New, ShowToStudent, StudentID, TestName, T" & _
        "estScore FROM CompletedTests"
        Me.OleDbSelectCommand14.Connection = Me.conTMLocal
        '
        'OleDbInsertCommand14
        '
        Me.OleDbInsertCommand14.CommandText = "INSERT INTO CompletedTests(DateCompleted, New, ShowToStudent, StudentID, TestName" & _
        ", TestScore) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand14.Connection = Me.conTMLocal
        Me.OleDbInsertCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("DateCompleted", System.Data.OleDb.OleDbType.DBDate, 0, "DateCompleted"))
        Me.OleDbInsertCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("New", System.Data.OleDb.OleDbType.Boolean, 2, "New"))
        Me.OleDbInsertCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("ShowToStudent", System.Data.OleDb.OleDbType.Boolean, 2, "ShowToStudent"))
        Me.OleDbInsertCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StudentID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestName", System.Data.OleDb.OleDbType.VarWChar, 50, "TestName"))
        Me.OleDbInsertCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestScore", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "TestScore", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbUpdateCommand14
        '
        Me.OleDbUpdateCommand14.CommandText = "UPDATE CompletedTests SET DateCompleted = ?, New = ?, ShowToStudent = ?, Student" & _
        "ID = ?, TestName = ?, TestScore = ? WHERE (CompletedTestID = ?) AND (DateComplet" & _
        "ed = ? OR ? IS NULL AND DateCompleted IS NULL) AND (New = ?) AND (ShowToStudent " & _
        "= ?) AND (TestName = ? OR ? IS NULL AND TestName IS NULL) AND (TestScore = ? OR " & _
        "? IS NULL AND TestScore IS NULL)"
        Me.OleDbUpdateCommand14.Connection = Me.conTMLocal
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("DateCompleted", System.Data.OleDb.OleDbType.DBDate, 0, "DateCompleted"))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("New", System.Data.OleDb.OleDbType.Boolean, 2, "New"))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("ShowToStudent", System.Data.OleDb.OleDbType.Boolean, 2, "ShowToStudent"))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StudentID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestName", System.Data.OleDb.OleDbType.VarWChar, 50, "TestName"))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("TestScore", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "TestScore", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CompletedTestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "CompletedTestID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateCompleted", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateCompleted", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateCompleted1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateCompleted", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_New", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "New", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ShowToStudent", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ShowToStudent", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TestName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TestName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestScore", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "TestScore", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestScore1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "TestScore", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand14
        '
        Me.OleDbDeleteCommand14.CommandText = "DELETE FROM CompletedTests WHERE (CompletedTestID = ?) AND (DateCompleted = ? OR " & _
        "? IS NULL AND DateCompleted IS NULL) AND (New = ?) AND (ShowToStudent = ?) AND (T" & _
        "estName = ? OR ? IS NULL AND TestName IS NULL) AND (TestScore = ? OR ? IS NULL A" & _
        "ND TestScore IS NULL)"
        Me.OleDbDeleteCommand14.Connection = Me.conTMLocal
        Me.OleDbDeleteCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CompletedTestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "CompletedTestID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateCompleted", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateCompleted", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DateCompleted1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DateCompleted", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_New", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "New", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ShowToStudent", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ShowToStudent", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TestName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TestName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestScore", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "TestScore", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand14.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_TestScore1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "TestScore", System.Data.DataRowVersion.Original, Nothing))
        '
        'adpAnswers
        '
        Me.adpAnswers.DeleteCommand = Me.OleDbDeleteCommand12
        Me.adpAnswers.InsertCommand = Me.OleDbInsertCommand12
        Me.adpAnswers.SelectCommand = Me.OleDbSelectCommand12
        Me.adpAnswers.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Answers", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("AnswerID", "AnswerID"), New System.Data.Common.DataColumnMapping("CompletedTestID", "CompletedTestID"), New System.Data.Common.DataColumnMapping("QuestionNumber", "QuestionNumber"), New System.Data.Common.DataColumnMapping("QuestionType", "QuestionType"), New System.Data.Common.DataColumnMapping("Question", "Question"), New System.Data.Common.DataColumnMapping("CorrectAnswer", "CorrectAnswer"), New System.Data.Common.DataColumnMapping("StudentAnswer", "StudentAnswer"), New System.Data.Common.DataColumnMapping("PointsAvailable", "PointsAvailable"), New System.Data.Common.DataColumnMapping("PointsAwarded", "PointsAwarded")})})
        Me.adpAnswers.UpdateCommand = Me.OleDbUpdateCommand12
        '
        'OleDbDeleteCommand12
        '
        Me.OleDbDeleteCommand12.CommandText = "DELETE FROM Answers WHERE (AnswerID = ?) AND (CorrectAnswer = ? OR ? IS NULL AND " & _
        "CorrectAnswer IS NULL) AND (PointsAvailable = ? OR ? IS NULL AND PointsAvailable" & _
        " IS NULL) AND (PointsAwarded = ? OR ? IS NULL AND PointsAwarded IS NULL) AND (Qu" & _
        "estion = ? OR ? IS NULL AND Question IS NULL) AND (StudentAnswer = ? OR ? IS NUL" & _
        "L AND StudentAnswer IS NULL)"
        Me.OleDbDeleteCommand12.Connection = Me.conTMLocal
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AnswerID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "AnswerID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PointsAvailable", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PointsAvailable", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PointsAvailable1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PointsAvailable", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PointsAwarded", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PointsAwarded", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PointsAwarded1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PointsAwarded", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentAnswer", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentAnswer1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentAnswer", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand12
        '
        Me.OleDbInsertCommand12.CommandText = "INSERT INTO Answers(CompletedTestID, CorrectAnswer, PointsAvailable, PointsAwarde" & _
        "d, Question, QuestionNumber, QuestionType, StudentAnswer) VALUES (?, ?, ?, ?, ?, " & _
        "?, ?, ?)"
        Me.OleDbInsertCommand12.Connection = Me.conTMLocal
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("CompletedTestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "CompletedTestID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 0, "CorrectAnswer"))
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PointsAvailable", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PointsAvailable", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PointsAwarded", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PointsAwarded", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Question", System.Data.OleDb.OleDbType.VarWChar, 0, "Question"))
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionNumber", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionNumber", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentAnswer", System.Data.OleDb.OleDbType.VarWChar, 0, "StudentAnswer"))
        '
        'OleDbSelectCommand12
        '
        Me.OleDbSelectCommand12.CommandText = "SELECT AnswerID, CompletedTestID, CorrectAnswer, PointsAvailable, PointsAwarded, " & _
        "Question, QuestionNumber, QuestionType, StudentAnswer FROM Answers"
        Me.OleDbSelectCommand12.Connection = Me.conTMLocal
        '
        'OleDbUpdateCommand12
        '
        Me.OleDbUpdateCommand12.CommandText = "UPDATE Answers SET CompletedTestID = ?, CorrectAnswer = ?, PointsAvailable = ?, Po" & _
        "intsAwarded = ?, Question = ?, QuestionNumber = ?, QuestionType = ?, StudentAnsw" & _
        "er = ? WHERE (AnswerID = ?) AND (CorrectAnswer = ? OR ? IS NULL AND CorrectAnswe" & _
        "r IS NULL) AND (PointsAvailable = ? OR ? IS NULL AND PointsAvailable IS NULL) AN" & _
        "D (PointsAwarded = ? OR ? IS NULL AND PointsAwarded IS NULL) AND (Question = ? O" & _
        "R ? IS NULL AND Question IS NULL) AND (StudentAnswer = ? OR ? IS NULL AND Studen" & _
        "tAnswer IS NULL)"
        Me.OleDbUpdateCommand12.Connection = Me.conTMLocal
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("CompletedTestID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "CompletedTestID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 0, "CorrectAnswer"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PointsAvailable", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PointsAvailable", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("PointsAwarded", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PointsAwarded", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Question", System.Data.OleDb.OleDbType.VarWChar, 0, "Question"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionNumber", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionNumber", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentAnswer", System.Data.OleDb.OleDbType.VarWChar, 0, "StudentAnswer"))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AnswerID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "AnswerID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PointsAvailable", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PointsAvailable", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PointsAvailable1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PointsAvailable", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PointsAwarded", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PointsAwarded", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_PointsAwarded1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "PointsAwarded", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentAnswer", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand12.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentAnswer1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentAnswer", System.Data.DataRowVersion.Original, Nothing))
        '
        'adpStudents
        '
        Me.adpStudents.DeleteCommand = Me.OleDbDeleteCommand13
        Me.adpStudents.InsertCommand = Me.OleDbInsertCommand13
        Me.adpStudents.SelectCommand = Me.OleDbSelectCommand13
        Me.adpStudents.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Students", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("StudentID", "StudentID"), New System.Data.Common.DataColumnMapping("FirstName", "FirstName"), New System.Data.Common.DataColumnMapping("LastName", "LastName"), New System.Data.Common.DataColumnMapping("StudentPassword", "StudentPassword"), New System.Data.Common.DataColumnMapping("ForeColor", "ForeColor"), New System.Data.Common.DataColumnMapping("BackColor", "BackColor"), New System.Data.Common.DataColumnMapping("SelectedColor", "SelectedColor"), New System.Data.Common.DataColumnMapping("AnswerTextColor", "AnswerTextColor")})})
        Me.adpStudents.UpdateCommand = Me.OleDbUpdateCommand13
        '
        'OleDbDeleteCommand13
        '
        Me.OleDbDeleteCommand13.CommandText = "DELETE FROM Students WHERE (StudentID = ?) AND (AnswerTextColor = ? OR ? IS NULL " & _
        "AND AnswerTextColor IS NULL) AND (BackColor = ? OR ? IS NULL AND BackColor IS NU" & _
        "LL) AND (FirstName = ? OR ? IS NULL AND FirstName IS NULL) AND (ForeColor = ? OR" & _
        " ? IS NULL AND ForeColor IS NULL) AND (LastName = ? OR ? IS NULL AND LastName IS" & _
        " NULL) AND (SelectedColor = ? OR ? IS NULL AND SelectedColor IS NULL) AND (Stude" & _
        "ntPassword = ? OR ? IS NULL AND StudentPassword IS NULL)"
        Me.OleDbDeleteCommand13.Connection = Me.conTMLocal
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StudentID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AnswerTextColor", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AnswerTextColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AnswerTextColor1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AnswerTextColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_BackColor", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BackColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_BackColor1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BackColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FirstName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FirstName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ForeColor", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ForeColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ForeColor1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ForeColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LastName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LastName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SelectedColor", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SelectedColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SelectedColor1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SelectedColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentPassword", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentPassword", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentPassword1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentPassword", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand13
        '
        Me.OleDbInsertCommand13.CommandText = "INSERT INTO Students(AnswerTextColor, BackColor, FirstName, ForeColor, LastName, " & _
        "SelectedColor, StudentPassword) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand13.Connection = Me.conTMLocal
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("AnswerTextColor", System.Data.OleDb.OleDbType.VarWChar, 50, "AnswerTextColor"))
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("BackColor", System.Data.OleDb.OleDbType.VarWChar, 50, "BackColor"))
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("FirstName", System.Data.OleDb.OleDbType.VarWChar, 50, "FirstName"))
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("ForeColor", System.Data.OleDb.OleDbType.VarWChar, 50, "ForeColor"))
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("LastName", System.Data.OleDb.OleDbType.VarWChar, 50, "LastName"))
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("SelectedColor", System.Data.OleDb.OleDbType.VarWChar, 50, "SelectedColor"))
        Me.OleDbInsertCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentPassword", System.Data.OleDb.OleDbType.VarWChar, 50, "StudentPassword"))
        '
        'OleDbSelectCommand13
        '
        Me.OleDbSelectCommand13.CommandText = "SELECT AnswerTextColor, BackColor, FirstName, ForeColor, LastName, SelectedColor," & _
        " StudentID, StudentPassword FROM Students"
        Me.OleDbSelectCommand13.Connection = Me.conTMLocal
        '
        'OleDbUpdateCommand13
        '
        Me.OleDbUpdateCommand13.CommandText = "UPDATE Students SET AnswerTextColor = ?, BackColor = ?, FirstName = ?, ForeColor " & _
        "= ?, LastName = ?, SelectedColor = ?, StudentPassword = ? WHERE (StudentID = ?) A" & _
        "ND (AnswerTextColor = ? OR ? IS NULL AND AnswerTextColor IS NULL) AND (BackColor " & _
        "= ? OR ? IS NULL AND BackColor IS NULL) AND (FirstName = ? OR ? IS NULL AND First" & _
        "Name IS NULL) AND (ForeColor = ? OR ? IS NULL AND ForeColor IS NULL) AND (LastNam" & _
        "e = ? OR ? IS NULL AND LastName IS NULL) AND (SelectedColor = ? OR ? IS NULL AND" & _
        " SelectedColor IS NULL) AND (StudentPassword = ? OR ? IS NULL AND StudentPasswor" & _
        "d IS NULL)"
        Me.OleDbUpdateCommand13.Connection = Me.conTMLocal
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("AnswerTextColor", System.Data.OleDb.OleDbType.VarWChar, 50, "AnswerTextColor"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("BackColor", System.Data.OleDb.OleDbType.VarWChar, 50, "BackColor"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("FirstName", System.Data.OleDb.OleDbType.VarWChar, 50, "FirstName"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("ForeColor", System.Data.OleDb.OleDbType.VarWChar, 50, "ForeColor"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("LastName", System.Data.OleDb.OleDbType.VarWChar, 50, "LastName"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("SelectedColor", System.Data.OleDb.OleDbType.VarWChar, 50, "SelectedColor"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentPassword", System.Data.OleDb.OleDbType.VarWChar, 50, "StudentPassword"))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StudentID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AnswerTextColor", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AnswerTextColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AnswerTextColor1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AnswerTextColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_BackColor", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BackColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_BackColor1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "BackColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FirstName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_FirstName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FirstName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ForeColor", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ForeColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ForeColor1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ForeColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LastName", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_LastName1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LastName", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SelectedColor", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SelectedColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SelectedColor1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SelectedColor", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentPassword", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentPassword", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand13.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentPassword1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentPassword", System.Data.DataRowVersion.Original, Nothing))
        '
        'adpCompletedTests
        '
        Me.adpCompletedTests.DeleteCommand = Me.OleDbDeleteCommand14
        Me.adpCompletedTests.InsertCommand = Me.OleDbInsertCommand14
        Me.adpCompletedTests.SelectCommand = Me.OleDbSelectCommand14
        Me.adpCompletedTests.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "CompletedTests", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("CompletedTestID", "CompletedTestID"), New System.Data.Common.DataColumnMapping("StudentID", "StudentID"), New System.Data.Common.DataColumnMapping("TestName", "TestName"), New System.Data.Common.DataColumnMapping("DateCompleted", "DateCompleted"), New System.Data.Common.DataColumnMapping("TestScore", "TestScore"), New System.Data.Common.DataColumnMapping("ShowToStudent", "ShowToStudent"), New System.Data.Common.DataColumnMapping("New", "New")})})
        Me.adpCompletedTests.UpdateCommand = Me.OleDbUpdateCommand14
        '
        'adpAnswerListItems
        '
        Me.adpAnswerListItems.DeleteCommand = Me.OleDbDeleteCommand15
        Me.adpAnswerListItems.InsertCommand = Me.OleDbInsertCommand15
        Me.adpAnswerListItems.SelectCommand = Me.OleDbSelectCommand15
        Me.adpAnswerListItems.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ListItems", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ListItemID", "ListItemID"), New System.Data.Common.DataColumnMapping("AnswerID", "AnswerID"), New System.Data.Common.DataColumnMapping("ListItem", "ListItem"), New System.Data.Common.DataColumnMapping("StudentAnswer", "StudentAnswer"), New System.Data.Common.DataColumnMapping("CorrectChecked", "CorrectChecked"), New System.Data.Common.DataColumnMapping("StudentChecked", "StudentChecked"), New System.Data.Common.DataColumnMapping("ListItemPosition", "ListItemPosition"), New System.Data.Common.DataColumnMapping("StudentPosition", "StudentPosition")})})
        Me.adpAnswerListItems.UpdateCommand = Me.OleDbUpdateCommand15
        '
        'OleDbDeleteCommand15
        '
        Me.OleDbDeleteCommand15.CommandText = "DELETE FROM ListItems WHERE (ListItemID = ?) AND (CorrectChecked = ?) AND (ListIt" & _
        "em = ? OR ? IS NULL AND ListItem IS NULL) AND (StudentAnswer = ? OR ? IS NULL AN" & _
        "D StudentAnswer IS NULL) AND (StudentChecked = ?)"
        Me.OleDbDeleteCommand15.Connection = Me.conTMLocal
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ListItemID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ListItemID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectChecked", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectChecked", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ListItem", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListItem", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ListItem1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListItem", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentAnswer", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentAnswer1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentChecked", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentChecked", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand15
        '
        Me.OleDbInsertCommand15.CommandText = "INSERT INTO ListItems(AnswerID, CorrectChecked, ListItem, ListItemPosition, Stude" & _
        "ntAnswer, StudentChecked, StudentPosition) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand15.Connection = Me.conTMLocal
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("AnswerID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "AnswerID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("CorrectChecked", System.Data.OleDb.OleDbType.Boolean, 2, "CorrectChecked"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("ListItem", System.Data.OleDb.OleDbType.VarWChar, 50, "ListItem"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("ListItemPosition", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ListItemPosition", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentAnswer", System.Data.OleDb.OleDbType.VarWChar, 255, "StudentAnswer"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentChecked", System.Data.OleDb.OleDbType.Boolean, 2, "StudentChecked"))
        Me.OleDbInsertCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentPosition", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StudentPosition", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbSelectCommand15
        '
        Me.OleDbSelectCommand15.CommandText = "SELECT AnswerID, CorrectChecked, ListItem, ListItemID, ListItemPosition, StudentA" & _
        "nswer, StudentChecked, StudentPosition FROM ListItems"
        Me.OleDbSelectCommand15.Connection = Me.conTMLocal
        '
        'OleDbUpdateCommand15
        '
        Me.OleDbUpdateCommand15.CommandText = "UPDATE ListItems SET AnswerID = ?, CorrectChecked = ?, ListItem = ?, ListItemPosi" & _
        "tion = ?, StudentAnswer = ?, StudentChecked = ?, StudentPosition = ? WHERE (List" & _
        "ItemID = ?) AND (CorrectChecked = ?) AND (ListItem = ? OR ? IS NULL AND ListItem" & _
        " IS NULL) AND (StudentAnswer = ? OR ? IS NULL AND StudentAnswer IS NULL) AND (Stu" & _
        "dentChecked = ?)"
        Me.OleDbUpdateCommand15.Connection = Me.conTMLocal
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("AnswerID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "AnswerID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("CorrectChecked", System.Data.OleDb.OleDbType.Boolean, 2, "CorrectChecked"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("ListItem", System.Data.OleDb.OleDbType.VarWChar, 50, "ListItem"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("ListItemPosition", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ListItemPosition", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentAnswer", System.Data.OleDb.OleDbType.VarWChar, 255, "StudentAnswer"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentChecked", System.Data.OleDb.OleDbType.Boolean, 2, "StudentChecked"))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("StudentPosition", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "StudentPosition", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ListItemID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ListItemID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectChecked", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectChecked", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ListItem", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListItem", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ListItem1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ListItem", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentAnswer", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentAnswer1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand15.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_StudentChecked", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "StudentChecked", System.Data.DataRowVersion.Original, Nothing))
        '
        'datLocal
        '
        Me.datLocal.DataSetName = "datLocal"
        Me.datLocal.Locale = New System.Globalization.CultureInfo("en-US")
        Me.datLocal.Namespace = "http://www.tempuri.org/datLocal.xsd"
        '
        'calTests
        '
        Me.calTests.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calTests.Location = New System.Drawing.Point(14, 60)
        Me.calTests.MaxSelectionCount = 1
        Me.calTests.Name = "calTests"
        Me.calTests.TabIndex = 0
        Me.calTests.TitleBackColor = System.Drawing.Color.SteelBlue
        Me.calTests.TitleForeColor = System.Drawing.Color.White
        '
        'lvwTests
        '
        Me.lvwTests.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTestID, Me.colTestName, Me.colTestScore})
        Me.lvwTests.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwTests.FullRowSelect = True
        Me.lvwTests.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvwTests.Location = New System.Drawing.Point(250, 14)
        Me.lvwTests.MultiSelect = False
        Me.lvwTests.Name = "lvwTests"
        Me.lvwTests.Size = New System.Drawing.Size(304, 158)
        Me.lvwTests.TabIndex = 1
        Me.lvwTests.View = System.Windows.Forms.View.Details
        '
        'colTestID
        '
        Me.colTestID.Text = "TestID"
        Me.colTestID.Width = 0
        '
        'colTestName
        '
        Me.colTestName.Text = "Test Name"
        Me.colTestName.Width = 230
        '
        'colTestScore
        '
        Me.colTestScore.Text = "Score"
        Me.colTestScore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.colTestScore.Width = 69
        '
        'btnViewResults
        '
        Me.btnViewResults.Enabled = False
        Me.btnViewResults.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnViewResults.Location = New System.Drawing.Point(464, 182)
        Me.btnViewResults.Name = "btnViewResults"
        Me.btnViewResults.Size = New System.Drawing.Size(90, 23)
        Me.btnViewResults.TabIndex = 2
        Me.btnViewResults.Text = "View Results"
        '
        'btnSettings
        '
        Me.btnSettings.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSettings.Location = New System.Drawing.Point(250, 222)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(66, 23)
        Me.btnSettings.TabIndex = 2
        Me.btnSettings.Text = "Settings"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(248, 212)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(308, 2)
        Me.Panel1.TabIndex = 3
        '
        'btnLogOff
        '
        Me.btnLogOff.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnLogOff.Location = New System.Drawing.Point(414, 222)
        Me.btnLogOff.Name = "btnLogOff"
        Me.btnLogOff.Size = New System.Drawing.Size(66, 23)
        Me.btnLogOff.TabIndex = 2
        Me.btnLogOff.Text = "Log Off"
        '
        'btnExit
        '
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnExit.Location = New System.Drawing.Point(488, 222)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(66, 23)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "Exit"
        '
        'lblStudentName
        '
        Me.lblStudentName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStudentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStudentName.Location = New System.Drawing.Point(14, 14)
        Me.lblStudentName.Name = "lblStudentName"
        Me.lblStudentName.Size = New System.Drawing.Size(220, 34)
        Me.lblStudentName.TabIndex = 4
        Me.lblStudentName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'adpScriptures
        '
        Me.adpScriptures.DeleteCommand = Me.OleDbDeleteCommand17
        Me.adpScriptures.InsertCommand = Me.OleDbInsertCommand17
        Me.adpScriptures.SelectCommand = Me.OleDbSelectCommand17
        Me.adpScriptures.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Scriptures", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("PaceNumber", "PaceNumber"), New System.Data.Common.DataColumnMapping("Points", "Points"), New System.Data.Common.DataColumnMapping("ScriptureID", "ScriptureID"), New System.Data.Common.DataColumnMapping("SingleLetter", "SingleLetter")})})
        Me.adpScriptures.UpdateCommand = Me.OleDbUpdateCommand17
        '
        'OleDbDeleteCommand17
        '
        Me.OleDbDeleteCommand17.CommandText = "DELETE FROM Scriptures WHERE (ScriptureID = ?) AND (Points = ? OR ? IS NULL AND P" & _
        "oints IS NULL) AND (SingleLetter = ?)"
        Me.OleDbDeleteCommand17.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ScriptureID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ScriptureID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SingleLetter", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SingleLetter", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand17
        '
        Me.OleDbInsertCommand17.CommandText = "INSERT INTO Scriptures(PaceNumber, Points, SingleLetter) VALUES (?, ?, ?)"
        Me.OleDbInsertCommand17.Connection = Me.conTestMaster
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("PaceNumber", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "PaceNumber", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("SingleLetter", System.Data.OleDb.OleDbType.Boolean, 2, "SingleLetter"))
        '
        'OleDbSelectCommand17
        '
        Me.OleDbSelectCommand17.CommandText = "SELECT PaceNumber, Points, ScriptureID, SingleLetter FROM Scriptures"
        Me.OleDbSelectCommand17.Connection = Me.conTestMaster
        '
        'OleDbUpdateCommand17
        '
        Me.OleDbUpdateCommand17.CommandText = "UPDATE Scriptures SET PaceNumber = ?, Points = ?, SingleLetter = ? WHERE (Script" & _
        "ureID = ?) AND (Points = ? OR ? IS NULL AND Points IS NULL) AND (SingleLetter = " & _
        "?)"
        Me.OleDbUpdateCommand17.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("PaceNumber", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "PaceNumber", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("SingleLetter", System.Data.OleDb.OleDbType.Boolean, 2, "SingleLetter"))
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ScriptureID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ScriptureID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand17.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SingleLetter", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SingleLetter", System.Data.DataRowVersion.Original, Nothing))
        '
        'adpScriptureControls
        '
        Me.adpScriptureControls.DeleteCommand = Me.OleDbDeleteCommand18
        Me.adpScriptureControls.InsertCommand = Me.OleDbInsertCommand18
        Me.adpScriptureControls.SelectCommand = Me.OleDbSelectCommand18
        Me.adpScriptureControls.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ScriptureControls", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ControlID", "ControlID"), New System.Data.Common.DataColumnMapping("ScriptureID", "ScriptureID"), New System.Data.Common.DataColumnMapping("ControlType", "ControlType"), New System.Data.Common.DataColumnMapping("ControlTop", "ControlTop"), New System.Data.Common.DataColumnMapping("ControlLeft", "ControlLeft"), New System.Data.Common.DataColumnMapping("ControlWidth", "ControlWidth"), New System.Data.Common.DataColumnMapping("ControlHeight", "ControlHeight"), New System.Data.Common.DataColumnMapping("ControlTextAlign", "ControlTextAlign"), New System.Data.Common.DataColumnMapping("ControlText", "ControlText"), New System.Data.Common.DataColumnMapping("ControlTabIndex", "ControlTabIndex")})})
        Me.adpScriptureControls.UpdateCommand = Me.OleDbUpdateCommand18
        '
        'OleDbDeleteCommand18
        '
        Me.OleDbDeleteCommand18.CommandText = "DELETE FROM ScriptureControls WHERE (ControlID = ?) AND (ControlText = ? OR ? IS " & _
        "NULL AND ControlText IS NULL)"
        Me.OleDbDeleteCommand18.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ControlID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ControlText", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ControlText", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ControlText1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ControlText", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand18
        '
        Me.OleDbInsertCommand18.CommandText = "INSERT INTO ScriptureControls(ControlHeight, ControlLeft, ControlTabIndex, Contr" & _
        "olText, ControlTextAlign, ControlTop, ControlType, ControlWidth, ScriptureID) VA" & _
        "LUES (?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand18.Connection = Me.conTestMaster
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlHeight", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlHeight", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlLeft", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlLeft", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlTabIndex", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlTabIndex", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlText", System.Data.OleDb.OleDbType.VarWChar, 0, "ControlText"))
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlTextAlign", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlTextAlign", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlTop", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlTop", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlWidth", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlWidth", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ScriptureID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ScriptureID", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbSelectCommand18
        '
        Me.OleDbSelectCommand18.CommandText = "SELECT ControlHeight, ControlID, ControlLeft, ControlTabIndex, ControlText, Cont" & _
        "rolTextAlign, ControlTop, ControlType, ControlWidth, ScriptureID FROM ScriptureCo" & _
        "ntrols"
        Me.OleDbSelectCommand18.Connection = Me.conTestMaster
        '
        'OleDbUpdateCommand18
        '
        Me.OleDbUpdateCommand18.CommandText = "UPDATE ScriptureControls SET ControlHeight = ?, ControlLeft = ?, ControlTabIndex" & _
        " = ?, ControlText = ?, ControlTextAlign = ?, ControlTop = ?, ControlType = ?, Co" & _
        "ntrolWidth = ?, ScriptureID = ? WHERE (ControlID = ?) AND (ControlText = ? OR ? " & _
        "IS NULL AND ControlText IS NULL)"
        Me.OleDbUpdateCommand18.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlHeight", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlHeight", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlLeft", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlLeft", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlTabIndex", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlTabIndex", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlText", System.Data.OleDb.OleDbType.VarWChar, 0, "ControlText"))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlTextAlign", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlTextAlign", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlTop", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlTop", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ControlWidth", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlWidth", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("ScriptureID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ScriptureID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ControlID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ControlID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ControlText", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ControlText", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand18.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ControlText1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ControlText", System.Data.DataRowVersion.Original, Nothing))
        '
        'adpSettings
        '
        Me.adpSettings.DeleteCommand = Me.OleDbDeleteCommand16
        Me.adpSettings.InsertCommand = Me.OleDbInsertCommand16
        Me.adpSettings.SelectCommand = Me.OleDbSelectCommand16
        Me.adpSettings.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Settings", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SettingsID", "SettingsID"), New System.Data.Common.DataColumnMapping("AdminPassword", "AdminPassword"), New System.Data.Common.DataColumnMapping("ProtectBeginTest", "ProtectBeginTest"), New System.Data.Common.DataColumnMapping("ProtectQuitTest", "ProtectQuitTest"), New System.Data.Common.DataColumnMapping("DefaultQuestionType", "DefaultQuestionType"), New System.Data.Common.DataColumnMapping("DefaultPointValue", "DefaultPointValue")})})
        Me.adpSettings.UpdateCommand = Me.OleDbUpdateCommand16
        '
        'OleDbDeleteCommand16
        '
        Me.OleDbDeleteCommand16.CommandText = "DELETE FROM Settings WHERE (SettingsID = ?) AND (AdminPassword = ? OR ? IS NULL A" & _
        "ND AdminPassword IS NULL) AND (DefaultPointValue = ? OR ? IS NULL AND DefaultPoi" & _
        "ntValue IS NULL) AND (ProtectBeginTest = ?) AND (ProtectQuitTest = ?)"
        Me.OleDbDeleteCommand16.Connection = Me.conTMLocal
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SettingsID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "SettingsID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AdminPassword", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AdminPassword", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AdminPassword1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AdminPassword", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DefaultPointValue", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "DefaultPointValue", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DefaultPointValue1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "DefaultPointValue", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ProtectBeginTest", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ProtectBeginTest", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ProtectQuitTest", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ProtectQuitTest", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand16
        '
        Me.OleDbInsertCommand16.CommandText = "INSERT INTO Settings(AdminPassword, DefaultPointValue, DefaultQuestionType, Prote" & _
        "ctBeginTest, ProtectQuitTest) VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand16.Connection = Me.conTMLocal
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("AdminPassword", System.Data.OleDb.OleDbType.VarWChar, 50, "AdminPassword"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("DefaultPointValue", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "DefaultPointValue", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("DefaultQuestionType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "DefaultQuestionType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProtectBeginTest", System.Data.OleDb.OleDbType.Boolean, 2, "ProtectBeginTest"))
        Me.OleDbInsertCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProtectQuitTest", System.Data.OleDb.OleDbType.Boolean, 2, "ProtectQuitTest"))
        '
        'OleDbSelectCommand16
        '
        Me.OleDbSelectCommand16.CommandText = "SELECT AdminPassword, DefaultPointValue, DefaultQuestionType, ProtectBeginTest, P" & _
        "rotectQuitTest, SettingsID FROM Settings"
        Me.OleDbSelectCommand16.Connection = Me.conTMLocal
        '
        'OleDbUpdateCommand16
        '
        Me.OleDbUpdateCommand16.CommandText = "UPDATE Settings SET AdminPassword = ?, DefaultPointValue = ?, DefaultQuestionType" & _
        " = ?, ProtectBeginTest = ?, ProtectQuitTest = ? WHERE (SettingsID = ?) AND (Admin" & _
        "Password = ? OR ? IS NULL AND AdminPassword IS NULL) AND (DefaultPointValue = ? " & _
        "OR ? IS NULL AND DefaultPointValue IS NULL) AND (ProtectBeginTest = ?) AND (Prot" & _
        "ectQuitTest = ?)"
        Me.OleDbUpdateCommand16.Connection = Me.conTMLocal
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("AdminPassword", System.Data.OleDb.OleDbType.VarWChar, 50, "AdminPassword"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("DefaultPointValue", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "DefaultPointValue", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("DefaultQuestionType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "DefaultQuestionType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProtectBeginTest", System.Data.OleDb.OleDbType.Boolean, 2, "ProtectBeginTest"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("ProtectQuitTest", System.Data.OleDb.OleDbType.Boolean, 2, "ProtectQuitTest"))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_SettingsID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "SettingsID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AdminPassword", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AdminPassword", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_AdminPassword1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "AdminPassword", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DefaultPointValue", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "DefaultPointValue", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_DefaultPointValue1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "DefaultPointValue", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ProtectBeginTest", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ProtectBeginTest", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand16.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ProtectQuitTest", System.Data.OleDb.OleDbType.Boolean, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ProtectQuitTest", System.Data.DataRowVersion.Original, Nothing))
        '
        'adpChooseFromListQuestions
        '
        Me.adpChooseFromListQuestions.DeleteCommand = Me.OleDbDeleteCommand5
        Me.adpChooseFromListQuestions.InsertCommand = Me.OleDbInsertCommand5
        Me.adpChooseFromListQuestions.SelectCommand = Me.OleDbSelectCommand5
        Me.adpChooseFromListQuestions.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "ChooseFromListQuestions", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ChooseFromListID", "ChooseFromListID"), New System.Data.Common.DataColumnMapping("CorrectAnswer", "CorrectAnswer"), New System.Data.Common.DataColumnMapping("Points", "Points"), New System.Data.Common.DataColumnMapping("Question", "Question"), New System.Data.Common.DataColumnMapping("QuestionID", "QuestionID"), New System.Data.Common.DataColumnMapping("QuestionNumber", "QuestionNumber"), New System.Data.Common.DataColumnMapping("QuestionType", "QuestionType")})})
        Me.adpChooseFromListQuestions.UpdateCommand = Me.OleDbUpdateCommand5
        '
        'OleDbDeleteCommand5
        '
        Me.OleDbDeleteCommand5.CommandText = "DELETE FROM ChooseFromListQuestions WHERE (QuestionID = ?) AND (CorrectAnswer = ?" & _
        " OR ? IS NULL AND CorrectAnswer IS NULL) AND (Points = ? OR ? IS NULL AND Points" & _
        " IS NULL) AND (Question = ? OR ? IS NULL AND Question IS NULL)"
        Me.OleDbDeleteCommand5.Connection = Me.conTestMaster
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_QuestionID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand5
        '
        Me.OleDbInsertCommand5.CommandText = "INSERT INTO ChooseFromListQuestions(ChooseFromListID, CorrectAnswer, Points, Ques" & _
        "tion, QuestionNumber, QuestionType) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand5.Connection = Me.conTestMaster
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("ChooseFromListID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ChooseFromListID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 255, "CorrectAnswer"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Question", System.Data.OleDb.OleDbType.VarWChar, 0, "Question"))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionNumber", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionNumber", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbInsertCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionType", System.Data.DataRowVersion.Current, Nothing))
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT ChooseFromListID, CorrectAnswer, Points, Question, QuestionID, QuestionNum" & _
        "ber, QuestionType FROM ChooseFromListQuestions"
        Me.OleDbSelectCommand5.Connection = Me.conTestMaster
        '
        'OleDbUpdateCommand5
        '
        Me.OleDbUpdateCommand5.CommandText = "UPDATE ChooseFromListQuestions SET ChooseFromListID = ?, CorrectAnswer = ?, Point" & _
        "s = ?, Question = ?, QuestionNumber = ?, QuestionType = ? WHERE (QuestionID = ?)" & _
        " AND (CorrectAnswer = ? OR ? IS NULL AND CorrectAnswer IS NULL) AND (Points = ? " & _
        "OR ? IS NULL AND Points IS NULL) AND (Question = ? OR ? IS NULL AND Question IS " & _
        "NULL)"
        Me.OleDbUpdateCommand5.Connection = Me.conTestMaster
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("ChooseFromListID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "ChooseFromListID", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 255, "CorrectAnswer"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Question", System.Data.OleDb.OleDbType.VarWChar, 0, "Question"))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionNumber", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionNumber", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("QuestionType", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionType", System.Data.DataRowVersion.Current, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_QuestionID", System.Data.OleDb.OleDbType.Integer, 0, System.Data.ParameterDirection.Input, False, CType(10, Byte), CType(0, Byte), "QuestionID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_CorrectAnswer1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "CorrectAnswer", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Points1", System.Data.OleDb.OleDbType.Double, 0, System.Data.ParameterDirection.Input, False, CType(15, Byte), CType(0, Byte), "Points", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Question1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Question", System.Data.DataRowVersion.Original, Nothing))
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(564, 255)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblStudentName, Me.Panel1, Me.btnViewResults, Me.lvwTests, Me.calTests, Me.btnSettings, Me.btnLogOff, Me.btnExit})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.mnuMain
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TestMaster 2.1 - Student"
        CType(Me.datTestMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.datLocal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
