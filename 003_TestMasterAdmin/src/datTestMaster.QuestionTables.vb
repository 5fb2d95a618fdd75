Option Strict Off
Option Explicit On

Partial Public Class datTestMaster
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ChooseFromListQuestionsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        ''' <summary>
        ''' Raised from OnRowChanged after a change to a row has taken effect. The Action in the
        ''' event object tells which kind: Add for a new row, Change for an edited field, Commit
        ''' after AcceptChanges, or Rollback after RejectChanges.
        ''' </summary>
        Public Event ChooseFromListQuestionsRowChanged As ChooseFromListQuestionsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanging before a change is applied, so a handler still sees the row's
        ''' old values while Action names the change about to happen.
        ''' </summary>
        Public Event ChooseFromListQuestionsRowChanging As ChooseFromListQuestionsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted once the row is gone or marked Deleted. At that point, reading
        ''' the row's current field values throws, so a handler can rely only on what it took
        ''' earlier.
        ''' </summary>
        Public Event ChooseFromListQuestionsRowDeleted As ChooseFromListQuestionsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting while the row is still intact, so its QuestionID and other
        ''' fields can still be read here.
        ''' </summary>
        Public Event ChooseFromListQuestionsRowDeleting As ChooseFromListQuestionsRowChangeEventHandler
        
        ''' <summary>
        ''' These fields are set by InitClass for a new table and by InitVars for a clone.
        ''' </summary>
        Private columnChooseFromListID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A text column with no default, so a newly made row holds DBNull here and its
        ''' CorrectAnswer getter throws until a value is stored.
        ''' </summary>
        Private columnCorrectAnswer As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A Double column with a default of 0, so Points is DBNull only after SetPointsNull or
        ''' when a null arrives with loaded data.
        ''' </summary>
        Private columnPoints As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A text column with no default, so a new row's Question reads as DBNull until it is set.
        ''' </summary>
        Private columnQuestion As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The primary key column: auto-incremented, non-null and unique, as set up at the end of
        ''' InitClass.
        ''' </summary>
        Private columnQuestionID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' An Integer column with a default of 0.
        ''' </summary>
        Private columnQuestionNumber As Global.System.Data.DataColumn
        
        Private columnQuestionType As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds a fresh, empty table with its full schema. CreateInstance calls this constructor,
        ''' so each clone also starts from the same columns, key and defaults.
        ''' </summary>
        Friend Sub New()
            MyBase.New("ChooseFromListQuestions")
            ' The column fields are set only inside InitClass on this path, so it must run before
            ' any row is made. Otherwise the typed properties would pass Nothing as the column.
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Builds an empty shell that copies a source table's settings but not its columns, rows or
        ''' constraints. Its column fields stay Nothing until columns exist and InitVars has run.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Same copying rule as the UnitsDataTable constructor. No columns are built here.
            MyBase.New(table.TableName)
            ' The source table must already belong to a data set. If table.DataSet is Nothing,
            ' reading its CaseSensitive throws a NullReferenceException before anything is copied.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name. A source table using "fr-FR" inside a data set
            ' using "en-US" passes its "fr-FR" on; when the names match, this table keeps its
            ' default.
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            ' As with case sensitivity and locale, the namespace is copied only when the source
            ' table overrides its data set's value.
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            ' The prefix, minimum capacity and display expression have no data set value to
            ' compare with, so they are copied as they stand.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        
        ''' <summary>
        ''' Each column accessor below returns its field as it stands. On a table built by the
        ''' copying constructor, it returns Nothing until InitVars has run.
        ''' </summary>
        Friend ReadOnly Property ChooseFromListIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChooseFromListID
            End Get
        End Property
        
        ''' <summary>
        ''' The CorrectAnswer property and its IsNull and SetNull helpers all reach their column
        ''' through this accessor.
        ''' </summary>
        Friend ReadOnly Property CorrectAnswerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCorrectAnswer
            End Get
        End Property
        
        ''' <summary>
        ''' The column holding Points; its Double type is what the Points getter converts to.
        ''' </summary>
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
        
        ''' <summary>
        ''' The key column. FindByQuestionID searches it through the primary key set in InitClass,
        ''' not through this accessor.
        ''' </summary>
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
        
        ''' <summary>
        ''' The column read by QuestionType, IsQuestionTypeNull and SetQuestionTypeNull.
        ''' </summary>
        Friend ReadOnly Property QuestionTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuestionType
            End Get
        End Property
        
        ''' <summary>
        ''' Rows are indexed by position in Rows, not by QuestionID, and a row marked Deleted still
        ''' holds its place. The cast cannot fail, because NewRowFromBuilder makes every row of this
        ''' table a ChooseFromListQuestionsRow.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As ChooseFromListQuestionsRow
            Get
                ' Throws for an index outside zero to Rows.Count minus one.
                Return CType(Me.Rows(index),ChooseFromListQuestionsRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Pairs with NewChooseFromListQuestionsRow: build a row there, set its fields, then pass
        ''' it here so it joins the table and raises the Add events.
        ''' </summary>
        Public Overloads Sub AddChooseFromListQuestionsRow(ByVal row As ChooseFromListQuestionsRow)
            ' Throws if the row already belongs to a table or breaks the unique QuestionID key.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and adds a row in one call. The parent row must not be Nothing, since its
        ''' first value is read before anything is added. A failure at that point leaves the table
        ''' unchanged.
        ''' </summary>
        Public Overloads Function AddChooseFromListQuestionsRow(ByVal parentChooseFromListRowByChooseFromListChooseFromListQuestions As ChooseFromListRow, ByVal CorrectAnswer As String, ByVal Points As Double, ByVal Question As String, ByVal QuestionNumber As Integer, ByVal QuestionType As Integer) As ChooseFromListQuestionsRow
            ' NewRow returns a detached typed row that already carries the column defaults.
            ' Points, QuestionNumber and QuestionType hold 0 here until the array below overwrites
            ' them.
            Dim rowChooseFromListQuestionsRow As ChooseFromListQuestionsRow = CType(Me.NewRow,ChooseFromListQuestionsRow)
            ' The values are positional and follow the column order built in InitClass:
            ' ChooseFromListID, CorrectAnswer, Points, Question, QuestionID, QuestionNumber,
            ' QuestionType. The parent's first column fills ChooseFromListID. Nothing in slot 4
            ' lets QuestionID take its auto-increment value. Reordering the columns in InitClass
            ' would shift every value into the wrong column.
            rowChooseFromListQuestionsRow.ItemArray = New Object() {parentChooseFromListRowByChooseFromListChooseFromListQuestions(0), CorrectAnswer, Points, Question, Nothing, QuestionNumber, QuestionType}
            ' Adding raises RowChanging and RowChanged with Action Add, so this table's typed
            ' events fire before the function returns. A QuestionID already in use makes the add
            ' throw instead.
            Me.Rows.Add(rowChooseFromListQuestionsRow)
            ' The returned row is attached, and its QuestionID holds the generated key. For
            ' example, the first row added to an empty table gets -1.
            Return rowChooseFromListQuestionsRow
        End Function
        
        ''' <summary>
        ''' The key array holds one value because the primary key set in InitClass has one column. A
        ''' QuestionID of -2 finds the second row added since the table was created.
        ''' </summary>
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
            ' The clone comes back typed as DataTable, so callers cast it back to
            ' ChooseFromListQuestionsDataTable to reach the typed members.
            Return cln
        End Function
        
        ''' <summary>
        ''' This must return this type, or the cast in Clone fails.
        ''' </summary>
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' Going through the parameterless constructor runs InitClass, so the new instance
            ' already has the seven columns, the key and the defaults.
            Return New ChooseFromListQuestionsDataTable
        End Function
        
        ''' <summary>
        ''' Looks the columns up by name, so a renamed column leaves its field set to Nothing.
        ''' </summary>
        Friend Sub InitVars()
            ' Each lookup below runs by column name. When the schema came from InitClass, the
            ' fields end up pointing at the same columns InitClass created.
            Me.columnChooseFromListID = MyBase.Columns("ChooseFromListID")
            Me.columnCorrectAnswer = MyBase.Columns("CorrectAnswer")
            Me.columnPoints = MyBase.Columns("Points")
            Me.columnQuestion = MyBase.Columns("Question")
            ' If this lookup finds nothing, the QuestionID property throws for every row, since it
            ' passes a Nothing column to the row indexer.
            Me.columnQuestionID = MyBase.Columns("QuestionID")
            Me.columnQuestionNumber = MyBase.Columns("QuestionNumber")
            Me.columnQuestionType = MyBase.Columns("QuestionType")
        End Sub
        
        Private Sub InitClass()
            ' Every column is made the same way: a name, a type, no expression, and
            ' MappingType.Element, so WriteXml writes each value as a child element of its row.
            Me.columnChooseFromListID = New Global.System.Data.DataColumn("ChooseFromListID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            ' Columns are added in this order, and the positional ItemArray in
            ' AddChooseFromListQuestionsRow depends on that order.
            MyBase.Columns.Add(Me.columnChooseFromListID)
            Me.columnCorrectAnswer = New Global.System.Data.DataColumn("CorrectAnswer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCorrectAnswer)
            ' Points is the only floating-point column here; the other numeric columns are
            ' Integer.
            Me.columnPoints = New Global.System.Data.DataColumn("Points", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoints)
            Me.columnQuestion = New Global.System.Data.DataColumn("Question", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuestion)
            ' QuestionID lands at index 4 of the column list, the slot that
            ' AddChooseFromListQuestionsRow fills with Nothing.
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
            ' These auto-increment settings govern only values generated for new rows. Rows loaded
            ' with their own QuestionID keep the value they bring.
            Me.columnQuestionID.AutoIncrement = true
            ' New rows get negative keys counting down, so three added rows get -1, -2 and -3 and
            ' cannot collide with positive keys loaded from the database.
            Me.columnQuestionID.AutoIncrementSeed = -1
            Me.columnQuestionID.AutoIncrementStep = -1
            ' Setting QuestionID to DBNull on a row in the table throws a NoNullAllowedException,
            ' so every stored row stays reachable through FindByQuestionID.
            Me.columnQuestionID.AllowDBNull = false
            Me.columnQuestionID.Unique = true
            Me.columnQuestionNumber.DefaultValue = CType(0,Integer)
            ' QuestionType shares the 0 default, so a row made without a type reads as type 0
            ' rather than throwing.
            Me.columnQuestionType.DefaultValue = CType(0,Integer)
        End Sub
        
        ''' <summary>
        ''' The row is detached: it is not in Rows, FindByQuestionID does not find it, and it raises
        ''' no events until it is passed to AddChooseFromListQuestionsRow.
        ''' </summary>
        Public Function NewChooseFromListQuestionsRow() As ChooseFromListQuestionsRow
            ' The cast holds because NewRow builds the row through NewRowFromBuilder below.
            Return CType(Me.NewRow,ChooseFromListQuestionsRow)
        End Function
        
        ''' <summary>
        ''' This makes NewRow build typed rows, which the casts in AddChooseFromListQuestionsRow and
        ''' NewChooseFromListQuestionsRow rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' DataTable calls this for each row it creates, including rows made while loading or
            ' merging, so every row in the table has the typed properties.
            Return New ChooseFromListQuestionsRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports the typed row class to DataTable, which asks for it when it needs this table's
        ''' row type.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChooseFromListQuestionsRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call comes first, so handlers on the plain DataTable events run before the
            ' typed event below.
            MyBase.OnRowChanged(e)
            ' A new event object is made on each raise, carrying the typed row and the same action
            ' the base event reported. With no handler attached, RaiseEvent does nothing.
            RaiseEvent ChooseFromListQuestionsRowChanged(Me, New ChooseFromListQuestionsRowChangeEvent(CType(e.Row,ChooseFromListQuestionsRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' An exception thrown by a handler here stops the change from being applied.
            MyBase.OnRowChanging(e)
            ' If a base RowChanging handler throws, this line is never reached. The typed handlers
            ' then see nothing, and the change is not made.
            RaiseEvent ChooseFromListQuestionsRowChanging(Me, New ChooseFromListQuestionsRowChangeEvent(CType(e.Row,ChooseFromListQuestionsRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Base RowDeleted handlers run first here as well, and both kinds see the row after
            ' the deletion.
            MyBase.OnRowDeleted(e)
            ' The action passed on is Delete.
            RaiseEvent ChooseFromListQuestionsRowDeleted(Me, New ChooseFromListQuestionsRowChangeEvent(CType(e.Row,ChooseFromListQuestionsRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' An exception from a base RowDeleting handler stops the deletion before the typed
            ' event below is raised, leaving the row as it was.
            MyBase.OnRowDeleting(e)
            ' The row passed on here can still be read, so this is the last event where handlers
            ' can take its field values.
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
        
        ''' <summary>
        ''' Set once in the constructor; every typed property and IsNull or SetNull helper reaches
        ''' its column through this field.
        ''' </summary>
        Private tableChooseFromListQuestions As ChooseFromListQuestionsDataTable
        
        ''' <summary>
        ''' Called from the table's NewRowFromBuilder. The builder ties the row to its table, so
        ''' Me.Table is already set when the next line casts it.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The owning table is cached once, since every property below reads its columns
            ' through it.
            Me.tableChooseFromListQuestions = CType(Me.Table,ChooseFromListQuestionsDataTable)
        End Sub
        
        ''' <summary>
        ''' Holds the key of the parent ChooseFromList row. Setting ChooseFromListRow below writes
        ''' this same column.
        ''' </summary>
        Public Property ChooseFromListID() As Integer
            Get
                Try 
                    ' The row indexer reads the current version. For a row marked Deleted it
                    ' throws a DeletedRowInaccessibleException, which this Catch does not turn
                    ' into a StrongTypingException.
                    Return CType(Me(Me.tableChooseFromListQuestions.ChooseFromListIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' A DBNull value fails the cast. Callers should test the matching IsNull
                    ' function before reading the value.
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' On a row in the table, this raises the Changing and Changed events with Action
                ' Change, unless the row is inside an edit begun with BeginEdit.
                Me(Me.tableChooseFromListQuestions.ChooseFromListIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' No default is set for this column, so on a new row this getter throws until a value is
        ''' stored or IsCorrectAnswerNull is checked first.
        ''' </summary>
        Public Property CorrectAnswer() As String
            Get
                Try 
                    ' A stored DBNull fails the conversion to String, which is what sends the read
                    ' into the Catch below.
                    Return CType(Me(Me.tableChooseFromListQuestions.CorrectAnswerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChooseFromListQuestions.CorrectAnswerColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' On a new row Points reads 0, from the default set in InitClass.
        ''' </summary>
        Public Property Points() As Double
            Get
                Try 
                    ' Converts the stored value to Double; a stored DBNull fails that conversion
                    ' and ends in the Catch.
                    Return CType(Me(Me.tableChooseFromListQuestions.PointsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableChooseFromListQuestions.PointsColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like CorrectAnswer, this column has no default, so reading Question on a new row throws
        ''' until it is set.
        ''' </summary>
        Public Property Question() As String
            Get
                Try 
                    Return CType(Me(Me.tableChooseFromListQuestions.QuestionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                ' Stores the question text in the current version of the row.
                Me(Me.tableChooseFromListQuestions.QuestionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' The row's key in this table, the value FindByQuestionID searches for.
        ''' </summary>
        Public Property QuestionID() As Integer
            Get
                ' This getter has no DBNull guard because QuestionID does not allow nulls.
                Return CType(Me(Me.tableChooseFromListQuestions.QuestionIDColumn),Integer)
            End Get
            Set
                ' On a row in the table, setting a QuestionID that another row already uses throws
                ' a ConstraintException while constraints are enforced.
                Me(Me.tableChooseFromListQuestions.QuestionIDColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads 0 on a new row because of the default set in InitClass.
        ''' </summary>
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
        
        ''' <summary>
        ''' Reads 0 on a new row, like QuestionNumber.
        ''' </summary>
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
        
        ''' <summary>
        ''' The relation is looked up by name on every call, so it must keep the name
        ''' ChooseFromListChooseFromListQuestions for both the getter and the setter to work.
        ''' </summary>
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
        
        ''' <summary>
        ''' Returns True exactly when the ChooseFromListID getter would throw, because the column
        ''' holds DBNull.
        ''' </summary>
        Public Function IsChooseFromListIDNull() As Boolean
            Return Me.IsNull(Me.tableChooseFromListQuestions.ChooseFromListIDColumn)
        End Function
        
        ''' <summary>
        ''' There is no matching setter for QuestionID because that column does not allow nulls.
        ''' </summary>
        Public Sub SetChooseFromListIDNull()
            ' With DBNull as its key, the row matches no parent, so ChooseFromListRow then returns
            ' Nothing.
            Me(Me.tableChooseFromListQuestions.ChooseFromListIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Every new row starts with CorrectAnswer as DBNull, so this returns True until a value is
        ''' set.
        ''' </summary>
        Public Function IsCorrectAnswerNull() As Boolean
            Return Me.IsNull(Me.tableChooseFromListQuestions.CorrectAnswerColumn)
        End Function
        
        Public Sub SetCorrectAnswerNull()
            ' After this call, the CorrectAnswer getter throws until a new value is stored.
            Me(Me.tableChooseFromListQuestions.CorrectAnswerColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns False on a new row, since Points starts at its default of 0.
        ''' </summary>
        Public Function IsPointsNull() As Boolean
            Return Me.IsNull(Me.tableChooseFromListQuestions.PointsColumn)
        End Function
        
        Public Sub SetPointsNull()
            ' This replaces the default 0 as well, so Points reads as null instead of 0 afterward.
            Me(Me.tableChooseFromListQuestions.PointsColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True on a new row, since Question has no default.
        ''' </summary>
        Public Function IsQuestionNull() As Boolean
            Return Me.IsNull(Me.tableChooseFromListQuestions.QuestionColumn)
        End Function
        
        Public Sub SetQuestionNull()
            ' After this call, the Question getter throws until a new text is stored.
            Me(Me.tableChooseFromListQuestions.QuestionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns False on a new row because of the 0 default.
        ''' </summary>
        Public Function IsQuestionNumberNull() As Boolean
            Return Me.IsNull(Me.tableChooseFromListQuestions.QuestionNumberColumn)
        End Function
        
        Public Sub SetQuestionNumberNull()
            ' After this call, the QuestionNumber getter throws until a number is set again.
            Me(Me.tableChooseFromListQuestions.QuestionNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns False on a new row, since QuestionType defaults to 0.
        ''' </summary>
        Public Function IsQuestionTypeNull() As Boolean
            Return Me.IsNull(Me.tableChooseFromListQuestions.QuestionTypeColumn)
        End Function
        
        Public Sub SetQuestionTypeNull()
            ' Replaces the default 0 with DBNull, after which the QuestionType getter throws.
            Me(Me.tableChooseFromListQuestions.QuestionTypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '"Row event argument class"
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Public Class ChooseFromListQuestionsRowChangeEvent
        Inherits Global.System.EventArgs
        
        ''' <summary>
        ''' The row the table reported. It is fixed at construction and exposed read-only.
        ''' </summary>
        Private eventRow As ChooseFromListQuestionsRow
        
        ''' <summary>
        ''' The kind of change the table reported, for example DataRowAction.Add or
        ''' DataRowAction.Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Carries the typed row and the action that DataTable reported for it.
        ''' </summary>
        Public Sub New(ByVal row As ChooseFromListQuestionsRow, ByVal action As Global.System.Data.DataRowAction)
            ' Both fields are set here and nowhere else, so an event object never changes after it
            ' is raised.
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' Gives handlers the typed row, so they can read its properties without a cast.
        ''' </summary>
        Public ReadOnly Property Row() As ChooseFromListQuestionsRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' Lets a Changed handler tell a new row (Add) from an edited one (Change) or a committed
        ''' one (Commit).
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Holds ChooseFromList rows, each with an auto-increment ChooseFromListID and a TestID.
    ''' DebuggerStepThrough makes the debugger step over this class's code instead of into it.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ChooseFromListDataTable
        Inherits Global.System.Data.DataTable
        
        ''' <summary>
        ''' Raised from OnRowChanged below once a change has taken effect.
        ''' </summary>
        Public Event ChooseFromListRowChanged As ChooseFromListRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanging before a change is applied, while the row still shows its old
        ''' values.
        ''' </summary>
        Public Event ChooseFromListRowChanging As ChooseFromListRowChangeEventHandler
        
        ''' <summary>
        ''' Raised after a deletion, when the row's current values can no longer be read.
        ''' </summary>
        Public Event ChooseFromListRowDeleted As ChooseFromListRowChangeEventHandler
        
        ''' <summary>
        ''' Raised before a deletion, while the row's fields can still be read.
        ''' </summary>
        Public Event ChooseFromListRowDeleting As ChooseFromListRowChangeEventHandler
        
        ''' <summary>
        ''' The primary key, at index 0 of the table. AddChooseFromListQuestionsRow reads a parent's
        ''' value from that index.
        ''' </summary>
        Private columnChooseFromListID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' TestID has no default and allows nulls, so a new row's TestID is DBNull until set.
        ''' </summary>
        Private columnTestID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates an empty ChooseFromList table with its two columns and its key.
        ''' </summary>
        Friend Sub New()
            MyBase.New("ChooseFromList")
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Copies settings only. The column fields stay Nothing until InitVars runs, and
        ''' table.DataSet must not be Nothing.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Same copying rule as the UnitsDataTable constructor. No columns are built here.
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        
        ''' <summary>
        ''' Returns the key column, or Nothing until InitClass or InitVars has set the field.
        ''' </summary>
        Friend ReadOnly Property ChooseFromListIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChooseFromListID
            End Get
        End Property
        
        ''' <summary>
        ''' Returns the TestID column, under the same rule about Nothing as the accessor above.
        ''' </summary>
        Friend ReadOnly Property TestIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTestID
            End Get
        End Property
        
        ''' <summary>
        ''' Re-reads both column fields by name. A column missing under that name leaves its field
        ''' Nothing.
        ''' </summary>
        Friend Sub InitVars
            Me.columnChooseFromListID = Me.Columns("ChooseFromListID")
            Me.columnTestID = Me.Columns("TestID")
        End Sub
        
        ''' <summary>
        ''' Builds the two columns in this order, which puts ChooseFromListID at index 0, where
        ''' AddChooseFromListQuestionsRow looks for the parent's key.
        ''' </summary>
        Private Sub InitClass
            Me.columnChooseFromListID = New Global.System.Data.DataColumn("ChooseFromListID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnChooseFromListID)
            Me.columnTestID = New Global.System.Data.DataColumn("TestID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTestID)
            ' The True argument makes ChooseFromListID the primary key of this table.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnChooseFromListID}, true))
            ' With the default seed of 0 and step of 1, keys generated for new rows in an empty
            ' table run 0, 1, 2 and so on, unlike the negative keys of ChooseFromListQuestions.
            Me.columnChooseFromListID.AutoIncrement = true
            ' Setting ChooseFromListID to DBNull on a row in the table throws a
            ' NoNullAllowedException.
            Me.columnChooseFromListID.AllowDBNull = false
            Me.columnChooseFromListID.Unique = true
        End Sub
        
        ''' <summary>
        ''' Makes every row of this table a ChooseFromListRow, the type that the ChooseFromListRow
        ''' property of ChooseFromListQuestionsRow casts parent rows to.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ChooseFromListRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports ChooseFromListRow as the row type of this table.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChooseFromListRow)
        End Function
        
        ''' <summary>
        ''' Base RowChanged handlers run before the typed ChooseFromListRowChanged handlers.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The cast holds for every row because NewRowFromBuilder builds ChooseFromListRow
            ' objects.
            RaiseEvent ChooseFromListRowChanged(Me, New ChooseFromListRowChangeEvent(CType(e.Row, ChooseFromListRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' If a base RowChanging handler throws, the typed ChooseFromListRowChanging event is never
        ''' raised and the change is not made.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ChooseFromListRowChanging(Me, New ChooseFromListRowChangeEvent(CType(e.Row, ChooseFromListRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Deleting a row that was added and never accepted removes it outright instead of leaving
        ''' it marked Deleted, and this event still fires.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ChooseFromListRowDeleted(Me, New ChooseFromListRowChangeEvent(CType(e.Row, ChooseFromListRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Runs before the row's state changes, so both base and typed Deleting handlers can still
        ''' read it.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ChooseFromListRowDeleting(Me, New ChooseFromListRowChangeEvent(CType(e.Row, ChooseFromListRow), e.Action))
        End Sub
    End Class
    
    ''' <summary>
    ''' Typed row for the ChooseFromList table. Its values are read through the base DataRow
    ''' indexer, by column name or through ChooseFromListIDColumn and TestIDColumn.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ChooseFromListRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Created through the table's NewRowFromBuilder, whose builder ties the row to its table.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    ''' <summary>
    ''' Event data for the ChooseFromList row events: the typed row and the reported action.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ChooseFromListRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ChooseFromListRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both values are stored once and exposed only through the read-only properties below.
        ''' </summary>
        Public Sub New(ByVal row As ChooseFromListRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        ''' <summary>
        ''' The typed ChooseFromListRow that the event concerns.
        ''' </summary>
        Public ReadOnly Property Row() As ChooseFromListRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' For example, Rollback after RejectChanges has restored the row's values.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Holds rows that pair an Incorrect text with a ChooseFromListID, each under its own
    ''' auto-increment IncorrectID.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ChooseFromListIncorrectDataTable
        Inherits Global.System.Data.DataTable
        
        ''' <summary>
        ''' Raised from OnRowChanged after each change has taken effect.
        ''' </summary>
        Public Event ChooseFromListIncorrectRowChanged As ChooseFromListIncorrectRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanging before each change, while the row holds its old values.
        ''' </summary>
        Public Event ChooseFromListIncorrectRowChanging As ChooseFromListIncorrectRowChangeEventHandler
        
        ''' <summary>
        ''' Raised after a deletion, when the row's current values can no longer be read.
        ''' </summary>
        Public Event ChooseFromListIncorrectRowDeleted As ChooseFromListIncorrectRowChangeEventHandler
        
        ''' <summary>
        ''' Raised before a deletion, while the row can still be read.
        ''' </summary>
        Public Event ChooseFromListIncorrectRowDeleting As ChooseFromListIncorrectRowChangeEventHandler
        
        ''' <summary>
        ''' Links each row to a ChooseFromList row through that row's key. It has no default, so a
        ''' new row starts with DBNull here.
        ''' </summary>
        Private columnChooseFromListID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A text column with no default.
        ''' </summary>
        Private columnIncorrect As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The primary key of this table, generated from 0 upward for new rows.
        ''' </summary>
        Private columnIncorrectID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates an empty table with its three columns and key.
        ''' </summary>
        Friend Sub New()
            MyBase.New("ChooseFromListIncorrect")
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Copies settings only. The column fields stay Nothing until InitVars runs, and
        ''' table.DataSet must not be Nothing.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Same copying rule as the UnitsDataTable constructor. No columns are built here.
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        
        ''' <summary>
        ''' Accessor for the column that ties each row to a ChooseFromList row; it returns Nothing
        ''' until the field is set.
        ''' </summary>
        Friend ReadOnly Property ChooseFromListIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChooseFromListID
            End Get
        End Property
        
        ''' <summary>
        ''' Re-reads the three column fields by name. A column missing under that name leaves its
        ''' field Nothing.
        ''' </summary>
        Friend Sub InitVars
            Me.columnChooseFromListID = Me.Columns("ChooseFromListID")
            Me.columnIncorrect = Me.Columns("Incorrect")
            Me.columnIncorrectID = Me.Columns("IncorrectID")
        End Sub
        
        ''' <summary>
        ''' Columns go in as ChooseFromListID, Incorrect, IncorrectID, so the key is the third
        ''' column, at index 2.
        ''' </summary>
        Private Sub InitClass
            Me.columnChooseFromListID = New Global.System.Data.DataColumn("ChooseFromListID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnChooseFromListID)
            Me.columnIncorrect = New Global.System.Data.DataColumn("Incorrect", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIncorrect)
            Me.columnIncorrectID = New Global.System.Data.DataColumn("IncorrectID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIncorrectID)
            ' The True argument makes IncorrectID, not ChooseFromListID, the primary key, so many
            ' rows may share one ChooseFromListID.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIncorrectID}, true))
            ' Uses the default seed of 0 and step of 1, so the first new rows of an empty table
            ' get 0, 1 and 2.
            Me.columnIncorrectID.AutoIncrement = true
            Me.columnIncorrectID.AllowDBNull = false
            Me.columnIncorrectID.Unique = true
        End Sub
        
        ''' <summary>
        ''' Makes every row of this table a ChooseFromListIncorrectRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ChooseFromListIncorrectRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports ChooseFromListIncorrectRow as this table's row type.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ChooseFromListIncorrectRow)
        End Function
        
        ''' <summary>
        ''' e.Action is passed on unchanged, so typed handlers see the same value as the base
        ''' RowChanged event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ChooseFromListIncorrectRowChanged(Me, New ChooseFromListIncorrectRowChangeEvent(CType(e.Row, ChooseFromListIncorrectRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' A handler that throws here, base or typed, stops the change from being applied.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ChooseFromListIncorrectRowChanging(Me, New ChooseFromListIncorrectRowChangeEvent(CType(e.Row, ChooseFromListIncorrectRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' By the time this runs, the row is marked Deleted or has been removed.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ChooseFromListIncorrectRowDeleted(Me, New ChooseFromListIncorrectRowChangeEvent(CType(e.Row, ChooseFromListIncorrectRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' The last point at which handlers can read the row's Incorrect text.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ChooseFromListIncorrectRowDeleting(Me, New ChooseFromListIncorrectRowChangeEvent(CType(e.Row, ChooseFromListIncorrectRow), e.Action))
        End Sub
    End Class
    
    ''' <summary>
    ''' Typed row for the ChooseFromListIncorrect table; its values are read through the base
    ''' DataRow indexer.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ChooseFromListIncorrectRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Created through the table's NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    ''' <summary>
    ''' Event data for the ChooseFromListIncorrect row events: the typed row and its action.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ChooseFromListIncorrectRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ChooseFromListIncorrectRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both values are fixed once the object is built.
        ''' </summary>
        Public Sub New(ByVal row As ChooseFromListIncorrectRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ChooseFromListIncorrectRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        ''' <summary>
        ''' For example, ChangeOriginal or ChangeCurrentAndOriginal when a merge or load touches the
        ''' original values.
        ''' </summary>
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Holds FillInTheBlank question rows, each with a question text, correct answer, points,
    ''' number, type and TestID, keyed by an auto-increment QuestionID.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class FillInTheBlankDataTable
        Inherits Global.System.Data.DataTable
        
        ''' <summary>
        ''' Raised from OnRowChanged after each change to a question row.
        ''' </summary>
        Public Event FillInTheBlankRowChanged As FillInTheBlankRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanging before each change, while the old values are still in place.
        ''' </summary>
        Public Event FillInTheBlankRowChanging As FillInTheBlankRowChangeEventHandler
        
        ''' <summary>
        ''' Raised after a question row is deleted, when its current values can no longer be read.
        ''' </summary>
        Public Event FillInTheBlankRowDeleted As FillInTheBlankRowChangeEventHandler
        
        ''' <summary>
        ''' Raised before a question row is deleted, while it can still be read.
        ''' </summary>
        Public Event FillInTheBlankRowDeleting As FillInTheBlankRowChangeEventHandler
        
        ''' <summary>
        ''' A text column with no default, so new rows hold DBNull here.
        ''' </summary>
        Private columnCorrectAnswer As Global.System.Data.DataColumn
        
        Private columnPoints As Global.System.Data.DataColumn
        
        Private columnQuestion As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The primary key, generated from 0 upward for new rows.
        ''' </summary>
        Private columnQuestionID As Global.System.Data.DataColumn
        
        Private columnQuestionNumber As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' An Integer column with no default, unlike QuestionType in ChooseFromListQuestions, so
        ''' new rows hold DBNull here.
        ''' </summary>
        Private columnQuestionType As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The test the question belongs to; it has no default, so new rows start with DBNull.
        ''' </summary>
        Private columnTestID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates an empty FillInTheBlank table with its seven columns, key and defaults.
        ''' </summary>
        Friend Sub New()
            MyBase.New("FillInTheBlank")
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Copies settings only. The column fields stay Nothing until InitVars runs, and
        ''' table.DataSet must not be Nothing.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Same copying rule as the UnitsDataTable constructor. No columns are built here.
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        
        ''' <summary>
        ''' Accessor for the TestID column; it returns Nothing until InitClass or InitVars has set
        ''' the field.
        ''' </summary>
        Friend ReadOnly Property TestIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTestID
            End Get
        End Property
        
        ''' <summary>
        ''' Re-reads all seven column fields by name. Any column not found under its name leaves its
        ''' field Nothing.
        ''' </summary>
        Friend Sub InitVars
            Me.columnCorrectAnswer = Me.Columns("CorrectAnswer")
            Me.columnPoints = Me.Columns("Points")
            Me.columnQuestion = Me.Columns("Question")
            Me.columnQuestionID = Me.Columns("QuestionID")
            Me.columnQuestionNumber = Me.Columns("QuestionNumber")
            Me.columnQuestionType = Me.Columns("QuestionType")
            Me.columnTestID = Me.Columns("TestID")
        End Sub
        
        ''' <summary>
        ''' The column order here is CorrectAnswer, Points, Question, QuestionID, QuestionNumber,
        ''' QuestionType, TestID, which differs from the order in ChooseFromListQuestions.
        ''' </summary>
        Private Sub InitClass
            Me.columnCorrectAnswer = New Global.System.Data.DataColumn("CorrectAnswer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCorrectAnswer)
            Me.columnPoints = New Global.System.Data.DataColumn("Points", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPoints)
            Me.columnQuestion = New Global.System.Data.DataColumn("Question", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestion)
            Me.columnQuestionID = New Global.System.Data.DataColumn("QuestionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestionID)
            Me.columnQuestionNumber = New Global.System.Data.DataColumn("QuestionNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestionNumber)
            Me.columnQuestionType = New Global.System.Data.DataColumn("QuestionType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestionType)
            Me.columnTestID = New Global.System.Data.DataColumn("TestID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTestID)
            ' The True argument makes QuestionID the primary key.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnQuestionID}, true))
            ' Uses the default seed of 0 and step of 1, so new rows in an empty table get keys 0,
            ' 1, 2 and so on.
            Me.columnQuestionID.AutoIncrement = true
            Me.columnQuestionID.AllowDBNull = false
            Me.columnQuestionID.Unique = true
            ' A question row made by NewRow is read before these are set when a question changes
            ' type, so they start at 0 as in ChooseFromListQuestions.
            Me.columnPoints.DefaultValue = CType(0, Integer)
            Me.columnQuestionNumber.DefaultValue = CType(0, Integer)
        End Sub
        
        ''' <summary>
        ''' Makes every row of this table a FillInTheBlankRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FillInTheBlankRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports FillInTheBlankRow as this table's row type.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FillInTheBlankRow)
        End Function
        
        ''' <summary>
        ''' Base handlers run first, then the typed FillInTheBlankRowChanged handlers, with the same
        ''' row and action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FillInTheBlankRowChanged(Me, New FillInTheBlankRowChangeEvent(CType(e.Row, FillInTheBlankRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' An exception from any Changing handler stops the change, and the row keeps its old
        ''' values.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FillInTheBlankRowChanging(Me, New FillInTheBlankRowChangeEvent(CType(e.Row, FillInTheBlankRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Deleting a question row that was added and never accepted removes it from the table
        ''' instead of marking it.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FillInTheBlankRowDeleted(Me, New FillInTheBlankRowChangeEvent(CType(e.Row, FillInTheBlankRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Handlers still see the row before its state changes.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FillInTheBlankRowDeleting(Me, New FillInTheBlankRowChangeEvent(CType(e.Row, FillInTheBlankRow), e.Action))
        End Sub
    End Class
    
    ''' <summary>
    ''' Typed row for the FillInTheBlank table; its values are read through the base DataRow
    ''' indexer.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class FillInTheBlankRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Created through the table's NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    ''' <summary>
    ''' Event data for FillInTheBlank row events: the typed row and its action.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class FillInTheBlankRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As FillInTheBlankRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both values are stored once and read back through the properties below.
        ''' </summary>
        Public Sub New(ByVal row As FillInTheBlankRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As FillInTheBlankRow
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
    ''' Holds MultipleChoice question rows: a correct answer, three incorrect answers, points,
    ''' number, type and TestID, keyed by an auto-increment QuestionID.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class MultipleChoiceDataTable
        Inherits Global.System.Data.DataTable
        
        ''' <summary>
        ''' Raised from OnRowChanged after each change to a question row.
        ''' </summary>
        Public Event MultipleChoiceRowChanged As MultipleChoiceRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanging before each change.
        ''' </summary>
        Public Event MultipleChoiceRowChanging As MultipleChoiceRowChangeEventHandler
        
        ''' <summary>
        ''' Raised after a deletion, when the row's current values can no longer be read.
        ''' </summary>
        Public Event MultipleChoiceRowDeleted As MultipleChoiceRowChangeEventHandler
        
        ''' <summary>
        ''' Raised before a deletion, while all ten fields can still be read.
        ''' </summary>
        Public Event MultipleChoiceRowDeleting As MultipleChoiceRowChangeEventHandler
        
        Private columnCorrectAnswer As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Incorrect1, Incorrect2 and Incorrect3 are text columns with no default, so each is
        ''' DBNull on a new row.
        ''' </summary>
        Private columnIncorrect1 As Global.System.Data.DataColumn
        
        Private columnIncorrect2 As Global.System.Data.DataColumn
        
        Private columnIncorrect3 As Global.System.Data.DataColumn
        
        Private columnPoints As Global.System.Data.DataColumn
        
        Private columnQuestion As Global.System.Data.DataColumn
        
        Private columnQuestionID As Global.System.Data.DataColumn
        
        Private columnQuestionNumber As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' An Integer column with no default, so a new row holds DBNull here.
        ''' </summary>
        Private columnQuestionType As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The test the question belongs to, DBNull on a new row until set.
        ''' </summary>
        Private columnTestID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates an empty MultipleChoice table with its ten columns, key and defaults.
        ''' </summary>
        Friend Sub New()
            MyBase.New("MultipleChoice")
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Copies settings only. The column fields stay Nothing until InitVars runs, and
        ''' table.DataSet must not be Nothing.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Same copying rule as the UnitsDataTable constructor. No columns are built here.
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        
        ''' <summary>
        ''' Accessor for the TestID column; it returns Nothing until the field is set.
        ''' </summary>
        Friend ReadOnly Property TestIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTestID
            End Get
        End Property
        
        ''' <summary>
        ''' Re-reads all ten column fields by name. A column missing under its name leaves its field
        ''' Nothing.
        ''' </summary>
        Friend Sub InitVars
            Me.columnCorrectAnswer = Me.Columns("CorrectAnswer")
            Me.columnIncorrect1 = Me.Columns("Incorrect1")
            Me.columnIncorrect2 = Me.Columns("Incorrect2")
            Me.columnIncorrect3 = Me.Columns("Incorrect3")
            Me.columnPoints = Me.Columns("Points")
            Me.columnQuestion = Me.Columns("Question")
            Me.columnQuestionID = Me.Columns("QuestionID")
            Me.columnQuestionNumber = Me.Columns("QuestionNumber")
            Me.columnQuestionType = Me.Columns("QuestionType")
            Me.columnTestID = Me.Columns("TestID")
        End Sub
        
        ''' <summary>
        ''' Columns are added with the three incorrect answers right after CorrectAnswer, ahead of
        ''' Points.
        ''' </summary>
        Private Sub InitClass
            Me.columnCorrectAnswer = New Global.System.Data.DataColumn("CorrectAnswer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCorrectAnswer)
            Me.columnIncorrect1 = New Global.System.Data.DataColumn("Incorrect1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIncorrect1)
            Me.columnIncorrect2 = New Global.System.Data.DataColumn("Incorrect2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIncorrect2)
            Me.columnIncorrect3 = New Global.System.Data.DataColumn("Incorrect3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIncorrect3)
            Me.columnPoints = New Global.System.Data.DataColumn("Points", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPoints)
            Me.columnQuestion = New Global.System.Data.DataColumn("Question", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestion)
            Me.columnQuestionID = New Global.System.Data.DataColumn("QuestionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestionID)
            Me.columnQuestionNumber = New Global.System.Data.DataColumn("QuestionNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestionNumber)
            Me.columnQuestionType = New Global.System.Data.DataColumn("QuestionType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestionType)
            Me.columnTestID = New Global.System.Data.DataColumn("TestID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTestID)
            ' The True argument makes QuestionID the primary key.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnQuestionID}, true))
            ' Default seed 0 and step 1, so new rows in an empty table get 0, 1, 2 and so on.
            Me.columnQuestionID.AutoIncrement = true
            Me.columnQuestionID.AllowDBNull = false
            Me.columnQuestionID.Unique = true
            ' A question row made by NewRow is read before these are set when a question changes
            ' type, so they start at 0 as in ChooseFromListQuestions.
            Me.columnPoints.DefaultValue = CType(0, Integer)
            Me.columnQuestionNumber.DefaultValue = CType(0, Integer)
        End Sub
        
        ''' <summary>
        ''' Makes every row of this table a MultipleChoiceRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MultipleChoiceRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports MultipleChoiceRow as this table's row type.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MultipleChoiceRow)
        End Function
        
        ''' <summary>
        ''' The typed event carries the same action as the base event, for example Add when a
        ''' question row joins the table.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent MultipleChoiceRowChanged(Me, New MultipleChoiceRowChangeEvent(CType(e.Row, MultipleChoiceRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' A throwing handler, base or typed, stops the change here.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent MultipleChoiceRowChanging(Me, New MultipleChoiceRowChangeEvent(CType(e.Row, MultipleChoiceRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Runs after the row is deleted or removed.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent MultipleChoiceRowDeleted(Me, New MultipleChoiceRowChangeEvent(CType(e.Row, MultipleChoiceRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' The last point at which the row's answers can still be read.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent MultipleChoiceRowDeleting(Me, New MultipleChoiceRowChangeEvent(CType(e.Row, MultipleChoiceRow), e.Action))
        End Sub
    End Class
    
    ''' <summary>
    ''' Typed row for the MultipleChoice table; its values are read through the base DataRow
    ''' indexer.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class MultipleChoiceRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Created through the table's NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    ''' <summary>
    ''' Event data for MultipleChoice row events: the typed row and its action.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class MultipleChoiceRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MultipleChoiceRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both values are stored once and never changed.
        ''' </summary>
        Public Sub New(ByVal row As MultipleChoiceRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As MultipleChoiceRow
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
    ''' Holds Lists question rows with points, question text, number, type and TestID, keyed by an
    ''' auto-increment QuestionID. There is no CorrectAnswer column.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ListsDataTable
        Inherits Global.System.Data.DataTable
        
        ''' <summary>
        ''' Raised from OnRowChanged after each change.
        ''' </summary>
        Public Event ListsRowChanged As ListsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanging before each change.
        ''' </summary>
        Public Event ListsRowChanging As ListsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised after a deletion, when current values can no longer be read.
        ''' </summary>
        Public Event ListsRowDeleted As ListsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised before a deletion, while the row can still be read.
        ''' </summary>
        Public Event ListsRowDeleting As ListsRowChangeEventHandler
        
        ''' <summary>
        ''' A Double column with a default of 0.
        ''' </summary>
        Private columnPoints As Global.System.Data.DataColumn
        
        Private columnQuestion As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The primary key, generated from 0 upward for new rows.
        ''' </summary>
        Private columnQuestionID As Global.System.Data.DataColumn
        
        Private columnQuestionNumber As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' An Integer column with no default, so new rows hold DBNull here.
        ''' </summary>
        Private columnQuestionType As Global.System.Data.DataColumn
        
        Private columnTestID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates an empty Lists table with its six columns, key and defaults.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Lists")
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Copies settings only. The column fields stay Nothing until InitVars runs, and
        ''' table.DataSet must not be Nothing.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Same copying rule as the UnitsDataTable constructor. No columns are built here.
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        
        ''' <summary>
        ''' Accessor for the key column; it returns Nothing until the field is set.
        ''' </summary>
        Friend ReadOnly Property QuestionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuestionID
            End Get
        End Property
        
        ''' <summary>
        ''' Accessor for the TestID column under the same rule.
        ''' </summary>
        Friend ReadOnly Property TestIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTestID
            End Get
        End Property
        
        ''' <summary>
        ''' Re-reads all six column fields by name. A column missing under its name leaves its field
        ''' Nothing.
        ''' </summary>
        Friend Sub InitVars
            Me.columnPoints = Me.Columns("Points")
            Me.columnQuestion = Me.Columns("Question")
            Me.columnQuestionID = Me.Columns("QuestionID")
            Me.columnQuestionNumber = Me.Columns("QuestionNumber")
            Me.columnQuestionType = Me.Columns("QuestionType")
            Me.columnTestID = Me.Columns("TestID")
        End Sub
        
        ''' <summary>
        ''' Column order: Points, Question, QuestionID, QuestionNumber, QuestionType, TestID.
        ''' </summary>
        Private Sub InitClass
            Me.columnPoints = New Global.System.Data.DataColumn("Points", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPoints)
            Me.columnQuestion = New Global.System.Data.DataColumn("Question", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestion)
            Me.columnQuestionID = New Global.System.Data.DataColumn("QuestionID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestionID)
            Me.columnQuestionNumber = New Global.System.Data.DataColumn("QuestionNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestionNumber)
            Me.columnQuestionType = New Global.System.Data.DataColumn("QuestionType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestionType)
            Me.columnTestID = New Global.System.Data.DataColumn("TestID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTestID)
            ' The True argument makes QuestionID the primary key.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnQuestionID}, true))
            ' Default seed 0 and step 1 for new keys.
            Me.columnQuestionID.AutoIncrement = true
            Me.columnQuestionID.AllowDBNull = false
            Me.columnQuestionID.Unique = true
            ' A question row made by NewRow is read before these are set when a question changes
            ' type, so they start at 0 as in ChooseFromListQuestions.
            Me.columnPoints.DefaultValue = CType(0, Integer)
            Me.columnQuestionNumber.DefaultValue = CType(0, Integer)
        End Sub
        
        ''' <summary>
        ''' Makes every row of this table a ListsRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ListsRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports ListsRow as this table's row type.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ListsRow)
        End Function
        
        ''' <summary>
        ''' Base RowChanged handlers run before the typed ListsRowChanged handlers.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ListsRowChanged(Me, New ListsRowChangeEvent(CType(e.Row, ListsRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' A throwing handler stops the change before it is applied.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ListsRowChanging(Me, New ListsRowChangeEvent(CType(e.Row, ListsRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Runs once the row is deleted or removed.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ListsRowDeleted(Me, New ListsRowChangeEvent(CType(e.Row, ListsRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Handlers still see the row with its fields readable.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ListsRowDeleting(Me, New ListsRowChangeEvent(CType(e.Row, ListsRow), e.Action))
        End Sub
    End Class
    
    ''' <summary>
    ''' Typed row for the Lists table; its values are read through the base DataRow indexer.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ListsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Created through the table's NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    ''' <summary>
    ''' Event data for Lists row events: the typed row and its action.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ListsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ListsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both values are fixed once the object is built.
        ''' </summary>
        Public Sub New(ByVal row As ListsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ListsRow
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
    ''' Holds Scriptures rows with a PaceNumber, Points and a Boolean SingleLetter, keyed by an
    ''' auto-increment ScriptureID.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ScripturesDataTable
        Inherits Global.System.Data.DataTable
        
        ''' <summary>
        ''' Raised from OnRowChanged after each change.
        ''' </summary>
        Public Event ScripturesRowChanged As ScripturesRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanging before each change.
        ''' </summary>
        Public Event ScripturesRowChanging As ScripturesRowChangeEventHandler
        
        ''' <summary>
        ''' Raised after a deletion, when current values can no longer be read.
        ''' </summary>
        Public Event ScripturesRowDeleted As ScripturesRowChangeEventHandler
        
        ''' <summary>
        ''' Raised before a deletion, while the row can still be read.
        ''' </summary>
        Public Event ScripturesRowDeleting As ScripturesRowChangeEventHandler
        
        ''' <summary>
        ''' An Integer column with no default.
        ''' </summary>
        Private columnPaceNumber As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Points here has no default, unlike the question tables, so a new row holds DBNull rather
        ''' than 0.
        ''' </summary>
        Private columnPoints As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The primary key, generated from 0 upward for new rows.
        ''' </summary>
        Private columnScriptureID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' A Boolean column with no default, so on a new row it is DBNull, neither True nor False.
        ''' </summary>
        Private columnSingleLetter As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates an empty Scriptures table with its four columns and key.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Scriptures")
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Copies settings only. The column fields stay Nothing until InitVars runs, and
        ''' table.DataSet must not be Nothing.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Same copying rule as the UnitsDataTable constructor. No columns are built here.
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        
        ''' <summary>
        ''' Accessor for the key column; it returns Nothing until the field is set.
        ''' </summary>
        Friend ReadOnly Property ScriptureIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScriptureID
            End Get
        End Property
        
        ''' <summary>
        ''' Re-reads all four column fields by name. A column missing under its name leaves its
        ''' field Nothing.
        ''' </summary>
        Friend Sub InitVars
            Me.columnPaceNumber = Me.Columns("PaceNumber")
            Me.columnPoints = Me.Columns("Points")
            Me.columnScriptureID = Me.Columns("ScriptureID")
            Me.columnSingleLetter = Me.Columns("SingleLetter")
        End Sub
        
        ''' <summary>
        ''' No defaults are set in this table, so every column but the key starts as DBNull on a new
        ''' row.
        ''' </summary>
        Private Sub InitClass
            Me.columnPaceNumber = New Global.System.Data.DataColumn("PaceNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPaceNumber)
            Me.columnPoints = New Global.System.Data.DataColumn("Points", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPoints)
            Me.columnScriptureID = New Global.System.Data.DataColumn("ScriptureID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnScriptureID)
            Me.columnSingleLetter = New Global.System.Data.DataColumn("SingleLetter", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSingleLetter)
            ' The True argument makes ScriptureID the primary key.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnScriptureID}, true))
            ' Default seed 0 and step 1, so new rows in an empty table get 0, 1, 2 and so on.
            Me.columnScriptureID.AutoIncrement = true
            Me.columnScriptureID.AllowDBNull = false
            Me.columnScriptureID.Unique = true
        End Sub
        
        ''' <summary>
        ''' Makes every row of this table a ScripturesRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ScripturesRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports ScripturesRow as this table's row type.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ScripturesRow)
        End Function
        
        ''' <summary>
        ''' The typed event carries the same action as the base event.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ScripturesRowChanged(Me, New ScripturesRowChangeEvent(CType(e.Row, ScripturesRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' A throwing handler stops the change before it is applied.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ScripturesRowChanging(Me, New ScripturesRowChangeEvent(CType(e.Row, ScripturesRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Runs after the row is deleted or removed.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ScripturesRowDeleted(Me, New ScripturesRowChangeEvent(CType(e.Row, ScripturesRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Handlers can still read the row here.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ScripturesRowDeleting(Me, New ScripturesRowChangeEvent(CType(e.Row, ScripturesRow), e.Action))
        End Sub
    End Class
    
    ''' <summary>
    ''' Typed row for the Scriptures table; its values are read through the base DataRow indexer.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ScripturesRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Created through the table's NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    ''' <summary>
    ''' Event data for Scriptures row events: the typed row and its action.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ScripturesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ScripturesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both values are stored once and exposed read-only.
        ''' </summary>
        Public Sub New(ByVal row As ScripturesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ScripturesRow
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
    ''' Holds ScriptureControls rows: Integer ControlLeft, ControlTop, ControlWidth, ControlHeight,
    ''' ControlTabIndex, ControlTextAlign and ControlType values, a ControlText, and a ScriptureID
    ''' matching the key column name of Scriptures, keyed by an auto-increment ControlID.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ScriptureControlsDataTable
        Inherits Global.System.Data.DataTable
        
        ''' <summary>
        ''' Raised from OnRowChanged after each change.
        ''' </summary>
        Public Event ScriptureControlsRowChanged As ScriptureControlsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowChanging before each change.
        ''' </summary>
        Public Event ScriptureControlsRowChanging As ScriptureControlsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised after a deletion, when current values can no longer be read.
        ''' </summary>
        Public Event ScriptureControlsRowDeleted As ScriptureControlsRowChangeEventHandler
        
        ''' <summary>
        ''' Raised before a deletion, while the row can still be read.
        ''' </summary>
        Public Event ScriptureControlsRowDeleting As ScriptureControlsRowChangeEventHandler
        
        Private columnControlHeight As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The primary key, generated from 0 upward for new rows.
        ''' </summary>
        Private columnControlID As Global.System.Data.DataColumn
        
        Private columnControlLeft As Global.System.Data.DataColumn
        
        Private columnControlTabIndex As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' The only text column in this table; the other nine are Integer.
        ''' </summary>
        Private columnControlText As Global.System.Data.DataColumn
        
        Private columnControlTextAlign As Global.System.Data.DataColumn
        
        Private columnControlTop As Global.System.Data.DataColumn
        
        Private columnControlType As Global.System.Data.DataColumn
        
        Private columnControlWidth As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Ties each row to a Scriptures row by ScriptureID. It has no default, so a new row starts
        ''' with DBNull.
        ''' </summary>
        Private columnScriptureID As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Creates an empty ScriptureControls table with its ten columns and key.
        ''' </summary>
        Friend Sub New()
            MyBase.New("ScriptureControls")
            Me.InitClass
        End Sub
        
        ''' <summary>
        ''' Copies settings only. The column fields stay Nothing until InitVars runs, and
        ''' table.DataSet must not be Nothing.
        ''' </summary>
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Same copying rule as the UnitsDataTable constructor. No columns are built here.
            MyBase.New(table.TableName)
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If table.Locale.ToString <> table.DataSet.Locale.ToString Then
                Me.Locale = table.Locale
            End If
            If table.Namespace <> table.DataSet.Namespace Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
            Me.DisplayExpression = table.DisplayExpression
        End Sub
        
        ''' <summary>
        ''' Accessor for the ScriptureID column; it returns Nothing until the field is set.
        ''' </summary>
        Friend ReadOnly Property ScriptureIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScriptureID
            End Get
        End Property
        
        ''' <summary>
        ''' Re-reads all ten column fields by name. A column missing under its name leaves its field
        ''' Nothing.
        ''' </summary>
        Friend Sub InitVars
            Me.columnControlHeight = Me.Columns("ControlHeight")
            Me.columnControlID = Me.Columns("ControlID")
            Me.columnControlLeft = Me.Columns("ControlLeft")
            Me.columnControlTabIndex = Me.Columns("ControlTabIndex")
            Me.columnControlText = Me.Columns("ControlText")
            Me.columnControlTextAlign = Me.Columns("ControlTextAlign")
            Me.columnControlTop = Me.Columns("ControlTop")
            Me.columnControlType = Me.Columns("ControlType")
            Me.columnControlWidth = Me.Columns("ControlWidth")
            Me.columnScriptureID = Me.Columns("ScriptureID")
        End Sub
        
        ''' <summary>
        ''' No defaults are set, so every column except ControlID is DBNull on a new row until given
        ''' a value.
        ''' </summary>
        Private Sub InitClass
            Me.columnControlHeight = New Global.System.Data.DataColumn("ControlHeight", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnControlHeight)
            Me.columnControlID = New Global.System.Data.DataColumn("ControlID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnControlID)
            Me.columnControlLeft = New Global.System.Data.DataColumn("ControlLeft", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnControlLeft)
            Me.columnControlTabIndex = New Global.System.Data.DataColumn("ControlTabIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnControlTabIndex)
            Me.columnControlText = New Global.System.Data.DataColumn("ControlText", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnControlText)
            Me.columnControlTextAlign = New Global.System.Data.DataColumn("ControlTextAlign", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnControlTextAlign)
            Me.columnControlTop = New Global.System.Data.DataColumn("ControlTop", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnControlTop)
            Me.columnControlType = New Global.System.Data.DataColumn("ControlType", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnControlType)
            Me.columnControlWidth = New Global.System.Data.DataColumn("ControlWidth", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnControlWidth)
            Me.columnScriptureID = New Global.System.Data.DataColumn("ScriptureID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnScriptureID)
            ' The True argument makes ControlID the primary key, so several rows may share one
            ' ScriptureID.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnControlID}, true))
            ' Default seed 0 and step 1 for new keys.
            Me.columnControlID.AutoIncrement = true
            Me.columnControlID.AllowDBNull = false
            Me.columnControlID.Unique = true
        End Sub
        
        ''' <summary>
        ''' Makes every row of this table a ScriptureControlsRow.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ScriptureControlsRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports ScriptureControlsRow as this table's row type.
        ''' </summary>
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ScriptureControlsRow)
        End Function
        
        ''' <summary>
        ''' Base handlers run first, then the typed ScriptureControlsRowChanged handlers.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent ScriptureControlsRowChanged(Me, New ScriptureControlsRowChangeEvent(CType(e.Row, ScriptureControlsRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' A throwing handler stops the change before it is applied.
        ''' </summary>
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent ScriptureControlsRowChanging(Me, New ScriptureControlsRowChangeEvent(CType(e.Row, ScriptureControlsRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Runs after the row is deleted or removed.
        ''' </summary>
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent ScriptureControlsRowDeleted(Me, New ScriptureControlsRowChangeEvent(CType(e.Row, ScriptureControlsRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Handlers can still read the row's fields here.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent ScriptureControlsRowDeleting(Me, New ScriptureControlsRowChangeEvent(CType(e.Row, ScriptureControlsRow), e.Action))
        End Sub
    End Class
    
    ''' <summary>
    ''' Typed row for the ScriptureControls table; its values are read through the base DataRow
    ''' indexer.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ScriptureControlsRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Created through the table's NewRowFromBuilder.
        ''' </summary>
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    ''' <summary>
    ''' Event data for ScriptureControls row events: the typed row and its action.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Public Class ScriptureControlsRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ScriptureControlsRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        ''' <summary>
        ''' Both values are fixed once the object is built.
        ''' </summary>
        Public Sub New(ByVal row As ScriptureControlsRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As ScriptureControlsRow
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
    
    ''' <summary>
    ''' Handler type for the four ChooseFromListIncorrect row events. The sender passed in is the
    ''' ChooseFromListIncorrectDataTable that raised the event.
    ''' </summary>
    Public Delegate Sub ChooseFromListIncorrectRowChangeEventHandler(ByVal sender As Object, ByVal e As ChooseFromListIncorrectRowChangeEvent)
    
    ''' <summary>
    ''' Handler type for the four ChooseFromListQuestions row events, with the raising table as
    ''' sender.
    ''' </summary>
    Public Delegate Sub ChooseFromListQuestionsRowChangeEventHandler(ByVal sender As Object, ByVal e As ChooseFromListQuestionsRowChangeEvent)
    
    ''' <summary>
    ''' Handler type for the four ChooseFromList row events, with the raising table as sender.
    ''' </summary>
    Public Delegate Sub ChooseFromListRowChangeEventHandler(ByVal sender As Object, ByVal e As ChooseFromListRowChangeEvent)
    
    ''' <summary>
    ''' Handler type for the four FillInTheBlank row events, with the raising table as sender.
    ''' </summary>
    Public Delegate Sub FillInTheBlankRowChangeEventHandler(ByVal sender As Object, ByVal e As FillInTheBlankRowChangeEvent)
    
    ''' <summary>
    ''' Takes a ListItemsRowChangeEvent as its event data.
    ''' </summary>
    Public Delegate Sub ListItemsRowChangeEventHandler(ByVal sender As Object, ByVal e As ListItemsRowChangeEvent)
    
    ''' <summary>
    ''' Handler type for the four Lists row events, with the raising table as sender.
    ''' </summary>
    Public Delegate Sub ListsRowChangeEventHandler(ByVal sender As Object, ByVal e As ListsRowChangeEvent)
    
    ''' <summary>
    ''' Handler type for the four MultipleChoice row events, with the raising table as sender.
    ''' </summary>
    Public Delegate Sub MultipleChoiceRowChangeEventHandler(ByVal sender As Object, ByVal e As MultipleChoiceRowChangeEvent)
    
    ''' <summary>
    ''' Handler type for the four ScriptureControls row events, with the raising table as sender.
    ''' </summary>
    Public Delegate Sub ScriptureControlsRowChangeEventHandler(ByVal sender As Object, ByVal e As ScriptureControlsRowChangeEvent)
    
    ''' <summary>
    ''' Handler type for the four Scriptures row events, with the raising table as sender.
    ''' </summary>
    Public Delegate Sub ScripturesRowChangeEventHandler(ByVal sender As Object, ByVal e As ScripturesRowChangeEvent)
    
    ''' <summary>
    ''' Takes a SubcategoriesRowChangeEvent as its event data.
    ''' </summary>
    Public Delegate Sub SubcategoriesRowChangeEventHandler(ByVal sender As Object, ByVal e As SubcategoriesRowChangeEvent)
    
    ''' <summary>
    ''' Takes a TestsRowChangeEvent as its event data.
    ''' </summary>
    Public Delegate Sub TestsRowChangeEventHandler(ByVal sender As Object, ByVal e As TestsRowChangeEvent)
    
    ''' <summary>
    ''' Takes a UnitsRowChangeEvent as its event data.
    ''' </summary>
    Public Delegate Sub UnitsRowChangeEventHandler(ByVal sender As Object, ByVal e As UnitsRowChangeEvent)
    
End Class
