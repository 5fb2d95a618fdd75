' Declares the state of the main form: two OLE DB connections, many data adapters and their
' select, insert, update and delete commands, two data-holding fields named after their own types,
' two data views, and the buttons, calendar, menu, label and list view the user sees. No methods
' appear here, so the creation and wiring of these objects is set by code in the rest of the
' partial class. Each WithEvents field can be named in a Handles clause, so its events reach
' handler methods without AddHandler calls. Option Strict Off lets code in this class use late
' binding and implicit narrowing conversions.
Option Strict Off
Option Explicit On 
Imports System.Data
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' These two commands are private and lack WithEvents, so no Handles clause can attach to them,
    ''' and nothing in these declarations ties either one to a connection or an adapter.
    ''' </summary>
    Private cmdGetIdentity1 As OleDbCommand
    Private cmdGetIdentity2 As OleDbCommand
    ''' <summary>
    ''' A DataView gives a filtered and sorted window over one DataTable without copying its rows,
    ''' and edits made through the view land in that table, so they reach whatever adapter later
    ''' updates it.
    ''' </summary>
    Private dvwStudents As DataView
    Private dvwTests As DataView
    ''' <summary>
    ''' This string is kept at form level so it lasts between event handlers, and it holds Nothing
    ''' until something assigns it.
    ''' </summary>
    Private strStudentFilter As String

	Friend WithEvents btnExit As System.Windows.Forms.Button
	''' <summary>
	''' The field has the same name as its type, and VB resolves which one is meant from context, so
	''' this declaration compiles.
	''' </summary>
	Friend WithEvents datLocal As datLocal

	''' <summary>
	''' With WithEvents, this calendar's DateChanged and DateSelected events can be handled through
	''' Handles clauses.
	''' </summary>
	Friend WithEvents calTests As System.Windows.Forms.MonthCalendar
	Friend WithEvents btnSettings As System.Windows.Forms.Button
	Friend WithEvents btnLogOff As System.Windows.Forms.Button
	Friend WithEvents lblStudentName As System.Windows.Forms.Label
	''' <summary>
	''' MainMenu is the older Windows Forms menu type, and it is attached through the form's Menu
	''' property rather than added to the Controls collection.
	''' </summary>
	Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
	''' <summary>
	''' The numeric suffixes do not show which adapter owns a command; a command belongs to
	''' whichever adapter property it is assigned to.
	''' </summary>
	Friend WithEvents OleDbDeleteCommand16 As System.Data.OleDb.OleDbCommand
	Friend WithEvents datTestMaster As datTestMaster
	Friend WithEvents OleDbUpdateCommand16 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand16 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
	''' <summary>
	''' Two separate connections are declared, and each command runs against the connection set in
	''' its own Connection property, so commands on conTestMaster and conTMLocal reach different
	''' data sources unless both hold the same connection string.
	''' </summary>
	Friend WithEvents conTestMaster As System.Data.OleDb.OleDbConnection
	Friend WithEvents OleDbSelectCommand14 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand16 As System.Data.OleDb.OleDbCommand
	Friend WithEvents conTMLocal As System.Data.OleDb.OleDbConnection
	Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
	''' <summary>
	''' Fill runs an adapter's SelectCommand, while Update runs the insert, update or delete command
	''' for each changed row according to its RowState, and it throws if a row needs a command the
	''' adapter does not have.
	''' </summary>
	Friend WithEvents adpUnits As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
	Friend WithEvents adpCompletedTests As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
	Friend WithEvents adpQuestionListItems As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents adpMultipleChoice As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents adpFillInTheBlank As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents adpChooseFromList As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents adpChooseFromListIncorrect As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbInsertCommand13 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand13 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand13 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand15 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand15 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand15 As System.Data.OleDb.OleDbCommand
	Friend WithEvents adpAnswers As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents adpChooseFromListQuestions As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbDeleteCommand12 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand17 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand17 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand17 As OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand18 As OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand18 As OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand18 As OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand18 As OleDb.OleDbCommand
	Friend WithEvents adpScriptures As OleDb.OleDbDataAdapter
	Friend WithEvents adpSubcategories As OleDb.OleDbDataAdapter
	Friend WithEvents adpScriptureControls As OleDb.OleDbDataAdapter
	Friend WithEvents adpAnswerListItems As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents adpStudents As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand12 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
	Friend WithEvents adpSettings As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand13 As System.Data.OleDb.OleDbCommand
	''' <summary>
	''' This panel can group child controls so they move, hide and lay out together.
	''' </summary>
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand17 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand
	Friend WithEvents adpCategories As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents btnViewResults As System.Windows.Forms.Button
	Friend WithEvents OleDbInsertCommand12 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
	Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
	Friend WithEvents colTestScore As System.Windows.Forms.ColumnHeader
	Friend WithEvents colTestName As System.Windows.Forms.ColumnHeader
	Friend WithEvents colTestID As System.Windows.Forms.ColumnHeader
	''' <summary>
	''' The three ColumnHeader fields appear as columns only after they are added to this list
	''' view's Columns collection, and they are shown only when the view is set to Details.
	''' </summary>
	Friend WithEvents lvwTests As System.Windows.Forms.ListView
	Friend WithEvents adpTests As System.Data.OleDb.OleDbDataAdapter
	Friend WithEvents adpLists As System.Data.OleDb.OleDbDataAdapter
	''' <summary>
	''' Windows Forms keeps components in this IContainer so that they can be disposed together with
	''' the form.
	''' </summary>
	Private components As System.ComponentModel.IContainer

#End Region


End Class
