Option Strict Off
Option Explicit On

Partial Public Class datTestMaster
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ChooseFromListQuestionsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event ChooseFromListQuestionsRowChanged As ChooseFromListQuestionsRowChangeEventHandler
        
        Public Event ChooseFromListQuestionsRowChanging As ChooseFromListQuestionsRowChangeEventHandler
        
        Public Event ChooseFromListQuestionsRowDeleted As ChooseFromListQuestionsRowChangeEventHandler
        
        Public Event ChooseFromListQuestionsRowDeleting As ChooseFromListQuestionsRowChangeEventHandler
        
        ''' <summary>
        ''' These fields are set by InitClass for a new table and by InitVars for a clone.
        ''' </summary>
        Private columnChooseFromListID As Global.System.Data.DataColumn
        
        Private columnCorrectAnswer As Global.System.Data.DataColumn
        
        Private columnPoints As Global.System.Data.DataColumn
        
        Private columnQuestion As Global.System.Data.DataColumn
        
        Private columnQuestionID As Global.System.Data.DataColumn
        
        Private columnQuestionNumber As Global.System.Data.DataColumn
        
        Private columnQuestionType As Global.System.Data.DataColumn
        
        Friend ReadOnly Property CorrectAnswerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorrectAnswer
            End Get
        End Property
        
        Friend ReadOnly Property PointsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPoints
            End Get
        End Property
        
        Friend ReadOnly Property QuestionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuestion
            End Get
        End Property
        
        Friend ReadOnly Property QuestionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuestionID
            End Get
        End Property
        
        Friend ReadOnly Property QuestionNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuestionNumber
            End Get
        End Property
        
        Friend ReadOnly Property QuestionTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuestionType
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As ChooseFromListQuestionsRow
            Get
                ' Throws for an index outside zero to Rows.Count minus one.
                Return CType(Me.Rows(index),ChooseFromListQuestionsRow)
            End Get
        End Property
        
        Public Overloads Sub AddChooseFromListQuestionsRow(ByVal row As ChooseFromListQuestionsRow)
            ' Throws if the row already belongs to a table or breaks the unique QuestionID key.
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddChooseFromListQuestionsRow(ByVal parentChooseFromListRowByChooseFromListChooseFromListQuestions As ChooseFromListRow, ByVal CorrectAnswer As String, ByVal Points As Double, ByVal Question As String, ByVal QuestionNumber As Integer, ByVal QuestionType As Integer) As ChooseFromListQuestionsRow
            Dim rowChooseFromListQuestionsRow As ChooseFromListQuestionsRow = CType(Me.NewRow,ChooseFromListQuestionsRow)
            ' The values are positional and follow the column order built in InitClass:
            ' ChooseFromListID, CorrectAnswer, Points, Question, QuestionID, QuestionNumber,
            ' QuestionType. The parent's first column fills ChooseFromListID. Nothing in slot 4
            ' lets QuestionID take its auto-increment value. Reordering the columns in InitClass
            ' would shift every value into the wrong column.
            rowChooseFromListQuestionsRow.ItemArray = New Object() {parentChooseFromListRowByChooseFromListChooseFromListQuestions(0), CorrectAnswer, Points, Question, Nothing, QuestionNumber, QuestionType}
            Me.Rows.Add(rowChooseFromListQuestionsRow)
            Return rowChooseFromListQuestionsRow
        End Function
        
        Public Function FindByQuestionID(ByVal QuestionID As Integer) As ChooseFromListQuestionsRow
            ' Returns Nothing when no row has this QuestionID.
            Return CType(Me.Rows.Find(New Object() {QuestionID}),ChooseFromListQuestionsRow)
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' Rows still holds rows marked Deleted until changes are accepted, and reading their
            ' fields throws.
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base clone copies only the schema, building the new table through
            ' CreateInstance. The column fields of the copy must then be re-read from its own
            ' columns, or they would still point at this table's columns.
            Dim cln As ChooseFromListQuestionsDataTable = CType(MyBase.Clone,ChooseFromListQuestionsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' This must return this type, or the cast in Clone fails.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ChooseFromListQuestionsDataTable
        End Function
        
        ''' <summary>
        ''' Looks the columns up by name, so a renamed column leaves its field set to Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnChooseFromListID = MyBase.Columns("ChooseFromListID")
            Me.columnCorrectAnswer = MyBase.Columns("CorrectAnswer")
            Me.columnPoints = MyBase.Columns("Points")
            Me.columnQuestion = MyBase.Columns("Question")
            Me.columnQuestionID = MyBase.Columns("QuestionID")
            Me.columnQuestionNumber = MyBase.Columns("QuestionNumber")
            Me.columnQuestionType = MyBase.Columns("QuestionType")
        End Sub
        
        Private Sub InitClass()
            Me.columnChooseFromListID = New Global.System.Data.DataColumn("ChooseFromListID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChooseFromListID)
            Me.columnCorrectAnswer = New Global.System.Data.DataColumn("CorrectAnswer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorrectAnswer)
            Me.columnPoints = New Global.System.Data.DataColumn("Points", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoints)
            Me.columnQuestion = New Global.System.Data.DataColumn("Question", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuestion)
            Me.columnQuestionID = New Global.System.Data.DataColumn("QuestionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuestionID)
            Me.columnQuestionNumber = New Global.System.Data.DataColumn("QuestionNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuestionNumber)
            Me.columnQuestionType = New Global.System.Data.DataColumn("QuestionType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuestionType)
            ' The last argument makes QuestionID the primary key, which Rows.Find in
            ' FindByQuestionID depends on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnQuestionID}, true))
            ' Points, QuestionNumber and QuestionType start at 0 in new rows, so their getters
            ' throw only after a value is set to null on purpose.
            Me.columnPoints.DefaultValue = CType(0,Integer)
            Me.columnQuestionID.AutoIncrement = true
            ' New rows get negative keys counting down, so three added rows get -1, -2 and -3 and
            ' cannot collide with positive keys loaded from the database.
            Me.columnQuestionID.AutoIncrementSeed = -1
            Me.columnQuestionID.AutoIncrementStep = -1
            Me.columnQuestionID.AllowDBNull = false
            Me.columnQuestionID.Unique = true
            Me.columnQuestionNumber.DefaultValue = CType(0,Integer)
            Me.columnQuestionType.DefaultValue = CType(0,Integer)
        End Sub
        
        Public Function NewChooseFromListQuestionsRow() As ChooseFromListQuestionsRow
            Return CType(Me.NewRow,ChooseFromListQuestionsRow)
        End Function
        
        ''' <summary>
        ''' This makes NewRow build typed rows, which the casts in AddChooseFromListQuestionsRow and
        ''' NewChooseFromListQuestionsRow rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ChooseFromListQuestionsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChooseFromListQuestionsRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call comes first, so handlers on the plain DataTable events run before the
            ' typed event below.
            MyBase.OnRowChanged(e)
            RaiseEvent ChooseFromListQuestionsRowChanged(Me, New ChooseFromListQuestionsRowChangeEvent(CType(e.Row,ChooseFromListQuestionsRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' An exception thrown by a handler here stops the change from being applied.
            MyBase.OnRowChanging(e)
            RaiseEvent ChooseFromListQuestionsRowChanging(Me, New ChooseFromListQuestionsRowChangeEvent(CType(e.Row,ChooseFromListQuestionsRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ChooseFromListQuestionsRowDeleted(Me, New ChooseFromListQuestionsRowChangeEvent(CType(e.Row,ChooseFromListQuestionsRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ChooseFromListQuestionsRowDeleting(Me, New ChooseFromListQuestionsRowChangeEvent(CType(e.Row,ChooseFromListQuestionsRow), e.Action))
        End Sub
        
        Public Sub RemoveChooseFromListQuestionsRow(ByVal row As ChooseFromListQuestionsRow)
            ' This takes the row out at once instead of marking it Deleted, so no record of the
            ' removal is kept for a later database update.
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '"Represents strongly named DataRow class."
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ChooseFromListQuestionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableChooseFromListQuestions As ChooseFromListQuestionsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The owning table is cached once, since every property below reads its columns
            ' through it.
            Me.tableChooseFromListQuestions = CType(Me.Table,ChooseFromListQuestionsDataTable)
        End Sub
        
        Public Property ChooseFromListID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableChooseFromListQuestions.ChooseFromListIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' A DBNull value fails the cast. Callers should test the matching IsNull
                    ' function before reading the value.
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChooseFromListQuestions.ChooseFromListIDColumn) = value
            End Set
        End Property
        
        Public Property CorrectAnswer() As String
            Get
                Try 
                    Return CType(Me(Me.tableChooseFromListQuestions.CorrectAnswerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChooseFromListQuestions.CorrectAnswerColumn) = value
            End Set
        End Property
        
        Public Property Points() As Double
            Get
                Try 
                    Return CType(Me(Me.tableChooseFromListQuestions.PointsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChooseFromListQuestions.PointsColumn) = value
            End Set
        End Property
        
        Public Property Question() As String
            Get
                Try 
                    Return CType(Me(Me.tableChooseFromListQuestions.QuestionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChooseFromListQuestions.QuestionColumn) = value
            End Set
        End Property
        
        Public Property QuestionID() As Integer
            Get
                ' This getter has no DBNull guard because QuestionID does not allow nulls.
                Return CType(Me(Me.tableChooseFromListQuestions.QuestionIDColumn),Integer)
            End Get
            Set
                Me(Me.tableChooseFromListQuestions.QuestionIDColumn) = value
            End Set
        End Property
        
        Public Property QuestionNumber() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableChooseFromListQuestions.QuestionNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChooseFromListQuestions.QuestionNumberColumn) = value
            End Set
        End Property
        
        Public Property QuestionType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableChooseFromListQuestions.QuestionTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChooseFromListQuestions.QuestionTypeColumn) = value
            End Set
        End Property
        
        Public Property ChooseFromListRow() As ChooseFromListRow
            Get
                ' Returns Nothing when ChooseFromListID matches no parent row.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("ChooseFromListChooseFromListQuestions")),ChooseFromListRow)
            End Get
            Set
                ' Setting the parent also copies its key into ChooseFromListID.
                Me.SetParentRow(value, Me.Table.ParentRelations("ChooseFromListChooseFromListQuestions"))
            End Set
        End Property
        
        Public Function IsChooseFromListIDNull() As Boolean
            Return Me.IsNull(Me.tableChooseFromListQuestions.ChooseFromListIDColumn)
        End Function
        
        ''' <summary>
        ''' There is no matching setter for QuestionID because that column does not allow nulls.
        ''' </summary>
        Public Sub SetChooseFromListIDNull()
            Me(Me.tableChooseFromListQuestions.ChooseFromListIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCorrectAnswerNull() As Boolean
            Return Me.IsNull(Me.tableChooseFromListQuestions.CorrectAnswerColumn)
        End Function
        
        Public Sub SetCorrectAnswerNull()
            Me(Me.tableChooseFromListQuestions.CorrectAnswerColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsPointsNull() As Boolean
            Return Me.IsNull(Me.tableChooseFromListQuestions.PointsColumn)
        End Function
        
        Public Sub SetPointsNull()
            Me(Me.tableChooseFromListQuestions.PointsColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsQuestionNull() As Boolean
            Return Me.IsNull(Me.tableChooseFromListQuestions.QuestionColumn)
        End Function
        
        Public Sub SetQuestionNull()
            Me(Me.tableChooseFromListQuestions.QuestionColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsQuestionNumberNull() As Boolean
            Return Me.IsNull(Me.tableChooseFromListQuestions.QuestionNumberColumn)
        End Function
        
        Public Sub SetQuestionNumberNull()
            Me(Me.tableChooseFromListQuestions.QuestionNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsQuestionTypeNull() As Boolean
            Return Me.IsNull(Me.tableChooseFromListQuestions.QuestionTypeColumn)
        End Function
        
        Public Sub SetQuestionTypeNull()
            Me(Me.tableChooseFromListQuestions.QuestionTypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '"Row event argument class"
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ChooseFromListQuestionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ChooseFromListQuestionsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Carries the typed row and the action that DataTable reported for it.
        ''' </summary>
        Public Sub New(ByVal row As ChooseFromListQuestionsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ChooseFromListQuestionsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Each table's typed events use its own handler type, declared here in the data set.
    ''' </summary>
    Public Delegate Sub CategoriesRowChangeEventHandler(ByVal sender As Object, ByVal e As CategoriesRowChangeEvent)
    
    Public Delegate Sub ChooseFromListIncorrectRowChangeEventHandler(ByVal sender As Object, ByVal e As ChooseFromListIncorrectRowChangeEvent)
    
    Public Delegate Sub ChooseFromListQuestionsRowChangeEventHandler(ByVal sender As Object, ByVal e As ChooseFromListQuestionsRowChangeEvent)
    
    Public Delegate Sub ChooseFromListRowChangeEventHandler(ByVal sender As Object, ByVal e As ChooseFromListRowChangeEvent)
    
    Public Delegate Sub FillInTheBlankRowChangeEventHandler(ByVal sender As Object, ByVal e As FillInTheBlankRowChangeEvent)
    
    Public Delegate Sub ListItemsRowChangeEventHandler(ByVal sender As Object, ByVal e As ListItemsRowChangeEvent)
    
    Public Delegate Sub ListsRowChangeEventHandler(ByVal sender As Object, ByVal e As ListsRowChangeEvent)
    
    Public Delegate Sub MultipleChoiceRowChangeEventHandler(ByVal sender As Object, ByVal e As MultipleChoiceRowChangeEvent)
    
    Public Delegate Sub ScriptureControlsRowChangeEventHandler(ByVal sender As Object, ByVal e As ScriptureControlsRowChangeEvent)
    
    Public Delegate Sub ScripturesRowChangeEventHandler(ByVal sender As Object, ByVal e As ScripturesRowChangeEvent)
    
    Public Delegate Sub SubcategoriesRowChangeEventHandler(ByVal sender As Object, ByVal e As SubcategoriesRowChangeEvent)
    
    Public Delegate Sub TestsRowChangeEventHandler(ByVal sender As Object, ByVal e As TestsRowChangeEvent)
    
    Public Delegate Sub UnitsRowChangeEventHandler(ByVal sender As Object, ByVal e As UnitsRowChangeEvent)
    
End Class
