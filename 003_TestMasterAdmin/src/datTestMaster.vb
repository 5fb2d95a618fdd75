Option Explicit On
Option Strict On

Partial Public Class datTestMaster
    Inherits System.Data.DataSet

    Partial Public Class TestsDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' Each typed event is raised from the matching OnRow override below, right after the base
        ''' DataTable event fires. The row is already cast to TestsRow, so handlers must match
        ''' TestsRowChangeEventHandler and read the row from the TestsRowChangeEvent they receive.
        ''' </summary>
        Public Event TestsRowChanged As TestsRowChangeEventHandler
        Public Event TestsRowChanging As TestsRowChangeEventHandler
        Public Event TestsRowDeleted As TestsRowChangeEventHandler
        Public Event TestsRowDeleting As TestsRowChangeEventHandler
        ''' <summary>
        ''' The column fields are set in two places. InitClass sets them when the parameterless
        ''' constructor builds the table, and InitVars sets them after Clone. Every typed accessor
        ''' on TestsRow reaches its column only through these fields, so a field left Nothing breaks
        ''' that column's accessors.
        ''' </summary>
        Private columnScripture As System.Data.DataColumn

        Private columnTestID As System.Data.DataColumn

        Private columnTestName As System.Data.DataColumn

        Private columnTestPosition As System.Data.DataColumn

        Private columnUnitID As System.Data.DataColumn

        ''' <summary>
        ''' Builds an empty Tests table with its full schema in place: five columns, the TestID
        ''' primary key and TestID auto-increment.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Tests")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As System.Data.DataTable)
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
        ''' These Friend accessors let TestsRow pass DataColumn objects to the row indexer, so no
        ''' column-name lookup is done on each read or write.
        ''' </summary>
        Friend ReadOnly Property ScriptureColumn() As System.Data.DataColumn
            Get
                Return Me.columnScripture
            End Get
        End Property

        Friend ReadOnly Property TestIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnTestID
            End Get
        End Property

        Friend ReadOnly Property TestNameColumn() As System.Data.DataColumn
            Get
                Return Me.columnTestName
            End Get
        End Property

        Friend ReadOnly Property TestPositionColumn() As System.Data.DataColumn
            Get
                Return Me.columnTestPosition
            End Get
        End Property

        Friend ReadOnly Property UnitIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnUnitID
            End Get
        End Property

        ''' <summary>
        ''' Throws IndexOutOfRangeException for an index outside 0 to Rows.Count - 1. The index
        ''' follows the order of the Rows collection, not TestID.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As TestsRow
            Get
                Return CType(Me.Rows(index), TestsRow)
            End Get
        End Property


        ''' <summary>
        ''' The row must come from NewTestsRow or NewRow on this table and must not be added yet. A
        ''' row from another table, or one already in Rows, throws ArgumentException. A TestID that
        ''' another row already holds throws ConstraintException.
        ''' </summary>
        Public Overloads Sub AddTestsRow(ByVal row As TestsRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Example: take a unit row whose UnitID is 4. Calling AddTestsRow(1, "Quiz", 2, unit)
        ''' builds the array {1, Nothing, "Quiz", 2, 4}. If this is the table's first row,
        ''' auto-increment gives it TestID 0. Rows.Add attaches the row and fires the changing and
        ''' changed events with the Add action, and then the attached row is returned.
        ''' </summary>
        Public Overloads Function AddTestsRow( _
         ByVal Scripture As Integer, _
         ByVal TestName As String, _
         ByVal TestPosition As Integer, _
         ByVal parentUnitsRowByUnitsTests As UnitsRow) As TestsRow
            ' NewRow goes through NewRowFromBuilder, so this cast holds. The row stays detached
            ' until Rows.Add below.
            Dim rowTestsRow As TestsRow = CType(Me.NewRow, TestsRow)
            ' Values follow the column order set in InitClass: Scripture, TestID, TestName,
            ' TestPosition, UnitID. Nothing in the TestID slot lets auto-increment supply the id.
            ' The unit id is read by position from index 1 of the parent row, which in
            ' UnitsDataTable is UnitID. Reordering the columns of either table stores the wrong
            ' value without any error. A Nothing parent throws before the row is added.
            rowTestsRow.ItemArray = New Object() {Scripture, Nothing, TestName, TestPosition, parentUnitsRowByUnitsTests(1)}
            ' If Rows.Add throws, for example on a constraint, the row stays detached and the
            ' function returns nothing.
            Me.Rows.Add(rowTestsRow)
            Return rowTestsRow
        End Function

        Public Function FindByTestID(ByVal TestID As Integer) As TestsRow
            ' Depends on the primary key set in InitClass. Returns Nothing when no row has this
            ' TestID.
            Return CType(Me.Rows.Find(New Object() {TestID}), TestsRow)
        End Function

        ''' <summary>
        ''' Lets For Each run over the table directly. Each item comes out as Object holding a
        ''' TestsRow. Adding or removing rows during the loop makes the enumerator throw
        ''' InvalidOperationException.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            ' MyBase.Clone builds the copy through CreateInstance and copies the schema, but not
            ' the private column fields. InitVars rebinds them by name. Without it, every typed
            ' accessor on the copy would be reading a Nothing column.
            Dim cln As TestsDataTable = CType(MyBase.Clone, TestsDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone calls this to make the empty copy, so the copy is a TestsDataTable and
        ''' the CType in Clone succeeds. Because it uses the parameterless constructor, InitClass
        ''' also runs on the new instance.
        ''' </summary>
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New TestsDataTable
        End Function

        Friend Sub InitVars()
            ' Columns are looked up by name. A missing or renamed column leaves its field Nothing
            ' without an error here, and the failure only shows later in the row accessors.
            Me.columnScripture = Me.Columns("Scripture")
            Me.columnTestID = Me.Columns("TestID")
            Me.columnTestName = Me.Columns("TestName")
            Me.columnTestPosition = Me.Columns("TestPosition")
            Me.columnUnitID = Me.Columns("UnitID")
        End Sub

        Private Sub InitClass()
            ' Columns are added in this order, and the ItemArray in AddTestsRow depends on it.
            Me.columnScripture = New System.Data.DataColumn("Scripture", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnScripture)
            Me.columnTestID = New System.Data.DataColumn("TestID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTestID)
            Me.columnTestName = New System.Data.DataColumn("TestName", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTestName)
            Me.columnTestPosition = New System.Data.DataColumn("TestPosition", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTestPosition)
            ' UnitID is the last column, at index 4. AddTestsRow fills it with the value read from
            ' the parent unit row.
            Me.columnUnitID = New System.Data.DataColumn("UnitID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUnitID)
            ' The True argument makes TestID the primary key, which Rows.Find in FindByTestID
            ' requires.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnTestID}, True))
            ' With the default seed and step, the first three new rows get TestIDs 0, 1 and 2.
            Me.columnTestID.AutoIncrement = True
            ' These two lines repeat what the primary key already requires: every row must have a
            ' TestID, and no two rows may share one. Breaking either rule throws when the row is
            ' added or changed.
            Me.columnTestID.AllowDBNull = False
            Me.columnTestID.Unique = True
        End Sub

        ''' <summary>
        ''' Returns a detached row that already holds its auto-increment TestID. Fill the other
        ''' columns, then pass the row to AddTestsRow(row). Any column left unset stays DBNull.
        ''' </summary>
        Public Function NewTestsRow() As TestsRow
            Return CType(Me.NewRow, TestsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder( _
         ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            ' Every row of this table is created here, so the TestsRow casts in Item and in the
            ' change events hold.
            Return New TestsRow(builder)
        End Function

        ''' <summary>
        ''' This lets DataTable build arrays of TestsRow. Without it, casts such as the TestsRow()
        ''' in UnitsRow.GetTestsRows would fail on a plain DataRow array.
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(TestsRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            ' The base call runs first, so plain RowChanged handlers see the change before
            ' TestsRowChanged handlers do.
            MyBase.OnRowChanged(e)
            RaiseEvent TestsRowChanged(Me, New TestsRowChangeEvent(CType(e.Row, TestsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            ' Plain RowChanging handlers run before the typed event. An exception from either
            ' handler propagates to the code that made the change.
            MyBase.OnRowChanging(e)
            RaiseEvent TestsRowChanging(Me, New TestsRowChangeEvent(CType(e.Row, TestsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            ' By this point the row is in the Deleted state, so reading its current values through
            ' the TestsRow properties throws.
            MyBase.OnRowDeleted(e)
            RaiseEvent TestsRowDeleted(Me, New TestsRowChangeEvent(CType(e.Row, TestsRow), e.Action))
        End Sub

        ''' <summary>
        ''' This fires before the row is marked Deleted, so TestsRowDeleting handlers can still read
        ''' its values. An exception thrown here propagates out of the Delete call.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TestsRowDeleting(Me, New TestsRowChangeEvent(CType(e.Row, TestsRow), e.Action))
        End Sub

        Public Sub RemoveTestsRow(ByVal row As TestsRow)
            ' Rows.Remove drops the row at once instead of marking it Deleted, so no pending
            ' deletion is left for change tracking.
            Me.Rows.Remove(row)
        End Sub

    End Class

    ''' <summary>
    ''' The debugger steps over this class's code instead of into it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class TestsRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Set once in the constructor and never reassigned, because a DataRow stays with the table
        ''' that built it.
        ''' </summary>
        Private tableTests As TestsDataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Caches the owning table once. The property accessors reach their column fields
            ' through it.
            Me.tableTests = CType(Me.Table, TestsDataTable)
        End Sub

        Public Property Scripture() As Integer
            Get
                Try
                    ' A DBNull value fails the cast, and the InvalidCastException is wrapped so
                    ' callers get a StrongTypingException. Call IsScriptureNull first when the
                    ' value may be empty.
                    Return CType(Me(Me.tableTests.ScriptureColumn), Integer)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                ' Writing through the indexer on an attached row fires the changing and changed
                ' events with the Change action. Inside BeginEdit the events wait until EndEdit.
                Me(Me.tableTests.ScriptureColumn) = Value
            End Set
        End Property

        Public Property TestID() As Integer
            Get
                ' There is no DBNull guard because the column disallows nulls and auto-increment
                ' fills it when the row is created.
                Return CType(Me(Me.tableTests.TestIDColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' On an attached row the new value is checked against the primary key. A TestID
                ' that another row holds throws ConstraintException, and the old value is kept.
                Me(Me.tableTests.TestIDColumn) = Value
            End Set
        End Property

        Public Property TestName() As String
            Get
                Try
                    ' Reading a null TestName throws rather than returning Nothing. Check
                    ' IsTestNameNull first.
                    Return CType(Me(Me.tableTests.TestNameColumn), String)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                ' The setter takes any String. Use SetTestNameNull to empty the column explicitly.
                Me(Me.tableTests.TestNameColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same DBNull wrapping as Scripture. A row added through AddTestsRow has a value
        ''' here, because that parameter is a plain Integer. A row from NewTestsRow that was added
        ''' without setting it reads as DBNull and throws.
        ''' </summary>
        Public Property TestPosition() As Integer
            Get
                Try
                    Return CType(Me(Me.tableTests.TestPositionColumn), Integer)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableTests.TestPositionColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Holds the unit id that AddTestsRow copied from the parent unit row. Read it through
        ''' IsUnitIDNull first when the row may not have been built that way.
        ''' </summary>
        Public Property UnitID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableTests.UnitIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableTests.UnitIDColumn) = Value
            End Set
        End Property

        Public Property UnitsRow() As UnitsRow
            Get
                ' The relation is looked up by name on every call. Returns Nothing when UnitID is
                ' null or matches no unit row.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("UnitsTests")), UnitsRow)
            End Get
            Set(ByVal Value As UnitsRow)
                ' SetParentRow copies the parent's key into this row's link column, and passing
                ' Nothing empties that column. The parent must belong to the same data set, or the
                ' call throws.
                Me.SetParentRow(Value, Me.Table.ParentRelations("UnitsTests"))
            End Set
        End Property

        ''' <summary>
        ''' IsScriptureNull, IsTestNameNull, IsTestPositionNull and IsUnitIDNull are the only reads
        ''' of these columns that never throw on an empty value. Pair each one with its typed
        ''' getter.
        ''' </summary>
        Public Function IsScriptureNull() As Boolean
            Return Me.IsNull(Me.tableTests.ScriptureColumn)
        End Function

        Public Sub SetScriptureNull()
            ' DBNull is the only way to empty this column, because the typed setter takes a plain
            ' Integer.
            Me(Me.tableTests.ScriptureColumn) = System.Convert.DBNull
        End Sub

        Public Function IsTestNameNull() As Boolean
            Return Me.IsNull(Me.tableTests.TestNameColumn)
        End Function

        Public Sub SetTestNameNull()
            Me(Me.tableTests.TestNameColumn) = System.Convert.DBNull
        End Sub

        ''' <summary>
        ''' TestPosition can be emptied here even though AddTestsRow always fills it. After that,
        ''' the typed getter throws until a new value is set.
        ''' </summary>
        Public Function IsTestPositionNull() As Boolean
            Return Me.IsNull(Me.tableTests.TestPositionColumn)
        End Function

        Public Sub SetTestPositionNull()
            Me(Me.tableTests.TestPositionColumn) = System.Convert.DBNull
        End Sub

        Public Function IsUnitIDNull() As Boolean
            Return Me.IsNull(Me.tableTests.UnitIDColumn)
        End Function

        ''' <summary>
        ''' After this, UnitsRow has no key to match, so the getter returns Nothing and this test no
        ''' longer counts among its old unit's GetTestsRows.
        ''' </summary>
        Public Sub SetUnitIDNull()
            Me(Me.tableTests.UnitIDColumn) = System.Convert.DBNull
        End Sub

        Public Function GetListsRows() As ListsRow()
            ' Returns an empty array, not Nothing, when the test has no list rows.
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("TestsLists")), ListsRow())
        End Function

        ''' <summary>
        ''' Same lookup as GetListsRows over a different relation name. The array cast holds only
        ''' when that child table reports MultipleChoiceRow as its row type.
        ''' </summary>
        Public Function GetMultipleChoiceRows() As MultipleChoiceRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("TestsMultipleChoice")), MultipleChoiceRow())
        End Function

        ''' <summary>
        ''' Looks the relation up by name on every call, then casts the child rows to a
        ''' FillInTheBlankRow array. The result is empty when no rows match.
        ''' </summary>
        Public Function GetFillInTheBlankRows() As FillInTheBlankRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("TestsFillInTheBlank")), FillInTheBlankRow())
        End Function

        ''' <summary>
        ''' Follows the same pattern as the other child lookups, for the TestsChooseFromList
        ''' relation.
        ''' </summary>
        Public Function GetChooseFromListRows() As ChooseFromListRow()
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("TestsChooseFromList")), ChooseFromListRow())
        End Function
    End Class

    ''' <summary>
    ''' Carries one typed row event: both fields are set once in the constructor and are only
    ''' exposed through read-only properties, so handlers cannot swap the row or the action.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class TestsRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As TestsRow

        Private eventAction As System.Data.DataRowAction

        ''' <summary>
        ''' Handlers receive the same row object the table raised the event for, together with the
        ''' action that caused it.
        ''' </summary>
        Public Sub New(ByVal row As TestsRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        ''' <summary>
        ''' This is the row object itself. Changes a handler makes through it go straight into the
        ''' table.
        ''' </summary>
        Public ReadOnly Property Row() As TestsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        ''' <summary>
        ''' Tells handlers which change happened: Add comes from Rows.Add, Change from a property
        ''' setter, Delete from Delete, and Commit from AcceptChanges.
        ''' </summary>
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A typed table for units, built the same way as TestsDataTable. It has the columns
    ''' SubcategoryID, UnitID and UnitName, and UnitID is the auto-increment primary key. Each
    ''' unit's UnitID is the value AddTestsRow copies into its tests, and its SubcategoryID is
    ''' copied from a subcategory row.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class UnitsDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        ''' <summary>
        ''' These are raised from the OnRow overrides after the base events, with the row already
        ''' cast to UnitsRow.
        ''' </summary>
        Public Event UnitsRowDeleted As UnitsRowChangeEventHandler
        Public Event UnitsRowDeleting As UnitsRowChangeEventHandler
        Public Event UnitsRowChanging As UnitsRowChangeEventHandler
        Public Event UnitsRowChanged As UnitsRowChangeEventHandler
        ''' <summary>
        ''' InitClass sets these fields on construction and InitVars sets them after Clone. UnitsRow
        ''' reads its columns only through them.
        ''' </summary>
        Private columnSubcategoryID As System.Data.DataColumn

        Private columnUnitID As System.Data.DataColumn

        Private columnUnitName As System.Data.DataColumn

        ''' <summary>
        ''' Builds an empty Units table with its three columns, primary key and auto-increment
        ''' already set up.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Units")
            Me.InitClass()
        End Sub

        ''' <summary>
        ''' No columns are built here. The column fields stay Nothing until InitVars runs after the
        ''' columns exist.
        ''' </summary>
        Friend Sub New(ByVal table As System.Data.DataTable)
            MyBase.New(table.TableName)
            ' Settings are copied only where the source table differs from its data set, so
            ' otherwise the new table keeps following the data set. The source table must belong
            ' to a data set, or these reads throw.
            If table.CaseSensitive <> table.DataSet.CaseSensitive Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their names.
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
        ''' Hidden from property grids and designers.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Includes rows marked Deleted that have not yet been accepted.
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Gives UnitsRow the column objects, so the row indexer is reached without a name lookup.
        ''' </summary>
        Friend ReadOnly Property SubcategoryIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnSubcategoryID
            End Get
        End Property

        Friend ReadOnly Property UnitIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnUnitID
            End Get
        End Property

        Friend ReadOnly Property UnitNameColumn() As System.Data.DataColumn
            Get
                Return Me.columnUnitName
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UnitsRow
            Get
                ' Throws IndexOutOfRangeException for an index outside 0 to Count - 1.
                Return CType(Me.Rows(index), UnitsRow)
            End Get
        End Property


        ''' <summary>
        ''' Follows the same rules as AddTestsRow(row): only a detached row made by this table's
        ''' NewRow is accepted, and a duplicate UnitID throws ConstraintException.
        ''' </summary>
        Public Overloads Sub AddUnitsRow(ByVal row As UnitsRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Example: a subcategory row with SubcategoryID 3 and the name "Intro" produce the array
        ''' {3, Nothing, "Intro"}. As the table's first row, the unit gets UnitID 0. A Nothing
        ''' parent throws NullReferenceException while the array is built, before anything is added.
        ''' </summary>
        Public Overloads Function AddUnitsRow( _
         ByVal parentSubcategoriesRowBySubcategoriesUnits As SubcategoriesRow, _
         ByVal UnitName As String) As UnitsRow
            Dim rowUnitsRow As UnitsRow = CType(Me.NewRow, UnitsRow)
            ' Values follow the order SubcategoryID, UnitID, UnitName. The subcategory id is
            ' copied by position from column index 1 of the parent row, not by name. Nothing in
            ' the UnitID slot lets auto-increment supply the id.
            rowUnitsRow.ItemArray = New Object() {parentSubcategoriesRowBySubcategoriesUnits(1), Nothing, UnitName}
            ' A constraint failure here leaves the row detached and returns nothing.
            Me.Rows.Add(rowUnitsRow)
            Return rowUnitsRow
        End Function

        Public Function FindByUnitID(ByVal UnitID As Integer) As UnitsRow
            ' Returns Nothing when no row has this UnitID.
            Return CType(Me.Rows.Find(New Object() {UnitID}), UnitsRow)
        End Function

        ''' <summary>
        ''' For Each over the table yields UnitsRow objects typed as Object. Changing Rows during
        ''' the loop makes the enumerator throw InvalidOperationException.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As UnitsDataTable = CType(MyBase.Clone, UnitsDataTable)
            ' Rebinds the column fields on the copy, as in TestsDataTable.Clone.
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone calls this, so its copy is a UnitsDataTable and the cast in Clone holds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New UnitsDataTable
        End Function

        ''' <summary>
        ''' Clone calls this. The names here must match the ones InitClass gives, or the field stays
        ''' Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnSubcategoryID = Me.Columns("SubcategoryID")
            Me.columnUnitID = Me.Columns("UnitID")
            Me.columnUnitName = Me.Columns("UnitName")
        End Sub

        ''' <summary>
        ''' Two places rely on the column order SubcategoryID, UnitID, UnitName. The ItemArray in
        ''' AddUnitsRow depends on it, and so does AddTestsRow, which reads UnitID as index 1 of a
        ''' unit row.
        ''' </summary>
        Private Sub InitClass()
            Me.columnSubcategoryID = New System.Data.DataColumn("SubcategoryID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSubcategoryID)
            Me.columnUnitID = New System.Data.DataColumn("UnitID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUnitID)
            Me.columnUnitName = New System.Data.DataColumn("UnitName", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUnitName)
            ' The True argument makes UnitID the primary key that FindByUnitID relies on.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnUnitID}, True))
            ' With the default seed and step, the first three units get UnitIDs 0, 1 and 2. A test
            ' added under the first unit therefore stores UnitID 0.
            Me.columnUnitID.AutoIncrement = True
            Me.columnUnitID.AllowDBNull = False
            Me.columnUnitID.Unique = True
        End Sub

        ''' <summary>
        ''' Returns a detached row that already holds its UnitID. Fill SubcategoryID and UnitName,
        ''' then pass the row to AddUnitsRow(row).
        ''' </summary>
        Public Function NewUnitsRow() As UnitsRow
            Return CType(Me.NewRow, UnitsRow)
        End Function

        ''' <summary>
        ''' Creates every row of this table as a UnitsRow, which the casts in Item, NewUnitsRow and
        ''' the typed events rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder( _
         ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New UnitsRow(builder)
        End Function

        ''' <summary>
        ''' Makes arrays of this table's rows, such as those GetChildRows returns, typed as
        ''' UnitsRow().
        ''' </summary>
        Protected Overrides Function GetRowType() As System.Type
            Return GetType(UnitsRow)
        End Function

        ''' <summary>
        ''' Same order as the Tests overrides: the plain event fires first, then the typed one, with
        ''' the same row and action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent UnitsRowChanged(Me, New UnitsRowChangeEvent(CType(e.Row, UnitsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent UnitsRowChanging(Me, New UnitsRowChangeEvent(CType(e.Row, UnitsRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent UnitsRowDeleted(Me, New UnitsRowChangeEvent(CType(e.Row, UnitsRow), e.Action))
        End Sub

        ''' <summary>
        ''' UnitsRowDeleting fires while the row still holds its values. UnitsRowDeleted fires after
        ''' the row is marked Deleted.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent UnitsRowDeleting(Me, New UnitsRowChangeEvent(CType(e.Row, UnitsRow), e.Action))
        End Sub

        ''' <summary>
        ''' Removes the row from the table at once, like RemoveTestsRow, so no Deleted row is left
        ''' behind.
        ''' </summary>
        Public Sub RemoveUnitsRow(ByVal row As UnitsRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    ''' <summary>
    ''' A typed row for a unit, with the same getter pattern as TestsRow. An empty column throws
    ''' StrongTypingException on read, except UnitID, which the table fills on creation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class UnitsRow
        Inherits System.Data.DataRow

        ''' <summary>
        ''' Cached once in the constructor. Every accessor reaches its column field through this
        ''' table.
        ''' </summary>
        Private tableUnits As UnitsDataTable

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableUnits = CType(Me.Table, UnitsDataTable)
        End Sub

        ''' <summary>
        ''' Holds the id that AddUnitsRow copied from index 1 of the parent subcategory row.
        ''' </summary>
        Public Property SubcategoryID() As Integer
            Get
                Try
                    Return CType(Me(Me.tableUnits.SubcategoryIDColumn), Integer)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableUnits.SubcategoryIDColumn) = Value
            End Set
        End Property

        Public Property UnitID() As Integer
            Get
                ' There is no DBNull guard because the column disallows nulls and is auto-filled.
                Return CType(Me(Me.tableUnits.UnitIDColumn), Integer)
            End Get
            Set(ByVal Value As Integer)
                ' On an attached row the new value is checked against the primary key. A UnitID
                ' that another unit already holds throws ConstraintException.
                Me(Me.tableUnits.UnitIDColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Reading an empty name throws StrongTypingException instead of returning Nothing, so
        ''' check IsUnitNameNull first.
        ''' </summary>
        Public Property UnitName() As String
            Get
                Try
                    Return CType(Me(Me.tableUnits.UnitNameColumn), String)
                Catch e As InvalidCastException
                    Throw New System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As String)
                Me(Me.tableUnits.UnitNameColumn) = Value
            End Set
        End Property

        Public Property SubcategoriesRow() As SubcategoriesRow
            Get
                ' Returns Nothing when SubcategoryID is null or matches no subcategory row.
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("SubcategoriesUnits")), SubcategoriesRow)
            End Get
            Set(ByVal Value As SubcategoriesRow)
                ' Copies the subcategory's key into this row's link column. Passing Nothing
                ' empties that column.
                Me.SetParentRow(Value, Me.Table.ParentRelations("SubcategoriesUnits"))
            End Set
        End Property

        Public Function IsSubcategoryIDNull() As Boolean
            Return Me.IsNull(Me.tableUnits.SubcategoryIDColumn)
        End Function

        ''' <summary>
        ''' Setting DBNull is the only way to empty SubcategoryID, because the typed setter takes a
        ''' plain Integer.
        ''' </summary>
        Public Sub SetSubcategoryIDNull()
            Me(Me.tableUnits.SubcategoryIDColumn) = System.Convert.DBNull
        End Sub

        Public Function IsUnitNameNull() As Boolean
            Return Me.IsNull(Me.tableUnits.UnitNameColumn)
        End Function

        Public Sub SetUnitNameNull()
            Me(Me.tableUnits.UnitNameColumn) = System.Convert.DBNull
        End Sub

        Public Function GetTestsRows() As TestsRow()
            ' Returns an empty array, not Nothing, when the unit has no tests.
            Return CType(Me.GetChildRows(Me.Table.ChildRelations("UnitsTests")), TestsRow())
        End Function
    End Class

    ''' <summary>
    ''' Carries the same read-only row and action pair as TestsRowChangeEvent, for units.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class UnitsRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As UnitsRow

        Private eventAction As System.Data.DataRowAction

        Public Sub New(ByVal row As UnitsRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As UnitsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A typed table for categories, with the columns CategoryID and CategoryName. CategoryID is
    ''' the auto-increment primary key. Rows are added through the base NewRow and Rows.Add, and the
    ''' typed events wrap the base ones the same way as in the other tables.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class CategoriesDataTable
        Inherits System.Data.DataTable

        Public Event CategoriesRowChanged As CategoriesRowChangeEventHandler
        Public Event CategoriesRowChanging As CategoriesRowChangeEventHandler
        Public Event CategoriesRowDeleted As CategoriesRowChangeEventHandler
        Public Event CategoriesRowDeleting As CategoriesRowChangeEventHandler
        ''' <summary>
        ''' InitClass sets these fields, and InitVars rebinds them by name.
        ''' </summary>
        Private columnCategoryID As System.Data.DataColumn

        Private columnCategoryName As System.Data.DataColumn

        ''' <summary>
        ''' Builds an empty Categories table with both columns and the key set up.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Categories")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As System.Data.DataTable)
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

        Friend ReadOnly Property CategoryIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnCategoryID
            End Get
        End Property

        ''' <summary>
        ''' Rebinds both fields by column name. A name with no matching column leaves its field
        ''' Nothing, and CategoryIDColumn then returns Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnCategoryID = Me.Columns("CategoryID")
            Me.columnCategoryName = Me.Columns("CategoryName")
        End Sub

        ''' <summary>
        ''' CategoryID, at index 0, is the primary key. With the default seed and step, the first
        ''' three categories get ids 0, 1 and 2.
        ''' </summary>
        Private Sub InitClass()
            Me.columnCategoryID = New System.Data.DataColumn("CategoryID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCategoryID)
            Me.columnCategoryName = New System.Data.DataColumn("CategoryName", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCategoryName)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnCategoryID}, True))
            Me.columnCategoryID.AutoIncrement = True
            Me.columnCategoryID.AllowDBNull = False
            Me.columnCategoryID.Unique = True
        End Sub

        ''' <summary>
        ''' Creates every row of this table as a CategoriesRow, so the casts in the typed events
        ''' hold.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New CategoriesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(CategoriesRow)
        End Function

        ''' <summary>
        ''' The base event fires first, then CategoriesRowChanged with the same row and action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CategoriesRowChanged(Me, New CategoriesRowChangeEvent(CType(e.Row, CategoriesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CategoriesRowChanging(Me, New CategoriesRowChangeEvent(CType(e.Row, CategoriesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CategoriesRowDeleted(Me, New CategoriesRowChangeEvent(CType(e.Row, CategoriesRow), e.Action))
        End Sub

        ''' <summary>
        ''' This fires before the row is marked Deleted, so its values can still be read here.
        ''' </summary>
        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CategoriesRowDeleting(Me, New CategoriesRowChangeEvent(CType(e.Row, CategoriesRow), e.Action))
        End Sub
    End Class

    ''' <summary>
    ''' Has no typed accessors. Values are read through the DataRow indexer, for example
    ''' row("CategoryName"), and an empty value comes back as DBNull.Value instead of throwing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class CategoriesRow
        Inherits System.Data.DataRow

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    ''' <summary>
    ''' Carries a category row and the action that changed it, both fixed at construction.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class CategoriesRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As CategoriesRow

        Private eventAction As System.Data.DataRowAction

        Public Sub New(ByVal row As CategoriesRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As CategoriesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A typed table for subcategories, with the columns CategoryID, SubcategoryID and
    ''' SubcategoryName. SubcategoryID is the auto-increment primary key. It sits at index 1, which
    ''' is the slot AddUnitsRow reads from a parent subcategory row.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class SubcategoriesDataTable
        Inherits System.Data.DataTable

        Public Event SubcategoriesRowChanged As SubcategoriesRowChangeEventHandler
        Public Event SubcategoriesRowChanging As SubcategoriesRowChangeEventHandler
        Public Event SubcategoriesRowDeleted As SubcategoriesRowChangeEventHandler
        Public Event SubcategoriesRowDeleting As SubcategoriesRowChangeEventHandler
        ''' <summary>
        ''' InitClass sets these fields on construction, and InitVars rebinds them by name.
        ''' </summary>
        Private columnCategoryID As System.Data.DataColumn

        Private columnSubcategoryID As System.Data.DataColumn

        Private columnSubcategoryName As System.Data.DataColumn

        ''' <summary>
        ''' Builds an empty Subcategories table with its columns and key.
        ''' </summary>
        Friend Sub New()
            MyBase.New("Subcategories")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As System.Data.DataTable)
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

        Friend ReadOnly Property CategoryIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnCategoryID
            End Get
        End Property

        Friend ReadOnly Property SubcategoryIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnSubcategoryID
            End Get
        End Property

        ''' <summary>
        ''' The names must match the ones InitClass gives, or the matching field stays Nothing.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnCategoryID = Me.Columns("CategoryID")
            Me.columnSubcategoryID = Me.Columns("SubcategoryID")
            Me.columnSubcategoryName = Me.Columns("SubcategoryName")
        End Sub

        ''' <summary>
        ''' Moving SubcategoryID away from index 1 would make AddUnitsRow copy a different column
        ''' into each new unit, with no error.
        ''' </summary>
        Private Sub InitClass()
            Me.columnCategoryID = New System.Data.DataColumn("CategoryID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCategoryID)
            Me.columnSubcategoryID = New System.Data.DataColumn("SubcategoryID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSubcategoryID)
            Me.columnSubcategoryName = New System.Data.DataColumn("SubcategoryName", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSubcategoryName)
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnSubcategoryID}, True))
            ' With the default seed and step, the first three subcategories get ids 0, 1 and 2.
            Me.columnSubcategoryID.AutoIncrement = True
            Me.columnSubcategoryID.AllowDBNull = False
            Me.columnSubcategoryID.Unique = True
        End Sub

        ''' <summary>
        ''' Creates every row as a SubcategoriesRow, the type that UnitsRow.SubcategoriesRow casts
        ''' its parent to.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New SubcategoriesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(SubcategoriesRow)
        End Function

        ''' <summary>
        ''' The base event fires first, then the typed one with the same row and action.
        ''' </summary>
        Protected Overrides Sub OnRowChanged(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent SubcategoriesRowChanged(Me, New SubcategoriesRowChangeEvent(CType(e.Row, SubcategoriesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent SubcategoriesRowChanging(Me, New SubcategoriesRowChangeEvent(CType(e.Row, SubcategoriesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent SubcategoriesRowDeleted(Me, New SubcategoriesRowChangeEvent(CType(e.Row, SubcategoriesRow), e.Action))
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent SubcategoriesRowDeleting(Me, New SubcategoriesRowChangeEvent(CType(e.Row, SubcategoriesRow), e.Action))
        End Sub
    End Class

    ''' <summary>
    ''' Has no typed accessors. Read values with the DataRow indexer, where an empty column gives
    ''' DBNull.Value.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class SubcategoriesRow
        Inherits System.Data.DataRow

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    ''' <summary>
    ''' Carries a subcategory row and its change action, both set once at construction.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class SubcategoriesRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As SubcategoriesRow

        Private eventAction As System.Data.DataRowAction

        Public Sub New(ByVal row As SubcategoriesRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As SubcategoriesRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    <System.Diagnostics.DebuggerStepThrough()> _
    Partial Public Class ListItemsDataTable
        Inherits System.Data.DataTable
        Implements System.Collections.IEnumerable

        Public Event ListItemsRowDeleting As ListItemsRowChangeEventHandler
        Public Event ListItemsRowDeleted As ListItemsRowChangeEventHandler
        Public Event ListItemsRowChanging As ListItemsRowChangeEventHandler
        Public Event ListItemsRowChanged As ListItemsRowChangeEventHandler
        ''' <summary>
        ''' InitClass sets these fields on construction, and InitVars sets them after Clone.
        ''' </summary>
        Private columnChecked As System.Data.DataColumn

        Private columnListItem As System.Data.DataColumn

        Private columnListItemID As System.Data.DataColumn

        Private columnListItemPosition As System.Data.DataColumn

        Private columnQuestionID As System.Data.DataColumn

        ''' <summary>
        ''' Builds an empty ListItems table with five columns, the ListItemID key and
        ''' auto-increment.
        ''' </summary>
        Friend Sub New()
            MyBase.New("ListItems")
            Me.InitClass()
        End Sub

        Friend Sub New(ByVal table As System.Data.DataTable)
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
        ''' Counts the same rows as UnitsDataTable.Count, including Deleted rows until their
        ''' deletion is accepted.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property CheckedColumn() As System.Data.DataColumn
            Get
                Return Me.columnChecked
            End Get
        End Property

        Friend ReadOnly Property ListItemColumn() As System.Data.DataColumn
            Get
                Return Me.columnListItem
            End Get
        End Property

        Friend ReadOnly Property ListItemIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnListItemID
            End Get
        End Property

        Friend ReadOnly Property ListItemPositionColumn() As System.Data.DataColumn
            Get
                Return Me.columnListItemPosition
            End Get
        End Property

        Friend ReadOnly Property QuestionIDColumn() As System.Data.DataColumn
            Get
                Return Me.columnQuestionID
            End Get
        End Property

        ''' <summary>
        ''' Throws IndexOutOfRangeException for an index outside 0 to Count - 1. The index follows
        ''' Rows order, not ListItemID.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As ListItemsRow
            Get
                Return CType(Me.Rows(index), ListItemsRow)
            End Get
        End Property


        ''' <summary>
        ''' Accepts only a detached row made by this table's NewRow. A ListItemID that another row
        ''' holds throws ConstraintException.
        ''' </summary>
        Public Overloads Sub AddListItemsRow(ByVal row As ListItemsRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Example: call AddListItemsRow(True, "Apples", 3, list) with a list row that holds 7 at
        ''' index 2. The array built is {True, "Apples", Nothing, 3, 7}, and as the first row the
        ''' item gets ListItemID 0. A Nothing parent throws before the row is added.
        ''' </summary>
        Public Overloads Function AddListItemsRow( _
         ByVal Checked As Boolean, _
         ByVal ListItem As String, _
         ByVal ListItemPosition As Integer, _
         ByVal parentListsRowByListsListItems As ListsRow) As ListItemsRow
            Dim rowListItemsRow As ListItemsRow = CType(Me.NewRow, ListItemsRow)
            ' Values follow the order Checked, ListItem, ListItemID, ListItemPosition, QuestionID.
            ' QuestionID is copied by position from column index 2 of the parent list row. Nothing
            ' keeps the generated ListItemID.
            rowListItemsRow.ItemArray = New Object() {Checked, ListItem, Nothing, ListItemPosition, parentListsRowByListsListItems(2)}
            Me.Rows.Add(rowListItemsRow)
            Return rowListItemsRow
        End Function

        Public Function FindByListItemID(ByVal ListItemID As Integer) As ListItemsRow
            ' Returns Nothing when no row has this ListItemID.
            Return CType(Me.Rows.Find(New Object() {ListItemID}), ListItemsRow)
        End Function

        ''' <summary>
        ''' For Each over the table yields ListItemsRow objects typed as Object.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        ''' <summary>
        ''' Uses the same rebinding as TestsDataTable.Clone. The base copy has the schema and
        ''' constraints but none of the rows.
        ''' </summary>
        Public Overrides Function Clone() As System.Data.DataTable
            Dim cln As ListItemsDataTable = CType(MyBase.Clone, ListItemsDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' The base Clone calls this, so the cast in Clone holds.
        ''' </summary>
        Protected Overrides Function CreateInstance() As System.Data.DataTable
            Return New ListItemsDataTable
        End Function

        ''' <summary>
        ''' Clone calls this. The names must match those given in InitClass.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnChecked = Me.Columns("Checked")
            Me.columnListItem = Me.Columns("ListItem")
            Me.columnListItemID = Me.Columns("ListItemID")
            Me.columnListItemPosition = Me.Columns("ListItemPosition")
            Me.columnQuestionID = Me.Columns("QuestionID")
        End Sub

        Private Sub InitClass()
            ' The ItemArray in AddListItemsRow depends on this column order.
            Me.columnChecked = New System.Data.DataColumn("Checked", GetType(Boolean), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnChecked)
            Me.columnListItem = New System.Data.DataColumn("ListItem", GetType(String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnListItem)
            ' ListItemID is the third column, at index 2, and its slot in AddListItemsRow stays
            ' Nothing.
            Me.columnListItemID = New System.Data.DataColumn("ListItemID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnListItemID)
            Me.columnListItemPosition = New System.Data.DataColumn("ListItemPosition", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnListItemPosition)
            ' QuestionID is last, at index 4, and takes the value read from the parent list row.
            Me.columnQuestionID = New System.Data.DataColumn("QuestionID", GetType(Integer), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuestionID)
            ' The True argument makes ListItemID the primary key that FindByListItemID relies on.
            Me.Constraints.Add(New System.Data.UniqueConstraint("Constraint1", New System.Data.DataColumn() {Me.columnListItemID}, True))
            ' With the default seed and step, the first three list items get ListItemIDs 0, 1 and
            ' 2.
            Me.columnListItemID.AutoIncrement = True
            Me.columnListItemID.AllowDBNull = False
            Me.columnListItemID.Unique = True
        End Sub

        ''' <summary>
        ''' Returns a detached row that already holds its ListItemID. Fill the other columns, then
        ''' pass the row to AddListItemsRow(row).
        ''' </summary>
        Public Function NewListItemsRow() As ListItemsRow
            Return CType(Me.NewRow, ListItemsRow)
        End Function

        ''' <summary>
        ''' Creates every row of this table as a ListItemsRow, which the casts in Item and
        ''' NewListItemsRow rely on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder( _
         ByVal builder As System.Data.DataRowBuilder) As System.Data.DataRow
            Return New ListItemsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            ' Lets typed arrays of ListItemsRow be built for child-row casts.
            Return GetType(ListItemsRow)
        End Function

    End Class

    ''' <summary>
    ''' Has no typed accessors. Through the indexer, Checked comes back as a Boolean boxed in
    ''' Object, or as DBNull.Value when empty.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class ListItemsRow
        Inherits System.Data.DataRow

        Friend Sub New(ByVal rb As System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class

    ''' <summary>
    ''' Carries a list item row and its change action, both set once at construction.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class ListItemsRowChangeEvent
        Inherits System.EventArgs

        Private eventRow As ListItemsRow

        Private eventAction As System.Data.DataRowAction

        Public Sub New(ByVal row As ListItemsRow, ByVal action As System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As ListItemsRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
