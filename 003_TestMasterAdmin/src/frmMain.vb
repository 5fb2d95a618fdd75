' Declares the state of the main window: its Windows Forms controls and menu items, two OleDb
' connections, a set of OleDb data adapters with numbered select, insert, update and delete
' commands, fields of the datLocal and datTestMaster types, and two DataView fields. Every member
' is a field, and most are Friend WithEvents, so they are visible across the assembly and methods
' of the class can attach to their events with Handles clauses. A few fields after the region are
' Private, and those can be reached only from inside frmMain.
Imports System.Data.Oledb
Imports BackupCreator

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Unlike the other fields in the region, this one is Private and not WithEvents, so no Handles
    ''' clause can bind to it and code elsewhere in the assembly cannot reach it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because this and the other controls are declared WithEvents, assigning a new object to one
    ''' of these fields detaches its Handles-bound handlers from the old object and attaches them to
    ''' the new one, so replacing a control at run time keeps its handlers wired.
    ''' </summary>
    Friend WithEvents cboStudents As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The numbered OleDbCommand fields carry no adapter or table name, and their numbers are not
    ''' in declaration order. To find which adapter uses a command, check which adapter's
    ''' SelectCommand, InsertCommand, UpdateCommand or DeleteCommand property is set to it, not the
    ''' number.
    ''' </summary>
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' This is one of two OleDbConnection fields; the other, conTMLocal, is declared after the
    ''' region. Nothing in these declarations ties a command to either connection, because that
    ''' depends on each command's Connection property.
    ''' </summary>
    Friend WithEvents conTestMaster As System.Data.OleDb.OleDbConnection
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents colStudent As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuInstructionGuide As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbDeleteCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand18 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuSettings As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbInsertCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand17 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents adpScriptureControls As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents mnuCheckForUpdates As System.Windows.Forms.MenuItem
    Friend WithEvents adpScriptures As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents mnuSubmitErrorReport As System.Windows.Forms.MenuItem
    Friend WithEvents btnShowToStudent As System.Windows.Forms.Button
    Friend WithEvents mnuSubmitSuggestion As System.Windows.Forms.MenuItem
    Friend WithEvents btnViewResults As System.Windows.Forms.Button
    Friend WithEvents mnuZentaDorSoftware As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' The field and its type share the name datLocal, and datTestMaster below does the same. A
    ''' bare datLocal inside this class therefore normally refers to the field, so renaming either
    ''' the field or the type needs care to keep every reference pointing at the one intended.
    ''' </summary>
    Friend WithEvents datLocal As datLocal
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents datTestMaster As datTestMaster
    ''' <summary>
    ''' The day and student navigation controls mix the NavigationButton type with plain Buttons.
    ''' Event handlers written for one type may not fit the other if the two types expose different
    ''' events.
    ''' </summary>
    Friend WithEvents btnNextDay As NavigationButton
    Friend WithEvents btnPreviousDay As NavigationButton
    Friend WithEvents mnuUtilities As System.Windows.Forms.MenuItem
    Friend WithEvents cboView As System.Windows.Forms.ComboBox
    Friend WithEvents btnLastStudent As System.Windows.Forms.Button
    Friend WithEvents mnuCreateEditTests As System.Windows.Forms.MenuItem
    Friend WithEvents btnNextStudent As System.Windows.Forms.Button
    Friend WithEvents btnPreviousStudent As System.Windows.Forms.Button
    Friend WithEvents btnFirstStudent As System.Windows.Forms.Button
    Friend WithEvents pnlCalendar As System.Windows.Forms.Panel
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents colTestScore As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents colTestName As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The menu uses the MainMenu and MenuItem classes rather than MenuStrip. The Separator fields
    ''' are ordinary MenuItem objects and are declared WithEvents like the others.
    ''' </summary>
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents colTestID As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The ListView's column headers are separate ColumnHeader fields scattered through this list.
    ''' Their order here does not tell you the order in which the list shows its columns.
    ''' </summary>
    Friend WithEvents lvwTests As System.Windows.Forms.ListView
    Friend WithEvents adpTests As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents adpChooseFromListIncorrect As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents adpChooseFromListQuestions As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents adpLists As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents adpFillInTheBlank As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' colDate is declared far from the other column headers, but it belongs to the same group of
    ''' ColumnHeader fields.
    ''' </summary>
    Friend WithEvents colDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents adpMultipleChoice As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents adpAnswers As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents adpCategories As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents adpQuestionListItems As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents adpCompletedTests As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents adpChooseFromList As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents adpSubcategories As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuBackup As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRestore As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuExport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuImport As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Separator As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbSelectCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuStudents As System.Windows.Forms.MenuItem
    Friend WithEvents adpAnswerListItems As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents mnuNewStudent As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRenameStudent As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteStudent As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbSelectCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Separator1 As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbDeleteCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuResetPassword As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents adpStudents As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbInsertCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Separator2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRegister As System.Windows.Forms.MenuItem
    Friend WithEvents lblView As System.Windows.Forms.Label
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Separator3 As System.Windows.Forms.MenuItem
    Friend WithEvents Separator4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUpdateInformation As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents Separator5 As System.Windows.Forms.MenuItem
    Friend WithEvents pnlDivider As System.Windows.Forms.Panel
    Friend WithEvents grpColorKey As System.Windows.Forms.GroupBox
    Friend WithEvents OleDbUpdateCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblGreen As System.Windows.Forms.Label
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblBold As System.Windows.Forms.Label
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblRegular As System.Windows.Forms.Label
    ''' <summary>
    ''' Like every adapter here, adpSettings moves data only through the command objects assigned to
    ''' it. An adapter with no InsertCommand, UpdateCommand or DeleteCommand cannot write those
    ''' changes back when Update is called.
    ''' </summary>
    Friend WithEvents adpSettings As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents btnDeleteTest As System.Windows.Forms.Button
    Friend WithEvents OleDbUpdateCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblViewableTests As System.Windows.Forms.Label
    Friend WithEvents lblNewTests As System.Windows.Forms.Label
    Friend WithEvents OleDbUpdateCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents lblHiddenTests As System.Windows.Forms.Label
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand16 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand

#End Region

    ''' <summary>
    ''' Both identity command fields are Private and plain, with no WithEvents, so they cannot take
    ''' Handles clauses. They stay Nothing until something in the class assigns them, and running
    ''' them before that raises a NullReferenceException.
    ''' </summary>
    Private cmdGetIdentity1 As OleDbCommand
    Private cmdGetIdentity2 As OleDbCommand
    ''' <summary>
    ''' Although this command sits outside the designer region, it is still a Friend WithEvents
    ''' field. Its position in the file changes neither its visibility nor its event wiring.
    ''' </summary>
    Friend WithEvents OleDbSelectCommand14 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' This is the second OleDbConnection, besides conTestMaster. The two connections are separate
    ''' objects, so opening, closing or changing the connection string of one has no effect on the
    ''' other.
    ''' </summary>
    Friend WithEvents conTMLocal As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' adpUnits is declared outside the region along with OleDbUpdateCommand11 and
    ''' OleDbDeleteCommand2, so a search that covers only the designer block will miss these
    ''' members.
    ''' </summary>
    Friend WithEvents adpUnits As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Both DataView fields are Private and start as Nothing. Reading their rows, Count, RowFilter
    ''' or Sort before a view is assigned raises a NullReferenceException. Once a view is assigned,
    ''' it reflects rows of the DataTable it was built over rather than holding copies of them.
    ''' </summary>
    Private dvwStudents As DataView
    Private dvwTests As DataView

End Class
